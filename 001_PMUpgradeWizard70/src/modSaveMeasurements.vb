' Writes one person's measurement chart and one client record into the database named by
' gsChartsTo, taking every value from udtMeas, udtNotes and udtClient. Rows are identified only by
' first and last name. The Check functions report whether such a row exists. The Save routines
' insert a row holding just the name (plus units and active flag for charts) and then call the
' matching Update routine, which writes every other column to all rows with that name. Text values
' pass through SqlEscape before being quoted, and decimal measurements are formatted with the
' invariant culture so the SQL text parses the same under any system locale. Each routine opens
' its own connection, closes it in Finally and reports errors through GeneralError.
Imports System.Data
Imports System.Data.SqlServerCe
Imports PMUpgradeWizard70.modStructures
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Globalization

Module modSaveMeasurements

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL string literal; for example,
    ''' it's becomes it''s. Nothing becomes the empty string, so a missing field is stored as ''
    ''' rather than breaking the concatenation.
    ''' </summary>
    Private Function SqlEscape(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        Return sValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True when at least one Charts row has the same first and last name. On any error the
    ''' dialog is shown and False is returned, so a failed lookup looks the same as a missing
    ''' record.
    ''' </summary>
    Friend Function CheckForMeasurementRecord() As Boolean
        Dim MeasConn As New SqlCeConnection(gsChartsTo)
        Dim sql As String = ""
        Dim dtMeasurements As DataTable = New DataTable
        Dim bExists As Boolean = False

        Try
            ' Escaping keeps a quote inside a name from ending the literal early and splitting the
            ' WHERE clause.
            sql = "SELECT * FROM Charts WHERE FirstName = '" & SqlEscape(udtMeas.FirstName) & "' AND " _
                & "LastName = '" & SqlEscape(udtMeas.LastName) & "'"

            Dim sdr As SqlCeDataAdapter = New SqlCeDataAdapter(sql, MeasConn)
            ' Fill opens and closes the connection by itself, which is why MeasConn is never
            ' opened here.
            sdr.Fill(dtMeasurements)

            If dtMeasurements.Rows.Count = 0 Then
                bExists = False
            Else
                bExists = True
            End If
        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            dtMeasurements.Dispose()
            MeasConn.Dispose()
        End Try
        Return bExists
    End Function

    Friend Sub SaveMeasurementChart()
        Dim MeasConn As New SqlCeConnection(gsChartsTo)
        Dim MeasCmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try
            MeasCmd.Connection = MeasConn
            MeasConn.Open()

            ' The insert sets only the name, Units and ChartActive. UpdateMeasurementChart is
            ' called after the Try, so it runs even if the insert failed, and it fills the
            ' remaining columns of any row with that name.
            sql = "INSERT INTO Charts(FirstName, LastName, Units, ChartActive) VALUES " _
                & "('" & SqlEscape(udtMeas.FirstName) & "', '" & SqlEscape(udtMeas.LastName) & "', " & udtMeas.Units & ", " _
                & "'" & udtMeas.ChartActive & "')"

            MeasCmd.CommandText = sql
            MeasCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            MeasConn.Close()
        End Try

        UpdateMeasurementChart()

    End Sub

    Friend Sub UpdateMeasurementChart()
        Dim MeasConn As New SqlCeConnection(gsChartsTo)
        Dim MeasCmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try
            MeasCmd.Connection = MeasConn
            MeasConn.Open()

            ' Every decimal goes through ToString with InvariantCulture. A chest of 36.5 entered
            ' on a system whose culture writes 36,5 still yields Chest = 36.5, whereas the comma
            ' would split the value into two items of the SET list. Text columns are quoted and
            ' escaped, while BodySide, Units and ChartActive are concatenated as they stand.
            sql = "UPDATE Charts SET " _
                & "Chest = " & udtMeas.ChestCir.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Cb = " & udtMeas.Cb.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BWidth = " & udtMeas.BWidth.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Neck = " & udtMeas.NeckCir.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Waist = " & udtMeas.WaistCir.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Hip = " & udtMeas.HipCir.ToString(CultureInfo.InvariantCulture) & ", " _
                & "CrotchLength = " & udtMeas.CrotchLength.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Bicep = " & udtMeas.Bicep.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Height = " & udtMeas.Height.ToString(CultureInfo.InvariantCulture) & ", " _
                & "Weight = " & udtMeas.Weight.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BraSize = '" & SqlEscape(udtMeas.BraCupSize) & "', " _
                & "Age = '" & SqlEscape(udtMeas.Age) & "', " _
                & "Cf = " & udtMeas.Cf.ToString(CultureInfo.InvariantCulture) & ", " _
                & "FWidth = " & udtMeas.FWidth.ToString(CultureInfo.InvariantCulture) & ", " _
                & "FSlope = " & udtMeas.FSlope.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BSlope = " & udtMeas.BSlope.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BustRadius = " & udtMeas.BustRadius.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BustDepth = " & udtMeas.BustDepth.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BustPt = " & udtMeas.BustApex.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BraBustPt = " & udtMeas.BraBustPt.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BraBustCir = " & udtMeas.BraBustCir.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BustMound = " & udtMeas.BustMound.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BustCurve = " & udtMeas.BustCurve.ToString(CultureInfo.InvariantCulture) & ", " _
                & "BodySide = " & udtMeas.BodySide & ", " _
                & "Units = " & udtMeas.Units & ", " _
                & "DateEntered = '" & SqlEscape(udtMeas.DateEntered) & "', " _
                & "ChartActive = '" & udtMeas.ChartActive & "', " _
                & "Photo1 = '" & SqlEscape(udtMeas.Photo1) & "', " _
                & "Photo2 = '" & SqlEscape(udtMeas.Photo2) & "', " _
                & "Photo3 = '" & SqlEscape(udtMeas.Photo3) & "', " _
                & "Notes = '" & SqlEscape(udtMeas.Notes) & "', " _
                & "GeneralNotes = '" & SqlEscape(udtNotes.GeneralNotes) & "', " _
                & "CustomNotes = '" & SqlEscape(CStr(udtNotes.CustomNotes)) & "', " _
                & "Note1 = '" & SqlEscape(udtNotes.Note1) & "', " _
                & "Note2 = '" & SqlEscape(udtNotes.Note2) & "', " _
                & "Note3 = '" & SqlEscape(udtNotes.Note3) & "', " _
                & "Note4 = '" & SqlEscape(udtNotes.Note4) & "', " _
                & "Note5 = '" & SqlEscape(udtNotes.Note5) & "', " _
                & "Note6 = '" & SqlEscape(udtNotes.Note6) & "', " _
                & "Note7 = '" & SqlEscape(udtNotes.Note7) & "', " _
                & "Note8 = '" & SqlEscape(udtNotes.Note8) & "', " _
                & "Note9 = '" & SqlEscape(udtNotes.Note9) & "', " _
                & "Note10 = '" & SqlEscape(udtNotes.Note10) & "', " _
                & "NoteText1 = '" & SqlEscape(udtNotes.NoteText1) & "', " _
                & "NoteText2 = '" & SqlEscape(udtNotes.NoteText2) & "', " _
                & "NoteText3 = '" & SqlEscape(udtNotes.NoteText3) & "', " _
                & "NoteText4 = '" & SqlEscape(udtNotes.NoteText4) & "', " _
                & "NoteText5 = '" & SqlEscape(udtNotes.NoteText5) & "', " _
                & "NoteText6 = '" & SqlEscape(udtNotes.NoteText6) & "', " _
                & "NoteText7 = '" & SqlEscape(udtNotes.NoteText7) & "', " _
                & "NoteText8 = '" & SqlEscape(udtNotes.NoteText8) & "', " _
                & "NoteText9 = '" & SqlEscape(udtNotes.NoteText9) & "', " _
                & "NoteText10 = '" & SqlEscape(udtNotes.NoteText10) & "'" _
                & "WHERE FirstName = '" & SqlEscape(udtMeas.FirstName) & "' AND LastName = '" & SqlEscape(udtMeas.LastName) & "'"

            ' The WHERE clause matches on name alone, so if several rows share the name, every one
            ' receives the same values.
            MeasCmd.CommandText = sql
            MeasCmd.ExecuteNonQuery()

            ' Each non-empty photo path is passed to SaveMeasImageToDB with its image column name.
            ' Because this sits inside the Try after ExecuteNonQuery, a failed UPDATE skips all
            ' three photo saves.
            If udtMeas.Photo1 <> "" Then
                'Save the photo to the database
                Call SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
            End If
            If udtMeas.Photo2 <> "" Then
                'Save the photo to the database
                Call SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
            End If
            If udtMeas.Photo3 <> "" Then
                'Save the photo to the database
                Call SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
            End If

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            MeasConn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Performs the same lookup as CheckForMeasurementRecord, but against Clients using udtClient's
    ''' names. It likewise returns False on error.
    ''' </summary>
    Friend Function CheckForClientRecord() As Boolean
        Dim ClientConn As New SqlCeConnection(gsChartsTo)
        Dim sql As String = ""
        Dim dtClients As DataTable = New DataTable
        Dim bExists As Boolean = False

        Try
            sql = "SELECT * FROM Clients WHERE FirstName = '" & SqlEscape(udtClient.FirstName) & "' AND " _
                & "LastName = '" & SqlEscape(udtClient.LastName) & "'"

            Dim sdr As SqlCeDataAdapter = New SqlCeDataAdapter(sql, ClientConn)
            sdr.Fill(dtClients)

            If dtClients.Rows.Count = 0 Then
                bExists = False
            Else
                bExists = True
            End If
        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            dtClients.Dispose()
            ClientConn.Dispose()
        End Try
        Return bExists
    End Function

    ''' <summary>
    ''' Follows the same insert-then-update sequence as SaveMeasurementChart. Only the two name
    ''' columns are inserted, and UpdateClientRecord runs afterward whether or not the insert
    ''' succeeded.
    ''' </summary>
    Friend Sub SaveClientRecord()
        Dim ClientConn As New SqlCeConnection(gsChartsTo)
        Dim ClientCmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try
            ClientCmd.Connection = ClientConn
            ClientConn.Open()

            sql = "INSERT INTO Clients(FirstName, LastName) VALUES " _
                & "('" & SqlEscape(udtClient.FirstName) & "', '" & SqlEscape(udtClient.LastName) & "')"

            ClientCmd.CommandText = sql
            ClientCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            ClientConn.Close()
        End Try

        UpdateClientRecord()

    End Sub

    Friend Sub UpdateClientRecord()
        Dim ClientConn As New SqlCeConnection(gsChartsTo)
        Dim ClientCmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try
            ClientCmd.Connection = ClientConn
            ClientConn.Open()

            ' Every client field except ChartActive is escaped text. Rows are matched by first and
            ' last name, so the row inserted by SaveClientRecord, and any earlier row with the
            ' same name, receives these values.
            sql = "UPDATE Clients SET DateEntered = '" & SqlEscape(udtClient.DateEntered) & "', " _
                & "Address1 = '" & SqlEscape(udtClient.Address1) & "', " _
                & "Address2 = '" & SqlEscape(udtClient.Address2) & "', " _
                & "City = '" & SqlEscape(udtClient.City) & "', " _
                & "State = '" & SqlEscape(udtClient.State) & "', " _
                & "Zip = '" & SqlEscape(udtClient.Zip) & "', " _
                & "Country = '" & SqlEscape(udtClient.Country) & "', " _
                & "Title = '" & SqlEscape(udtClient.Title) & "', " _
                & "Company = '" & SqlEscape(udtClient.CompanyName) & "', " _
                & "Email = '" & SqlEscape(udtClient.Email) & "', " _
                & "URL = '" & SqlEscape(udtClient.URL) & "', " _
                & "Phone = '" & SqlEscape(udtClient.Telephone) & "', " _
                & "Fax = '" & SqlEscape(udtClient.Fax) & "', " _
                & "ChartActive = '" & udtClient.ChartActive & "', " _
                & "Photo = '" & SqlEscape(udtClient.Photo) & "', " _
                & "Notes = '" & SqlEscape(udtClient.Notes) & "'" _
                & "WHERE FirstName = '" & SqlEscape(udtClient.FirstName) & "' AND LastName = '" & SqlEscape(udtClient.LastName) & "'"

            ClientCmd.CommandText = sql
            ClientCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim NmSpName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(NmSpName, ex)
        Finally
            ClientConn.Close()
        End Try

    End Sub


End Module
