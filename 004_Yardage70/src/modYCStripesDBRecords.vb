Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' This code module facilitates all database operations on the Stripes table.
''' </summary>
Module modYCStripesDBRecords
    ''' <summary>
    ''' Every routine in this module shares these two fields, which hold only the last message
    ''' and reply.
    ''' </summary>
    Private sMsg As String
    Private iResponse As Integer

    ''' <summary>
    ''' Validates the stripes form top-down and copies each accepted value into udtStripe as it
    ''' goes. On a failed check, udtStripe keeps the values accepted before it. Only the first
    ''' missing entry is reported, and the result is True only when every check passes.
    ''' </summary>
    Friend Function CheckStripesInput() As Boolean 'Checks the input on the stripes form and stores it in the stripe structure, returns true if the input is complete

        Dim dummy As Integer = 0 'Counter
        CheckStripesInput = True
        Try
        With frmStripes
            'Check stripe/plaid name
            If .txtStripeName.Text = "" Then
                sMsg = "Please enter a stripe/plaid name."
                iResponse = modYCUtilities.CustomBox(sMsg, 1)
                CheckStripesInput = False
            Else
                udtStripe.StripePlaidName = .txtStripeName.Text.ToString
                'Check repeat length
                If .txtRepeatLength.Text = "" Or .txtRepeatLength.Text = "0" Then
                    ' Only an empty box or the exact text "0" counts as missing, so "0.0" or
                    ' "00" passes this check.
                    sMsg = "Please enter a repeat length."
                    iResponse = modYCUtilities.CustomBox(sMsg, 1)
                    .txtRepeatLength.Focus()
                    CheckStripesInput = False
                Else
                    ' Repeat sizes are divided by udtGlobal.dUnits before storing. The
                    ' individual stripe widths and lengths below are stored as typed, and the
                    ' drawing routines divide those by dUnits when they place them. CDbl
                    ' throws on text that is not a number, and the Catch at the end reports it.
                    udtStripe.StripeRepeatLength = CDbl(.txtRepeatLength.Text) / udtGlobal.dUnits
                    'Check repeat width
                    If .txtRepeatWidth.Text = "" Or .txtRepeatWidth.Text = "0" Then
                        sMsg = "Please enter a repeat width."
                        iResponse = modYCUtilities.CustomBox(sMsg, 1)
                        .txtRepeatWidth.Focus()
                        CheckStripesInput = False
                    Else
                        udtStripe.StripeRepeatWidth = CDbl(.txtRepeatWidth.Text) / udtGlobal.dUnits
                        'Check the number of horizontal stripes (via Number of Horizontal Stripes textbox)
                        If .txtNumHStripes.Text = "" OrElse .txtNumHStripes.Text = "0" Then
                            sMsg = "Please enter the number of horizontal stripes."
                            iResponse = modYCUtilities.CustomBox(sMsg, 1)
                            .txtNumHStripes.Focus()
                            CheckStripesInput = False
                        Else
                            ' CInt rounds a decimal count with ties to even ("2.5" gives 2).
                            ' The counts index the ten stripe controls, 0 to 9, so they are
                            ' expected to be 1 to 10.
                            udtStripe.NumHorzStripes = CInt(.txtNumHStripes.Text)
                            'Check the number of vertical stripes (via Number of Vertical Stripes textbox)
                            If .txtNumVStripes.Text = "" OrElse .txtNumVStripes.Text = "0" Then
                                sMsg = "Please enter the number of vertical stripes."
                                iResponse = modYCUtilities.CustomBox(sMsg, 1)
                                .txtNumVStripes.Focus()
                                CheckStripesInput = False
                            Else
                                'Put data from widths of vertical stripes on the form into the Stripe structure,
                                udtStripe.NumVertStripes = CInt(.txtNumVStripes.Text)
                                'check that stripe widths are complete and that that color has been selected.
                                For dummy = 0 To udtStripe.NumVertStripes - 1
                                    ' Only the first NumVertStripes slots are checked and
                                    ' stored. Later slots keep whatever udtStripe held before.
                                    If Not (txtStripeWidth(dummy).Text = "") Then
                                        udtStripe.StripeWidth(dummy) = CDbl(txtStripeWidth(dummy).Text)
                                    Else
                                        sMsg = "Please complete dimensions for vertical stripes."
                                        iResponse = modYCUtilities.CustomBox(sMsg, 1)
                                        CheckStripesInput = False
                                        ' Exit Function leaves the remaining vertical slots
                                        ' and all horizontal stripes unchecked and unstored.
                                        Exit Function
                                    End If
                                    ' White marks an unused slot, because ClearStripes and
                                    ' EnableStripeTextBoxes set unused colour pickers to
                                    ' White. Any colour with R, G and B all 255 is rejected,
                                    ' whatever its alpha.
                                    If cboWidthColor(dummy).Color = Color.White Or (cboWidthColor(dummy).Color.R = 255 And cboWidthColor(dummy).Color.G = 255 And cboWidthColor(dummy).Color.B = 255) Then
                                        sMsg = "Please complete color selections for vertical stripes.  White cannot be selected as a color."
                                        iResponse = modYCUtilities.CustomBox(sMsg, 1)
                                        CheckStripesInput = False
                                        Exit Function
                                    End If
                                    'Store the color information
                                    udtStripe.WidthColor(dummy) = cboWidthColor(dummy).Color
                                Next dummy
                                'Put data from widths of horizontal stripes on the form into the Stripe structure.
                                dummy = 0
                                'Check the width and color array to ensure that the width and color are not zero
                                For dummy = 0 To udtStripe.NumHorzStripes - 1
                                    If Not (txtStripeLength(dummy).Text = "") Then
                                        udtStripe.StripeLength(dummy) = CDbl(txtStripeLength(dummy).Text)
                                    Else
                                        sMsg = "Please complete dimensions for horizontal stripes."
                                        iResponse = modYCUtilities.CustomBox(sMsg, 1)
                                        CheckStripesInput = False
                                        ' Nothing runs after this loop, so Exit For ends the
                                        ' check just as Exit Function does above, and the
                                        ' result stays False.
                                        Exit For
                                    End If
                                    If cboLengthColor(dummy).Color = Color.White Or (cboLengthColor(dummy).Color.R = 255 And cboLengthColor(dummy).Color.G = 255 And cboLengthColor(dummy).Color.B = 255) Then
                                        sMsg = "Please complete color selections for horizontal stripes.  White cannot be selected as a color."
                                        iResponse = modYCUtilities.CustomBox(sMsg, 1)
                                        CheckStripesInput = False
                                        Exit For
                                    End If
                                    'Store the color information
                                    udtStripe.LengthColor(dummy) = cboLengthColor(dummy).Color
                                Next dummy
                            End If
                        End If
                    End If
                End If
            End If
        End With
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            sMsg = "Please enter numbers only in the repeat, count and stripe boxes."
            iResponse = modYCUtilities.CustomBox(sMsg, 1)
            CheckStripesInput = False
        End Try
    End Function 'Done testing

    ''' <summary>
    ''' Returns True when at least one row has exactly udtStripe.StripePlaidName as its name.
    ''' Any database error goes to GeneralError and the result stays False, so a failed lookup
    ''' reads the same as no record.
    ''' </summary>
    Friend Function CheckforStripeRecord() As Boolean 'This function checks for a record with the Stripe's name, returns false if there is no record, returns true if there is a record
        'Declare database connection variables    
        Dim cnChartsData As New SqlCeConnection(gsChartsData)
        Dim sSQLStatement As String = ""
        Dim dtStripeInfo As New DataTable 'Holds query results for record name search
        CheckforStripeRecord = False
        Try
            'Define the search for specific record (by stripe name)
            sSQLStatement = "SELECT * FROM Stripes WHERE StripeName = @StripeName"
            ' Fill opens and closes the connection itself, so no Open call is needed here.
            Dim daStripeRecord As New SqlCeDataAdapter(sSQLStatement, cnChartsData)
            ' If substitutes an empty string when the name is Nothing, so the parameter always
            ' has a value.
            daStripeRecord.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            daStripeRecord.Fill(dtStripeInfo)
            'Check that any stripe records exist for the name provided
            If dtStripeInfo.Rows.Count <> 0 Then
                CheckforStripeRecord = True 'Return the value that the record was found in the table
            End If
        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            dtStripeInfo.Dispose()
            cnChartsData.Dispose()
        End Try
    End Function 'Done testing

    ''' <summary>
    ''' This routine loads the all the Stripes on the Stripes form.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub LoadStripesListBox()
        ' Rebuilds the frmStripes list from every row in Stripes. Clearing first keeps
        ' repeated calls from stacking duplicate names. There is no ORDER BY, so names appear
        ' in the order the database returns them.
        Dim cnChartsData As New SqlCeConnection(gsChartsData)       'Database connection object
        Dim sSQLStmnt As String = ""    'SQL statement variable
        Dim dtStripes As New DataTable
        Dim dr As DataRow
        Dim iRowCntr As Integer = 0     'Tracks the current row in the data table

        Try
            'Clear any items in the stripes list
            frmStripes.lstStripes.Items.Clear()

            'Create SQL select statement
            sSQLStmnt = "SELECT * FROM Stripes"

            'Create dataset
            Dim daStripes As New SqlCeDataAdapter(sSQLStmnt, cnChartsData)

            'Fill the dataset
            daStripes.Fill(dtStripes)

            ' iRowCntr advances with the loop, so the row fetched below is the same row For
            ' Each already supplies.
            For Each dr In dtStripes.Rows
                'Set the current row
                dr = dtStripes.Rows(iRowCntr)

                'Add the record to the stripes list.  
                frmStripes.lstStripes.Items.Add(CStr(dr.Item("StripeName")))

                'Increment the counter
                iRowCntr += 1
            Next
        Catch ex As Exception

            'Display error information.
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)

        Finally

        End Try
    End Sub 'Done - testing

    ''' <summary>
    ''' Fills frmSelectStripe's list with every stripe name, in database order.
    ''' </summary>
    Friend Sub LoadSelectStripesListBox() 'Updates the ListBox to show all the Stripes inside the database

        'Declare database connection variables
        Dim cnChartsData As New SqlCeConnection(gsChartsData)       'Database connection object
        Dim sSQLStmnt As String = ""    'SQL statement variable
        Dim dtStripeSearch As New DataTable
        Dim dr As DataRow
        Dim iRowCntr As Integer = 0     'Tracks the current row in the data table
        Try
            'Clear any items in the stripes list
            frmSelectStripe.lstStripes.Items.Clear()
            'Create SQL select statement
            sSQLStmnt = "SELECT * FROM Stripes"
            'Create dataset
            Dim daStripeSearch As New SqlCeDataAdapter(sSQLStmnt, cnChartsData)
            'Fill the dataset
            daStripeSearch.Fill(dtStripeSearch)
            For Each dr In dtStripeSearch.Rows
                'Set the current row
                dr = dtStripeSearch.Rows(iRowCntr)
                'Add the record to the stripes list. 
                frmSelectStripe.lstStripes.Items.Add(CStr(dr.Item("StripeName")))
                'Increment the counter
                iRowCntr += 1
            Next
        Catch ex As Exception
            'Display error information.
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            dtStripeSearch.Dispose()
            cnChartsData.Dispose()
        End Try
    End Sub 'Done - testing

    ''' <summary>
    ''' Copies the first row whose name matches udtStripe.StripePlaidName into udtStripe. A NULL
    ''' column leaves that udtStripe field unchanged, and no matching row leaves udtStripe
    ''' untouched. Callers therefore clear udtStripe first, as LoadStripePlaid does with
    ''' ClearStripes, so values from an earlier pattern do not mix in. All ten width and length
    ''' slots are read whatever the stripe counts are.
    ''' </summary>
    Friend Sub LoadStripesRecord() 'Returns the record associated with the Stripe's name.  Stripe Name is unique and required in the table.

        'Declare database connection variables
        Dim cnChartsData As New SqlCeConnection(gsChartsData)
        'Declare variables
        Dim sSQLStatement As String = ""
        Dim dtStripe As New DataTable 'Holds query results for record name search
        Dim dr As DataRow
        Dim iRowCntr As Integer = 0 'Tracks the current row in the data table

        Try
            'Define the search for specific record (by Stripe name)
            sSQLStatement = "SELECT * FROM Stripes WHERE StripeName = @StripeName"
            Dim daStripe As New SqlCeDataAdapter(sSQLStatement, cnChartsData)
            daStripe.SelectCommand.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))
            daStripe.Fill(dtStripe)
            'Check that any stripe records exist for the name provided
            If dtStripe.Rows.Count <> 0 Then
                ' If more than one row matches, only the first is read.
                dr = dtStripe.Rows(0)
                'Pass repeat width
                If Not DBNull.Value.Equals(dr.Item("RepeatWidth")) Then
                    udtStripe.StripeRepeatWidth = dr.Item("RepeatWidth")
                End If
                If Not DBNull.Value.Equals(dr.Item("RepeatLength")) Then
                    udtStripe.StripeRepeatLength = dr.Item("RepeatLength")
                End If
                If Not DBNull.Value.Equals(dr.Item("NumHorzStripes")) Then
                    udtStripe.NumHorzStripes = dr.Item("NumHorzStripes")
                End If
                If Not DBNull.Value.Equals(dr.Item("NumVertStripes")) Then
                    udtStripe.NumVertStripes = dr.Item("NumVertStripes")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width0")) Then
                    udtStripe.StripeWidth(0) = dr.Item("Width0")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width1")) Then
                    udtStripe.StripeWidth(1) = dr.Item("Width1")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width2")) Then
                    udtStripe.StripeWidth(2) = dr.Item("Width2")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width3")) Then
                    udtStripe.StripeWidth(3) = dr.Item("Width3")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width4")) Then
                    udtStripe.StripeWidth(4) = dr.Item("Width4")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width5")) Then
                    udtStripe.StripeWidth(5) = dr.Item("Width5")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width6")) Then
                    udtStripe.StripeWidth(6) = dr.Item("Width6")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width7")) Then
                    udtStripe.StripeWidth(7) = dr.Item("Width7")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width8")) Then
                    udtStripe.StripeWidth(8) = dr.Item("Width8")
                End If
                If Not DBNull.Value.Equals(dr.Item("Width9")) Then
                    udtStripe.StripeWidth(9) = dr.Item("Width9")
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor0")) Then
                    ' Colours are stored as the signed ARGB integer written by ToArgb in
                    ' UpdateStripeRecord. FromArgb restores alpha as well as red, green and
                    ' blue.
                    udtStripe.WidthColor(0) = System.Drawing.Color.FromArgb(dr.Item("WidthColor0"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor1")) Then
                    udtStripe.WidthColor(1) = System.Drawing.Color.FromArgb(dr.Item("WidthColor1"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor2")) Then
                    udtStripe.WidthColor(2) = System.Drawing.Color.FromArgb(dr.Item("WidthColor2"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor3")) Then
                    udtStripe.WidthColor(3) = System.Drawing.Color.FromArgb(dr.Item("WidthColor3"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor4")) Then
                    udtStripe.WidthColor(4) = System.Drawing.Color.FromArgb(dr.Item("WidthColor4"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor5")) Then
                    udtStripe.WidthColor(5) = System.Drawing.Color.FromArgb(dr.Item("WidthColor5"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor6")) Then
                    udtStripe.WidthColor(6) = System.Drawing.Color.FromArgb(dr.Item("WidthColor6"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor7")) Then
                    udtStripe.WidthColor(7) = System.Drawing.Color.FromArgb(dr.Item("WidthColor7"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor8")) Then
                    udtStripe.WidthColor(8) = System.Drawing.Color.FromArgb(dr.Item("WidthColor8"))
                End If
                If Not DBNull.Value.Equals(dr.Item("WidthColor9")) Then
                    udtStripe.WidthColor(9) = System.Drawing.Color.FromArgb(dr.Item("WidthColor9"))
                End If
                If Not DBNull.Value.Equals(dr.Item("Length0")) Then
                    udtStripe.StripeLength(0) = dr.Item("Length0")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length1")) Then
                    udtStripe.StripeLength(1) = dr.Item("Length1")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length2")) Then
                    udtStripe.StripeLength(2) = dr.Item("Length2")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length3")) Then
                    udtStripe.StripeLength(3) = dr.Item("Length3")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length4")) Then
                    udtStripe.StripeLength(4) = dr.Item("Length4")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length5")) Then
                    udtStripe.StripeLength(5) = dr.Item("Length5")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length6")) Then
                    udtStripe.StripeLength(6) = dr.Item("Length6")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length7")) Then
                    udtStripe.StripeLength(7) = dr.Item("Length7")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length8")) Then
                    udtStripe.StripeLength(8) = dr.Item("Length8")
                End If
                If Not DBNull.Value.Equals(dr.Item("Length9")) Then
                    udtStripe.StripeLength(9) = dr.Item("Length9")
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor0")) Then
                    udtStripe.LengthColor(0) = System.Drawing.Color.FromArgb(dr.Item("LengthColor0"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor1")) Then
                    udtStripe.LengthColor(1) = System.Drawing.Color.FromArgb(dr.Item("LengthColor1"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor2")) Then
                    udtStripe.LengthColor(2) = System.Drawing.Color.FromArgb(dr.Item("LengthColor2"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor3")) Then
                    udtStripe.LengthColor(3) = System.Drawing.Color.FromArgb(dr.Item("LengthColor3"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor4")) Then
                    udtStripe.LengthColor(4) = System.Drawing.Color.FromArgb(dr.Item("LengthColor4"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor5")) Then
                    udtStripe.LengthColor(5) = System.Drawing.Color.FromArgb(dr.Item("LengthColor5"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor6")) Then
                    udtStripe.LengthColor(6) = System.Drawing.Color.FromArgb(dr.Item("LengthColor6"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor7")) Then
                    udtStripe.LengthColor(7) = System.Drawing.Color.FromArgb(dr.Item("LengthColor7"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor8")) Then
                    udtStripe.LengthColor(8) = System.Drawing.Color.FromArgb(dr.Item("LengthColor8"))
                End If
                If Not DBNull.Value.Equals(dr.Item("LengthColor9")) Then
                    udtStripe.LengthColor(9) = System.Drawing.Color.FromArgb(dr.Item("LengthColor9"))
                End If
            End If

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            'Clean up memory
            dtStripe.Dispose()
            cnChartsData.Dispose()
        End Try
    End Sub 'Done - Testing

    ''' <summary>
    ''' Saves in two steps. An INSERT writes only the name, then UpdateStripeRecord writes every
    ''' other column for that name. Returns False, after the error message, when the insert fails.
    ''' </summary>
    Friend Function AddStripeRecord() As Boolean 'Code to add values to a record on Stripe Information Table

        Dim cnChartsData As New SqlCeConnection(gsChartsData)       'Database connection object
        Dim cmdSetPlaidNameCmd As New SqlCeCommand
        Dim sCmdText As String = Nothing

        ' The connection is opened here because ExecuteNonQuery, unlike Fill, needs an open
        ' connection.
        Try
            'Create command object for insertion
            cmdSetPlaidNameCmd.Connection = cnChartsData

            'Open database
            cnChartsData.Open()

            'Define command text 
            sCmdText = "INSERT INTO Stripes(StripeName) VALUES (@StripeName)"

            'Setup insert command 
            cmdSetPlaidNameCmd.CommandText = sCmdText
            cmdSetPlaidNameCmd.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))

            'Add record to database
            cmdSetPlaidNameCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
            Return False
        Finally
            'Clean up memory
            cnChartsData.Close()
        End Try
        ' Runs only after the insert succeeded. The update then changes the rows that carry
        ' this name.
        UpdateStripeRecord()
        Return True
    End Function 'Done - Testing

    ''' <summary>
    ''' Writes every pattern column for the row named udtStripe.StripePlaidName, always all ten
    ''' width and length slots, then reloads the frmStripes list. Numbers are joined into the
    ''' SQL text. Decimals use InvariantCulture so the separator is always a point: in a culture
    ''' with a decimal comma, 1.5 would become "1,5" and split into two items of the
    ''' comma-separated SET list. Colours go in as ToArgb integers, which are negative for
    ''' opaque colours (opaque black is -16777216), and the minus sign is part of the literal.
    ''' </summary>
    Friend Sub UpdateStripeRecord() 'Code to update records in our table

        Dim cnChartsData As New SqlCeConnection(gsChartsData)       'Database connection object
        Dim cmdStripeInfoCmd As New SqlCeCommand
        Dim sCmdText As String = Nothing

        Try

            'Create command object for insertion
            cmdStripeInfoCmd.Connection = cnChartsData

            'Open database
            cnChartsData.Open()

            'Define command text
            sCmdText = "UPDATE Stripes " &
                       "SET RepeatWidth = " & udtStripe.StripeRepeatWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                       "RepeatLength = " & udtStripe.StripeRepeatLength.ToString(CultureInfo.InvariantCulture) & ", " &
                       "NumHorzStripes = " & udtStripe.NumHorzStripes & ", " &
                       "NumVertStripes = " & udtStripe.NumVertStripes & ", " &
                       "Width0 = " & udtStripe.StripeWidth(0).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width1 = " & udtStripe.StripeWidth(1).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width2 = " & udtStripe.StripeWidth(2).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width3 = " & udtStripe.StripeWidth(3).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width4 = " & udtStripe.StripeWidth(4).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width5 = " & udtStripe.StripeWidth(5).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width6 = " & udtStripe.StripeWidth(6).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width7 = " & udtStripe.StripeWidth(7).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width8 = " & udtStripe.StripeWidth(8).ToString(CultureInfo.InvariantCulture) & ", " &
                       "Width9 = " & udtStripe.StripeWidth(9).ToString(CultureInfo.InvariantCulture) & ", " &
                        "WidthColor0 = " & udtStripe.WidthColor(0).ToArgb() & ", " &
                        "WidthColor1 = " & udtStripe.WidthColor(1).ToArgb() & ", " &
                        "WidthColor2 = " & udtStripe.WidthColor(2).ToArgb() & ", " &
                        "WidthColor3 = " & udtStripe.WidthColor(3).ToArgb() & ", " &
                        "WidthColor4 = " & udtStripe.WidthColor(4).ToArgb() & ", " &
                        "WidthColor5 = " & udtStripe.WidthColor(5).ToArgb() & ", " &
                        "WidthColor6 = " & udtStripe.WidthColor(6).ToArgb() & ", " &
                        "WidthColor7 = " & udtStripe.WidthColor(7).ToArgb() & ", " &
                        "WidthColor8 = " & udtStripe.WidthColor(8).ToArgb() & ", " &
                        "WidthColor9 = " & udtStripe.WidthColor(9).ToArgb() & ", " &
                        "Length0 = " & udtStripe.StripeLength(0).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length1 = " & udtStripe.StripeLength(1).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length2 = " & udtStripe.StripeLength(2).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length3 = " & udtStripe.StripeLength(3).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length4 = " & udtStripe.StripeLength(4).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length5 = " & udtStripe.StripeLength(5).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length6 = " & udtStripe.StripeLength(6).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length7 = " & udtStripe.StripeLength(7).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length8 = " & udtStripe.StripeLength(8).ToString(CultureInfo.InvariantCulture) & ", " &
                        "Length9 = " & udtStripe.StripeLength(9).ToString(CultureInfo.InvariantCulture) & ", " &
                        "LengthColor0 = " & udtStripe.LengthColor(0).ToArgb() & ", " &
                        "LengthColor1 = " & udtStripe.LengthColor(1).ToArgb() & ", " &
                        "LengthColor2 = " & udtStripe.LengthColor(2).ToArgb() & ", " &
                        "LengthColor3 = " & udtStripe.LengthColor(3).ToArgb() & ", " &
                        "LengthColor4 = " & udtStripe.LengthColor(4).ToArgb() & ", " &
                        "LengthColor5 = " & udtStripe.LengthColor(5).ToArgb() & ", " &
                        "LengthColor6 = " & udtStripe.LengthColor(6).ToArgb() & ", " &
                        "LengthColor7 = " & udtStripe.LengthColor(7).ToArgb() & ", " &
                        "LengthColor8 = " & udtStripe.LengthColor(8).ToArgb() & ", " &
                        "LengthColor9 = " & udtStripe.LengthColor(9).ToArgb() & " WHERE StripeName = @StripeName"

            ' Setup command with update text and connection
            cmdStripeInfoCmd.CommandText = sCmdText
            ' Only the name is passed as a parameter; every other value is already in the
            ' command text.
            cmdStripeInfoCmd.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))

            ' Update record in database
            cmdStripeInfoCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            'Clean up memory
            cnChartsData.Close()
        End Try
        ' Runs whether or not the update succeeded.
        LoadStripesListBox()
    End Sub 'Done - (Testing done)

    ''' <summary>
    ''' Deletes every row with the current name. A name with no row deletes nothing and raises
    ''' no error.
    ''' </summary>
    Friend Sub DeleteStripeRecord() 'Removes the record associated the Stripe being removed
        Dim cnChartsData As New SqlCeConnection(gsChartsData)       'Database connection object
        Dim cmdStripeInfoCmd As New SqlCeCommand
        Dim sCmdText As String = Nothing
        Try

            'Create command object for deletion
            cmdStripeInfoCmd.Connection = cnChartsData

            'Open database
            cnChartsData.Open()

            'Define Delete command 
            sCmdText = "DELETE FROM Stripes WHERE StripeName = @StripeName"

            ' Setup delete command 
            cmdStripeInfoCmd.CommandText = sCmdText
            cmdStripeInfoCmd.Parameters.AddWithValue("@StripeName", If(udtStripe.StripePlaidName, ""))

            ' Delete record in database
            cmdStripeInfoCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            cnChartsData.Dispose()
        End Try
    End Sub 'Done - Testing

    'CAD Functions to draw and edit CAD on Stripes form.
    Friend Sub ShowStripePlaid()

        ' Draws one repeat as a preview. Each vertical stripe is a line at its width offset,
        ' running from Y 0 down to minus the repeat length. Each horizontal stripe is a line
        ' across the repeat width at minus its length offset. Offsets are divided by
        ' udtGlobal.dUnits, and downward is negative Y.
        Dim dummy As Integer = 0
        Dim pts As Point2d
        Dim pte As Point2d
        'Clear CAD drawing on the layout form
        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        ' Stripe lines are drawn at width 2, which goes back to 0 only when the drawing
        ' completes.
        gActiveCAD.SetLineWidth(-1, 2)

        'Draw all the vertical stripes.
        For dummy = 0 To udtStripe.NumVertStripes - 1
            ' The loop covers the first NumVertStripes slots. Comparing a Double to Nothing
            ' compares it to 0, so slots holding 0 are skipped. That also means a stripe at
            ' offset 0 is never drawn.
            If Not udtStripe.StripeWidth(dummy) = Nothing Then
                If udtStripe.StripeWidth(dummy) / udtGlobal.dUnits <= udtStripe.StripeRepeatWidth Then
                    pts.X = udtStripe.StripeWidth(dummy) / udtGlobal.dUnits
                    pts.Y = 0
                    pte.X = udtStripe.StripeWidth(dummy) / udtGlobal.dUnits
                    pte.Y = -udtStripe.StripeRepeatLength
                    gActiveCAD.SetColor(-1, (udtStripe.WidthColor(dummy)))
                    AddLineBP(pts, pte)
                Else
                    sMsg = "Stripe width is greater than repeat width.  Cannot create stripe."
                    iResponse = CustomBox(sMsg, 1)
                    ' Exit Sub stops at the first stripe outside the repeat. Lines already
                    ' drawn stay, and the zoom and line width reset at the end are skipped.
                    Exit Sub
                End If
            End If
        Next

        'Draw all the horizontal stripes
        For dummy = 0 To udtStripe.NumHorzStripes - 1
            ' Same rule as the vertical loop: only the counted slots, and zero slots skipped.
            If Not udtStripe.StripeLength(dummy) = Nothing Then
                If udtStripe.StripeLength(dummy) / udtGlobal.dUnits <= udtStripe.StripeRepeatLength Then
                    pts.X = 0
                    pts.Y = -(udtStripe.StripeLength(dummy) / udtGlobal.dUnits)
                    pte.X = udtStripe.StripeRepeatWidth
                    pte.Y = -(udtStripe.StripeLength(dummy) / udtGlobal.dUnits)
                    gActiveCAD.SetColor(-1, (udtStripe.LengthColor(dummy)))
                    AddLineBP(pts, pte)
                Else
                    sMsg = "Stripe length is greater than repeat length.  Cannot create stripe."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
            End If
        Next

        'Zoom to fit points that were added to the CAD    
        gActiveCAD.ZoomAllTool()
        gActiveCAD.SetLineWidth(-1, 0)

    End Sub 'Done - Testing

    ''' <summary>
    ''' Draws the saved pattern across the layout fabric on layer 41. Vertical stripes repeat
    ''' across the width and horizontal stripes repeat down the length. The whole layer is then
    ''' rotated 90 degrees about the origin and shifted by the drawn width. Layer 41 is locked
    ''' at the end, which EraseStripePlaid undoes before erasing.
    ''' </summary>
    Friend Sub ShowStripePlaidOnLayout()
        Dim dx As Double = 0 'Desired X offset
        Dim dy As Double = 0 'Desired Y offset
        Dim repeatcount As Integer = 0 'Number of times the repeat pattern repeats
        Dim repeatlength As Integer = 0 'Number of times you repeat the length
        Dim iStripeCntr As Integer = 0 'Index of the stripe within the repeat pattern
        Dim iLenCntr As Integer = 0 'Number of times you need to repeat the Length
        Dim pts As Point2d 'Starting point for CAD
        Dim pte As Point2d 'Ending point for the CAD
        Dim bRet As Boolean = False 'Return for whether graphic is established, deselected etc.
        Dim deg As Double = 0
        ' dWidth is halved below when SpreadType is 1, so only half the fabric width is
        ' patterned.
        Dim dWidth As Double = udtLayout.FWidth

        Try
            ' Layer 41 holds the stripe lines, and the selection filter below relies on it to
            ' rotate and move only the pattern.
            gActiveCAD.SetLayer(-1, lyStripes) 'Set the layer to draw the stripe on
            ' The pattern is reloaded from the database by udtStripe.StripePlaidName, so that
            ' name must be set first and unsaved form edits are not used.
            gActiveCAD.SetLineWidth(-1, 1)
            'Load udtStripe structure from database
            LoadStripesRecord()
            'Store the layouts length as the stripes length
            udtStripe.StripeFLength = udtLayout.FLength

            'Calculate the repeat pattern of the stripe on the fabric in the layout

            If udtLayout.SpreadType = 1 Then dWidth = udtLayout.FWidth / 2 'set the width to half width if spread is tubular
            ' CInt rounds to the nearest whole number, with ties to even, so a partial repeat
            ' may or may not be drawn. A fabric length of 100 with a repeat length of 8 gives
            ' 12.5 and 12 repeats, while 7.5 becomes 8. A zero repeat length gives an infinite
            ' quotient; CInt then throws, and the Catch below logs it without a dialog and
            ' draws nothing.
            repeatlength = CInt(udtStripe.StripeFLength / udtStripe.StripeRepeatLength)
            ' The width rounds the same way. A width of 60 with a repeat width of 8 gives 7.5
            ' and 8 repeats, so the last repeat reaches past dWidth.
            repeatcount = CInt(dWidth / udtStripe.StripeRepeatWidth)
            'Repeat the pattern across the fraction of the width
            For iLenCntr = 0 To repeatcount - 1
                'Draw all the vertical stripes according to the location of the repeating Stripe Pattern (identified by the stripeCntr
                For iStripeCntr = 0 To udtStripe.NumVertStripes - 1
                    ' Only the counted slots, and the same zero-slot skip as in ShowStripePlaid.
                    If Not udtStripe.StripeWidth(iStripeCntr) = Nothing Then

                        ' The stripe offset is divided by dUnits, but dx steps by the stored
                        ' repeat width unchanged. With dUnits of 1, a repeat width of 2, a
                        ' stripe at 0.5 and 3 repeats, the lines fall at 0.5, 2.5 and 4.5.
                        pts.X = (udtStripe.StripeWidth(iStripeCntr) / udtGlobal.dUnits + dx)
                        pts.Y = 0
                        pte.X = (udtStripe.StripeWidth(iStripeCntr) / (udtGlobal.dUnits) + dx)
                        ' Vertical lines run the full fabric length, not one repeat.
                        pte.Y = -udtStripe.StripeFLength
                        gActiveCAD.SetLayer(-1, lyStripes)
                        gActiveCAD.SetColor(-1, (udtStripe.WidthColor(iStripeCntr)))
                        AddLineBP(pts, pte)
                    End If
                Next iStripeCntr
                dx = dx + udtStripe.StripeRepeatWidth
            Next iLenCntr

            'Repeat the pattern down the fraction of the length 
            For iLenCntr = 0 To repeatlength - 1
                'Draw all the horzontal stripes according to the location of the repeating Stripe Pattern (identified by the stripeCntr
                For iStripeCntr = 0 To udtStripe.NumHorzStripes - 1
                    If Not udtStripe.StripeLength(iStripeCntr) = Nothing Then

                        pts.X = 0
                        pts.Y = -(((udtStripe.StripeLength(iStripeCntr)) / udtGlobal.dUnits) + dy)
                        ' Horizontal lines span dWidth, the patterned width.
                        pte.X = dWidth
                        pte.Y = -(((udtStripe.StripeLength(iStripeCntr)) / udtGlobal.dUnits) + dy)
                        gActiveCAD.SetLayer(-1, lyStripes)
                        gActiveCAD.SetColor(-1, (udtStripe.LengthColor(iStripeCntr)))
                        AddLineBP(pts, pte)
                    End If
                Next iStripeCntr
                dy = dy + udtStripe.StripeRepeatLength
            Next iLenCntr
            'Rotate selected 90 degrees and move to 0,0
            deg = DEG2RAD(90)

            'Rotate all pattern points around 0,0
            bRet = gActiveCAD.SetSelectionFilter(-1, lyStripes, -1, -1, -1)
            ' The filter limits SelectAll to layer 41 so other layout geometry is not rotated.
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            pts.X = 0
            pts.Y = 0
            RotateSelectedBP(pts, deg)

            ' Layer 41 is filtered and selected again before the move, rather than relying on
            ' the selection left after the rotation.
            bRet = gActiveCAD.SetSelectionFilter(-1, lyStripes, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll()
            pte.X = 0
            ' The shift is (0, -dWidth), the width actually patterned, so a tubular spread
            ' moves by half the fabric width.
            pte.Y = -dWidth
            MoveSelectedBP(pts, pte)
            bRet = gActiveCAD.DeSelectAll()
            gActiveCAD.SetSelectionFilterActive(False)
            ' Drawing returns to layer 0 so later geometry does not land on the pattern layer.
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetLayerLock(lyStripes, True)

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' A failure partway leaves any lines already drawn and skips the rotation, the
            ' move and the lock.
            GeneralErrorNoDialog(sMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes everything on layer 41 and resets the selection filter. The layer is left
    ''' unlocked.
    ''' </summary>
    Friend Sub EraseStripePlaid() 'Erases the objects on layer 41
        Dim bRet As Boolean 'Return boolean used by CADEngine methods
        'unlock layer 41 in data CAD
        gActiveCAD.SetLayerLock(lyStripes, False)
        bRet = gActiveCAD.DeSelectAll()

        bRet = gActiveCAD.GetLayerHasData(lyStripes)
        If bRet = True Then 'There is something on layer 41.
            bRet = gActiveCAD.SetSelectionFilter(-1, lyStripes, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            gActiveCAD.SelectAll()

            If gActiveCAD.IsAnythingSelected() Then
                bRet = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
            End If
        End If
        bRet = gActiveCAD.DeSelectAll()
        ' Setting -1 in every position stops later SelectAll calls from being limited to layer
        ' 41.
        bRet = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)
    End Sub

    ''' <summary>
    ''' Only a CustomBox result of 2 goes on. The routine then redraws the preview and either
    ''' inserts a new record or, after a second confirmation, updates the existing one.
    ''' </summary>
    Friend Sub SaveStripe() 'Save the stripe name 
        Dim frmS As frmStripes = frmStripes
        sMsg = "Save stripe/plaid record?"
        iResponse = CustomBox(sMsg, 2)
        Select Case iResponse
            Case 2
            Case Else
                Exit Sub
        End Select
        PreviewStripe()
        'If there is not a record and entry is added.
        If CheckforStripeRecord() = False Then
            ' The name is trimmed only for a new record. The existence check above, and the
            ' update path, use the name already in udtStripe.
            udtStripe.StripePlaidName = Trim(frmS.txtStripeName.Text)
            'Add the stripe record.
            If Not AddStripeRecord() Then Exit Sub
        Else 'The record already exists.  Ask if the user wants to save the changes
            sMsg = "Stripe/Plaid record already exists.  Save changes to record?"
            iResponse = CustomBox(sMsg, 2)
            Select Case iResponse
                Case 2
                Case Else
                    Exit Sub
            End Select
            'Update the stripe record.
            UpdateStripeRecord()
        End If
        sMsg = "Stripe/plaid record has been saved."
        iResponse = CustomBox(sMsg, 1)
        frmS = Nothing
    End Sub

    Friend Sub PreviewStripe() 'Preview the stripe 
        ShowStripePlaid()
    End Sub

    ''' <summary>
    ''' ClearStripes runs first so NULL columns and unused slots read as 0 and White instead of
    ''' the previous pattern's values. The name comes from the list selection, trimmed.
    ''' </summary>
    Friend Sub LoadStripePlaid()
        'Clear stripe fields
        ClearStripes()
        frmStripes.CAD1.ClearDrawing()
        frmStripes.CAD1.RedrawTool()
        udtStripe.StripePlaidName = Trim(frmStripes.lstStripes.Text)
        'Fill the name field with the stripe name
        frmStripes.txtStripeName.Text = udtStripe.StripePlaidName
        'Load the stripe record
        LoadStripesRecord()
        'Fill the repeat width and length and number of horizontal and vertical stripes fields with data
        frmStripes.txtRepeatWidth.Text = (udtStripe.StripeRepeatWidth * udtGlobal.dUnits).ToString
        frmStripes.txtRepeatLength.Text = (udtStripe.StripeRepeatLength * udtGlobal.dUnits).ToString
        frmStripes.txtNumVStripes.Text = udtStripe.NumVertStripes.ToString
        frmStripes.txtNumHStripes.Text = udtStripe.NumHorzStripes.ToString

        Dim iWidthCntr As Integer
        Dim iHorzCntr As Integer
        'Loop through the width stripes - starting at 0, until the number of stripes
        For iWidthCntr = 0 To udtStripe.NumVertStripes - 1
            'Populate the Stripe Form field with the value and setting color and also turn on textbox
            If Not udtStripe.StripeWidth(iWidthCntr) = Nothing Then
                ' Same bound and zero-slot skip as in ShowStripePlaid.
                txtStripeWidth(iWidthCntr).Text = udtStripe.StripeWidth(iWidthCntr).ToString
                cboWidthColor(iWidthCntr).Color = udtStripe.WidthColor(iWidthCntr)
                txtStripeWidth(iWidthCntr).Enabled = True
            End If
        Next
        'Loop through the horzontal length stripes
        For iHorzCntr = 0 To udtStripe.NumHorzStripes - 1
            'Populate the Stripe form field with the value and set color and also turn on textbox
            If Not udtStripe.StripeLength(iHorzCntr) = Nothing Then
                txtStripeLength(iHorzCntr).Text = udtStripe.StripeLength(iHorzCntr).ToString
                cboLengthColor(iHorzCntr).Color = udtStripe.LengthColor(iHorzCntr)
                txtStripeLength(iHorzCntr).Enabled = True
            End If
        Next
        'Show Stripe CAD
        ShowStripePlaid()
    End Sub

    ''' <summary>
    ''' Resets all ten slots, the form fields and udtStripe to empty. White and 0 are the empty
    ''' markers the other routines test for: CheckStripesInput rejects White and the drawing
    ''' loops skip 0. The count and repeat boxes get "0", which CheckStripesInput treats as
    ''' missing.
    ''' </summary>
    Friend Sub ClearStripes()
        With frmStripes
            Dim dummy As Integer = 0
            ' Ten slots, 0 to 9, is the fixed capacity of the stripe controls and the database
            ' columns.
            For dummy = 0 To 9
                txtStripeWidth(dummy).Text = "0"
                txtStripeLength(dummy).Text = "0"
                cboLengthColor(dummy).Color = Color.White
                cboWidthColor(dummy).Color = Color.White
                txtStripeLength(dummy).Enabled = False
                txtStripeWidth(dummy).Enabled = False
                cboLengthColor(dummy).Enabled = False
                cboWidthColor(dummy).Enabled = False
                udtStripe.LengthColor(dummy) = Color.White
                udtStripe.WidthColor(dummy) = Color.White
                udtStripe.StripeLength(dummy) = 0
                udtStripe.StripeWidth(dummy) = 0
            Next dummy
            frmStripes.txtRepeatWidth.Text = "0"
            frmStripes.txtRepeatLength.Text = "0"
            frmStripes.txtNumVStripes.Text = "0"
            frmStripes.txtNumHStripes.Text = "0"
            frmStripes.txtStripeName.Text = ""
            frmStripes.CAD1.ClearDrawing()
            frmStripes.CAD1.RedrawTool()
            udtStripe.NumHorzStripes = 0
            udtStripe.NumVertStripes = 0
            udtStripe.StripeRepeatWidth = 0
            udtStripe.StripeRepeatLength = 0
            udtStripe.StripeFLength = 0
            udtStripe.StripeFWidth = 0
            udtStripe.StripePlaidName = ""
        End With
    End Sub

    ''' <summary>
    ''' Enables the first NumHorzStripes length slots and the first NumVertStripes width slots
    ''' with Black, and disables the rest with White. Any colour already chosen in an enabled
    ''' slot is replaced by Black. A count of 0 leaves that set of controls as they are, and
    ''' counts are expected from 0 to 10.
    ''' </summary>
    Friend Sub EnableStripeTextBoxes()
        Dim dummy As Integer = 0
        'This makes it so if you load a stripe and then uncheck one of the horizontal or vertical stripes then it resets the form
        If udtStripe.NumHorzStripes > 0 Then
            'Sets all of the fields for the UDT of Horzontal stripes to equal the defaults as specificied by the user
            For dummy = 0 To (udtStripe.NumHorzStripes - 1)
                txtStripeLength(dummy).Enabled = True
                cboLengthColor(dummy).Enabled = True
                cboLengthColor(dummy).Color = Color.Black
            Next dummy
            'If there are less horizontal stripes then 10, then make sure that unused controls are disabled/cleared
            For dummy = udtStripe.NumHorzStripes To 9
                ' Starts at the count itself, the first unused slot. White here matches the
                ' empty marker CheckStripesInput rejects.
                txtStripeLength(dummy).Enabled = False
                cboLengthColor(dummy).Enabled = False
                cboLengthColor(dummy).Color = Color.White
            Next dummy
        End If
        'This makes it so if you load a stripe and then uncheck one of the horizontal or vertical stripes then it resets the form
        If udtStripe.NumVertStripes > 0 Then
            'Sets all of the fields for the UDT of Vertical stripes to equal the defaults as specificied by the user
            For dummy = 0 To (udtStripe.NumVertStripes - 1)
                txtStripeWidth(dummy).Enabled = True
                cboWidthColor(dummy).Enabled = True
                cboWidthColor(dummy).Color = Color.Black
            Next dummy
            'If there are less Vertical stripes then 10, then make sure that unused controls are disabled/cleared
            For dummy = udtStripe.NumVertStripes To 9
                txtStripeWidth(dummy).Enabled = False
                cboWidthColor(dummy).Enabled = False
                cboWidthColor(dummy).Color = Color.White
            Next dummy
        End If
    End Sub


End Module
