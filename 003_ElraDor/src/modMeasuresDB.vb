' Reads and writes rows of the Charts table in a SQL Server Compact database, finding each chart
' by the first and last name held in gsFirstName and gsLastName. Data moves between a table row
' and the shared structures udtMeas and udtNotes: LoadMeasurementChart copies a row into them,
' UpdateMeasurementChart writes them back, and SaveMeasurementChart inserts a minimal row and then
' calls UpdateMeasurementChart to fill in the rest. Every SQL statement is built by concatenating
' text, with string values passed through SqlText. Exceptions are caught and handed to
' GeneralError or GeneralErrorNoDialog rather than rethrown, so callers do not see failures
' directly.
Imports System.Data.SqlServerCe
Imports System.Globalization


Module modMeasuresDB

    ''' <summary>
    ''' Doubling the quote keeps an apostrophe inside a name as literal text; for example O'Brien
    ''' becomes O''Brien, which SQL reads back as O'Brien instead of treating the quote as the end
    ''' of the string.
    ''' </summary>
    Private Function SqlText(ByVal sValue As String) As String

        'Purpose: Doubles single quotes so a value can be placed inside a SQL string literal

        Return Replace(sValue, "'", "''")

    End Function


    ''' <summary>
    ''' Rows are listed only when Units is not null and equals either udtGlobal.iUnits or 2; for
    ''' example, with iUnits = 0, rows with Units 0 or 2 appear and rows with Units 1 are skipped.
    ''' With ShowAllCharts set, both active and inactive charts are added, passing 1 for active and
    ''' 0 for inactive as the second argument; otherwise only active charts are added.
    ''' </summary>
    Friend Sub LoadChartListBox()

        'Purpose: Adds all of the charts to the Charts ListBox

        Dim cnMeasData As New SqlCeConnection(gsChartsData)


        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim da As SqlCeDataAdapter
        Dim row As DataRow
        Dim iMyCount As Integer = 0

        Try
            ' Sorting by LastName gives the list its order, and each entry's text is "LastName
            ' FirstName".
            sSQL = "SELECT * FROM Charts ORDER BY LastName"

            ' The adapter opens and closes the connection itself during Fill, so no explicit Open
            ' is needed here.
            da = New SqlCeDataAdapter(sSQL, cnMeasData)
            da.Fill(dt)
            ' Clearing first lets this method run after every save or delete without duplicating
            ' entries.
            frmMeasure.lstCharts.Items.Clear()

            For Each row In dt.Rows
                ' iMyCount advances once per pass, so this index lookup returns the same row that
                ' For Each has just supplied.
                row = dt.Rows(iMyCount)
                If Not DBNull.Value.Equals(row("Units")) Then
                    If CType(row("Units"), Integer) = udtGlobal.iUnits Or CType(row("Units"), Integer) = 2 Then
                        If udtGlobal.ShowAllCharts = True Then
                            If CType(row("ChartActive"), Boolean) = True Then
                                frmMeasure.lstCharts.Items.Add(CType(row("LastName"), String) & " " & CType(row("FirstName"), String), 1)
                            Else
                                frmMeasure.lstCharts.Items.Add(CType(row("LastName"), String) & " " & CType(row("FirstName"), String), 0)
                            End If
                        Else
                            If CType(row("ChartActive"), Boolean) = True Then
                                frmMeasure.lstCharts.Items.Add(CType(row("LastName"), String) & " " & CType(row("FirstName"), String), 1)
                            End If
                        End If
                    End If
                End If

                iMyCount += 1
            Next row
        Catch ex As Exception
            ' The method name labels the error report; because the exception is swallowed, the
            ' list may be left partly filled or empty.
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMyName, ex)
        Finally
            dt.Dispose()
            cnMeasData.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Returns True when at least one Charts row matches the current first and last name, and False
    ''' otherwise.
    ''' </summary>
    Friend Function CheckForMeasurementRecord() As Boolean

        'Purpose: Checks to see if the current chart record is in the database

        Dim cnMeasData As New SqlCeConnection(gsChartsData)

        Dim sSQL As String = ""
        Dim dt As New DataTable

        ' False is set up front, so the function also returns False when the query throws, because
        ' the Catch block does not change the result.
        CheckForMeasurementRecord = False

        Try
            sSQL = "SELECT * FROM Charts WHERE FirstName = '" & SqlText(gsFirstName) & "' AND LastName = '" & SqlText(gsLastName) & "'"

            Dim da As New SqlCeDataAdapter(sSQL, cnMeasData)
            da.Fill(dt)

            ' Any count above zero counts as found, so duplicate name pairs still return True.
            If dt.Rows.Count = 0 Then
                CheckForMeasurementRecord = False
            Else
                CheckForMeasurementRecord = True
            End If
        Catch ex As Exception
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMyName, ex)
        Finally
            dt.Dispose()
            cnMeasData.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Copies the first row matching the current name into udtMeas and udtNotes. A null column is
    ''' skipped and its field keeps whatever value it already held, so values from an earlier chart
    ''' can remain unless the caller resets the structures first.
    ''' </summary>
    Friend Sub LoadMeasurementChart()

        'Purpose: Loads the measurement chart fields into variables

        Dim cnMeasData As New SqlCeConnection(gsChartsData)
        Dim row As DataRow

        Dim sSQL As String = ""
        Dim dt As New DataTable

        Dim iMyCount As Integer = 0

        Try
            sSQL = "SELECT * FROM Charts WHERE FirstName = '" & SqlText(gsFirstName) & "' AND LastName = '" & SqlText(gsLastName) & "'"
            Dim da As New SqlCeDataAdapter(sSQL, cnMeasData)
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                ' Only the first matching row is read; any further rows with the same name pair
                ' are ignored.
                row = dt.Rows(0)

                If Not DBNull.Value.Equals(row("Chest")) Then udtMeas.ChestCir = CType(row("Chest"), Double)

                If Not DBNull.Value.Equals(row("Cb")) Then udtMeas.Cb = CType(row("Cb"), Double)

                If Not DBNull.Value.Equals(row("BWidth")) Then udtMeas.BWidth = CType(row("BWidth"), Double)

                If Not DBNull.Value.Equals(row("Neck")) Then udtMeas.NeckCir = CType(row("Neck"), Double)

                If Not DBNull.Value.Equals(row("Waist")) Then udtMeas.WaistCir = CType(row("Waist"), Double)

                If Not DBNull.Value.Equals(row("Hip")) Then udtMeas.HipCir = CType(row("Hip"), Double)

                If Not DBNull.Value.Equals(row("CrotchLength")) Then udtMeas.CrotchLength = CType(row("CrotchLength"), Double)

                If Not DBNull.Value.Equals(row("Bicep")) Then udtMeas.Bicep = CType(row("Bicep"), Double)

                If Not DBNull.Value.Equals(row("Height")) Then udtMeas.Height = CType(row("Height"), Double)

                If Not DBNull.Value.Equals(row("Weight")) Then udtMeas.Weight = CType(row("Weight"), Double)

                ' Text columns, including DateEntered, are copied with ToString, so the date is
                ' stored in the structure as a string rather than as a date value.
                If Not DBNull.Value.Equals(row("BraSize")) Then udtMeas.BraCupSize = row("BraSize").ToString()

                If Not DBNull.Value.Equals(row("DateEntered")) Then udtMeas.DateEntered = row("DateEntered").ToString()

                If Not DBNull.Value.Equals(row("ChartActive")) Then udtMeas.ChartActive = CType(row("ChartActive"), Boolean)

                If Not DBNull.Value.Equals(row("SeatedFigure")) Then udtMeas.SeatedFigure = CType(row("SeatedFigure"), Boolean)

                If Not DBNull.Value.Equals(row("Photo1")) Then udtMeas.Photo1 = row("Photo1").ToString()

                If Not DBNull.Value.Equals(row("Photo2")) Then udtMeas.Photo2 = row("Photo2").ToString()

                If Not DBNull.Value.Equals(row("Photo3")) Then udtMeas.Photo3 = row("Photo3").ToString()

                If Not DBNull.Value.Equals(row("Notes")) Then udtMeas.Notes = row("Notes").ToString()

                If Not DBNull.Value.Equals(row("GeneralNotes")) Then udtNotes.GeneralNotes = row("GeneralNotes").ToString()

                If Not DBNull.Value.Equals(row("CustomNotes")) Then udtNotes.CustomNotes = CType(row("CustomNotes"), Boolean)

                If Not DBNull.Value.Equals(row("Note1")) Then udtNotes.Note1 = row("Note1").ToString

                If Not DBNull.Value.Equals(row("Note2")) Then udtNotes.Note2 = row("Note2").ToString

                If Not DBNull.Value.Equals(row("Note3")) Then udtNotes.Note3 = row("Note3").ToString

                If Not DBNull.Value.Equals(row("Note4")) Then udtNotes.Note4 = row("Note4").ToString

                If Not DBNull.Value.Equals(row("Note5")) Then udtNotes.Note5 = row("Note5").ToString

                If Not DBNull.Value.Equals(row("Note6")) Then udtNotes.Note6 = row("Note6").ToString

                If Not DBNull.Value.Equals(row("Note7")) Then udtNotes.Note7 = row("Note7").ToString

                If Not DBNull.Value.Equals(row("Note8")) Then udtNotes.Note8 = row("Note8").ToString

                If Not DBNull.Value.Equals(row("Note9")) Then udtNotes.Note9 = row("Note9").ToString

                If Not DBNull.Value.Equals(row("Note10")) Then udtNotes.Note10 = row("Note10").ToString

                If Not DBNull.Value.Equals(row("NoteText1")) Then udtNotes.NoteText1 = row("NoteText1").ToString

                If Not DBNull.Value.Equals(row("NoteText2")) Then udtNotes.NoteText2 = row("NoteText2").ToString

                If Not DBNull.Value.Equals(row("NoteText3")) Then udtNotes.NoteText3 = row("NoteText3").ToString

                If Not DBNull.Value.Equals(row("NoteText4")) Then udtNotes.NoteText4 = row("NoteText4").ToString

                If Not DBNull.Value.Equals(row("NoteText5")) Then udtNotes.NoteText5 = row("NoteText5").ToString

                If Not DBNull.Value.Equals(row("NoteText6")) Then udtNotes.NoteText6 = row("NoteText6").ToString

                If Not DBNull.Value.Equals(row("NoteText7")) Then udtNotes.NoteText7 = row("NoteText7").ToString

                If Not DBNull.Value.Equals(row("NoteText8")) Then udtNotes.NoteText8 = row("NoteText8").ToString

                If Not DBNull.Value.Equals(row("NoteText9")) Then udtNotes.NoteText9 = row("NoteText9").ToString

                If Not DBNull.Value.Equals(row("NoteText10")) Then udtNotes.NoteText10 = row("NoteText10").ToString

                If Not DBNull.Value.Equals(row("Units")) Then udtMeas.Units = CType(row("Units"), Integer)

                If Not DBNull.Value.Equals(row("BodySide")) Then udtMeas.BodySide = CType(row("BodySide"), Integer)

                ' Images are loaded into slots 1 to 3 only when the active form flag is
                ' "frmMeasure"; LoadMeasImageFromDB receives the column name and the slot number.
                If gsFormFlag = "frmMeasure" Then

                    If Not DBNull.Value.Equals(row("Image1Data")) Then LoadMeasImageFromDB("Image1Data", 1)

                    If Not DBNull.Value.Equals(row("Image2Data")) Then LoadMeasImageFromDB("Image2Data", 2)

                    If Not DBNull.Value.Equals(row("Image3Data")) Then LoadMeasImageFromDB("Image3Data", 3)
                End If

                ' The loaded flag is set only when a row was found, so a missing chart leaves it
                ' at its previous value.
                gbChartLoadedFlag = True
            End If
        Catch ex As Exception
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Creates the Charts row with only the name, Units and ChartActive, and then relies on
    ''' UpdateMeasurementChart to write every other field. The insert must come first, because that
    ''' UPDATE finds its row by name and would match nothing otherwise.
    ''' </summary>
    Friend Sub SaveMeasurementChart()

        'Purpose: Adds a new measurement chart record, then saves its fields.

        Dim cnMeasData As New SqlCeConnection(gsChartsData)

        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cnMeasData
            cnMeasData.Open()

            ' Concatenating the Boolean ChartActive produces the text True or False inside quotes,
            ' which matches how UpdateMeasurementChart writes the same column.
            sSQL = "INSERT INTO Charts(FirstName, LastName, Units, ChartActive) VALUES " &
                    "('" & SqlText(gsFirstName) & "', " &
                    "'" & SqlText(gsLastName) & "', " &
                    udtMeas.Units & ", " &
                    "'" & udtMeas.ChartActive & "')"

            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMyName, ex)
        Finally
            cnMeasData.Close()
        End Try

        ' The call sits outside the Try block, so it runs even when the insert failed, and it then
        ' updates any rows that already share this name.
        modMeasuresDB.UpdateMeasurementChart()

    End Sub


    ''' <summary>
    ''' Writes every field of udtMeas and udtNotes into all Charts rows matching the current name,
    ''' then saves or removes photos whose update flag is set, and finally refreshes the chart list.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        'Purpose: after updating Measurement Chart, this procedure saves it in the database

        Dim cnMeasData As New SqlCeConnection(gsChartsData)

        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing
        ' Photo files are written to this folder, joined with the name stored in Photo1, Photo2 or
        ' Photo3.
        Dim sCmnPath As String = gsSystemPath & "\Charts\Photos\" ' common folder path

        Try
            cmd.Connection = cnMeasData
            cnMeasData.Open()

            ' Doubles are formatted with the invariant culture so the decimal separator is always
            ' a period; for example, 36.5 is written as 36.5 and not 36,5, which would otherwise
            ' add a stray comma to the SET list.
            sSQL = "UPDATE Charts SET Chest = " & udtMeas.ChestCir.ToString((CultureInfo.InvariantCulture)) & ", " &
            "Cb = " & udtMeas.Cb.ToString(CultureInfo.InvariantCulture) & ", " &
            "BWidth = " & udtMeas.BWidth.ToString(CultureInfo.InvariantCulture) & ", " &
            "Neck = " & udtMeas.NeckCir.ToString(CultureInfo.InvariantCulture) & ", " &
                         "Waist = " & udtMeas.WaistCir.ToString(CultureInfo.InvariantCulture) & ", " &
                        "Hip = " & udtMeas.HipCir.ToString(CultureInfo.InvariantCulture) & ", " &
                        "CrotchLength = " & udtMeas.CrotchLength.ToString(CultureInfo.InvariantCulture) & ", " &
                        "Bicep = " & udtMeas.Bicep.ToString(CultureInfo.InvariantCulture) & ", " &
                        "Height = " & udtMeas.Height.ToString(CultureInfo.InvariantCulture) & ", " &
                        "Weight = " & udtMeas.Weight.ToString(CultureInfo.InvariantCulture) & ", " &
                        "BraSize = '" & SqlText(udtMeas.BraCupSize) & "', " &
                        "BodySide = " & udtMeas.BodySide & ", " &
                        "Units = " & udtMeas.Units & ", " &
                        "DateEntered = '" & SqlText(udtMeas.DateEntered) & "', " &
                        "ChartActive = '" & udtMeas.ChartActive & "', " &
                        "SeatedFigure = '" & udtMeas.SeatedFigure & "', " &
                        "Photo1 = '" & SqlText(udtMeas.Photo1) & "', " &
                        "Photo2 = '" & SqlText(udtMeas.Photo2) & "', " &
                        "Photo3 = '" & SqlText(udtMeas.Photo3) & "', " &
                        "Notes = '" & SqlText(udtMeas.Notes) & "', " &
                        "GeneralNotes = '" & SqlText(udtNotes.GeneralNotes) & "', " &
                        "CustomNotes = '" & udtNotes.CustomNotes & "', " &
                        "Note1 = '" & SqlText(udtNotes.Note1) & "', " &
                        "Note2 = '" & SqlText(udtNotes.Note2) & "', " &
                        "Note3 = '" & SqlText(udtNotes.Note3) & "', " &
                        "Note4 = '" & SqlText(udtNotes.Note4) & "', " &
                        "Note5 = '" & SqlText(udtNotes.Note5) & "', " &
                        "Note6 = '" & SqlText(udtNotes.Note6) & "', " &
                        "Note7 = '" & SqlText(udtNotes.Note7) & "', " &
                        "Note8 = '" & SqlText(udtNotes.Note8) & "', " &
                        "Note9 = '" & SqlText(udtNotes.Note9) & "', " &
                        "Note10 = '" & SqlText(udtNotes.Note10) & "', " &
                        "NoteText1 = '" & SqlText(udtNotes.NoteText1) & "', " &
                        "NoteText2 = '" & SqlText(udtNotes.NoteText2) & "', " &
                        "NoteText3 = '" & SqlText(udtNotes.NoteText3) & "', " &
                        "NoteText4 = '" & SqlText(udtNotes.NoteText4) & "', " &
                        "NoteText5 = '" & SqlText(udtNotes.NoteText5) & "', " &
                        "NoteText6 = '" & SqlText(udtNotes.NoteText6) & "', " &
                        "NoteText7 = '" & SqlText(udtNotes.NoteText7) & "', " &
                        "NoteText8 = '" & SqlText(udtNotes.NoteText8) & "', " &
                        "NoteText9 = '" & SqlText(udtNotes.NoteText9) & "', " &
                        "NoteText10 = '" & SqlText(udtNotes.NoteText10) & "'" &
                        "WHERE FirstName = '" & SqlText(gsFirstName) & "' AND LastName = '" & SqlText(gsLastName) & "'"

            ' Booleans such as SeatedFigure and CustomNotes are concatenated as the quoted text
            ' True or False, in the same way as ChartActive.
            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()

            ' For each of the three slots, the photo is handled only when its flag is set. If the
            ' picture box holds an image, the stored name is not empty and the file is not in use,
            ' the image is saved as a PNG and then stored in the database. If the picture box is
            ' empty, the database image is deleted. Otherwise nothing is written.
            If gbUpdateMeasPhoto(1) = True Then
                If picMeasPhoto(1).Image IsNot Nothing Then
                    'Replace image file in common folder an DB record with photo
                    If udtMeas.Photo1 <> "" And FileInUse(sCmnPath & udtMeas.Photo1) = False Then
                        picMeasPhoto(1).Image.Save(IO.Path.GetFullPath(sCmnPath & udtMeas.Photo1), System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
                    End If
                Else 'no image in PictureBox, so delete the DB record
                    DeleteMeasImageFromDB("Image1Data")
                End If
            End If

            If gbUpdateMeasPhoto(2) = True Then
                If picMeasPhoto(2).Image IsNot Nothing Then
                    'Replace image file in common folder an DB record with photo
                    If udtMeas.Photo2 <> "" And FileInUse(sCmnPath & udtMeas.Photo2) = False Then
                        picMeasPhoto(2).Image.Save(IO.Path.GetFullPath(sCmnPath & udtMeas.Photo2), System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
                    End If
                Else 'no image in PictureBox, so delete the DB record
                    DeleteMeasImageFromDB("Image2Data")
                End If
            End If

            If gbUpdateMeasPhoto(3) = True Then
                If picMeasPhoto(3).Image IsNot Nothing Then
                    'Replace image file in common folder an DB record with photo
                    If udtMeas.Photo3 <> "" And FileInUse(sCmnPath & udtMeas.Photo3) = False Then
                        picMeasPhoto(3).Image.Save(IO.Path.GetFullPath(sCmnPath & udtMeas.Photo3), System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
                    End If
                Else 'no image in PictureBox, so delete the DB record
                    DeleteMeasImageFromDB("Image3Data")
                End If
            End If

            ' The flags are cleared only after all three slots have been handled, so the next
            ' update does not rewrite unchanged photos. If an exception occurs earlier, the flags
            ' stay set.
            gbUpdateMeasPhoto(1) = False
            gbUpdateMeasPhoto(2) = False
            gbUpdateMeasPhoto(3) = False

        Catch ex As Exception
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' This method reports through GeneralErrorNoDialog rather than GeneralError, which the
            ' other methods use.
            GeneralErrorNoDialog(sMyName, ex)
        Finally
            cnMeasData.Close()
        End Try

        ' The list is refreshed so that changes to Units or ChartActive decide whether the chart
        ' is still shown.
        LoadChartListBox()

    End Sub


    ''' <summary>
    ''' Deletes every Charts row matching the current name, then deletes the design and fit default
    ''' records for garment types 1 through 11, and finally refreshes the list.
    ''' </summary>
    Friend Sub DeleteMeasurementRecord()

        'Purpose: Deletes the measurement record 

        Dim cnMeasData As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cnMeasData
            cnMeasData.Open()

            sSQL = "DELETE FROM Charts WHERE FirstName = '" & SqlText(gsFirstName) & "' AND LastName = '" & SqlText(gsLastName) & "'"
            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sMyName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMyName, ex)
        Finally
            cnMeasData.Close()
        End Try

        'Delete all Design Defaults Records
        For x As Integer = 1 To 11
            ' The shared field GarmentType is set before each pair of delete calls, so each value
            ' from 1 to 11 is in place when those calls run. The loop runs even when the chart
            ' delete above failed.
            udtDefault.GarmentType = x
            DeleteDesignDefaultsRecord()

            'Delete all Fit Defaults Records
            DeleteFitDefaultsRecord()
        Next x

        ' The list is rebuilt last so the deleted chart no longer appears.
        LoadChartListBox()

    End Sub

End Module
