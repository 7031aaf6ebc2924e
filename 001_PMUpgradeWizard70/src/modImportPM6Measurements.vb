' Copies chart (measurement) records and client records out of the SQL Server CE database named by
' gsChartsFrom. Each routine loads a whole table into a DataTable. For each row it fills the
' shared structures (udtMeas and udtNotes, or udtClient), copying only the columns that are not
' null. It then calls a check routine whose result decides whether the save routine runs. The
' check and save calls take no arguments, so the structures must be fully filled before them. Any
' exception ends the remaining rows and is reported through GeneralError under the routine's name.
Imports System.Reflection
Imports System.Data.SqlServerCe

Module modImportPM6Measurements

    ''' <summary>
    ''' Reads every row of the Charts table and saves a measurement chart for each row where
    ''' CheckForMeasurementRecord returns False. The row's stored photos are then written to the
    ''' image columns.
    ''' </summary>
    Friend Sub LoadPMMeasurementRecords()

        Dim sPhotoFrom As String
        Dim sPhotoTo As String
        Dim sPhotoMeas As String = ""
        Dim sPhotoFile As String = ""

        sPhotoFrom = gsSystemPath & "\Charts\Photos\"
        sPhotoTo = gsPMPath & "\Charts\Photos\"

        ' The connection is never opened explicitly; the adapter's Fill opens and closes it. The
        ' Using block disposes it even when the Try exits early or fails.
        Using ChartsCeConn As New SqlCeConnection(gsChartsFrom)
        Dim ChartsSQL As String = ""

        Using Ds As DataTable = New DataTable()
            Dim Dr As DataRow
            Dim RecordCounter As Integer = 0

            Try

                ChartsSQL = "SELECT * FROM Charts"

                Dim ChartsAdapter As New SqlCeDataAdapter(ChartsSQL, ChartsCeConn)
                ChartsAdapter.Fill(Ds)

                ' An empty Charts table leaves the routine without saving anything; both Using
                ' blocks still dispose their objects.
                If Ds.Rows.Count = 0 Then Exit Try

                For Each Dr In Ds.Rows

                    ' For Each has already assigned Dr, and this reassignment picks the same row
                    ' only because RecordCounter starts at 0 and is increased once at the end of
                    ' every pass.
                    Dr = Ds.Rows(RecordCounter)
                    ' New instances per row make a null column leave its field at the default
                    ' value, rather than keeping the previous row's value.
                    udtMeas = New Measures
                    udtNotes = New NewNotes

                    'meas info
                    If Not IsDBNull(Dr.Item("FirstName")) Then udtMeas.FirstName = CStr(Dr.Item("FirstName"))
                    If Not IsDBNull(Dr.Item("LastName")) Then udtMeas.LastName = CStr(Dr.Item("LastName"))
                    If Not IsDBNull(Dr.Item("Units")) Then udtMeas.Units = CInt(Dr.Item("Units"))

                    'chart footer
                    If Not IsDBNull(Dr.Item("Chest")) Then udtMeas.ChestCir = CDbl(Dr.Item("Chest"))
                    If Not IsDBNull(Dr.Item("Cb")) Then udtMeas.Cb = CDbl(Dr.Item("Cb"))
                    If Not IsDBNull(Dr.Item("BWidth")) Then udtMeas.BWidth = CDbl(Dr.Item("BWidth"))
                    If Not IsDBNull(Dr.Item("Neck")) Then udtMeas.NeckCir = CDbl(Dr.Item("Neck"))
                    If Not IsDBNull(Dr.Item("Waist")) Then udtMeas.WaistCir = CDbl(Dr.Item("Waist"))
                    If Not IsDBNull(Dr.Item("Hip")) Then udtMeas.HipCir = CDbl(Dr.Item("Hip"))
                    If Not IsDBNull(Dr.Item("CrotchLength")) Then udtMeas.CrotchLength = CDbl(Dr.Item("CrotchLength"))

                    If Not IsDBNull(Dr.Item("Height")) Then udtMeas.Height = CDbl(Dr.Item("Height"))
                    If Not IsDBNull(Dr.Item("Weight")) Then udtMeas.Weight = CDbl(Dr.Item("Weight"))
                    ' ProgramFlag chooses which extra columns are read. Flags 1, 4 and 5 read
                    ' BraSize and Bicep, 3 reads only Bicep, 2 reads only Age, and any other value
                    ' reads none of them. Dr.Item with a column name missing from the table
                    ' throws, which would end the whole import through the Catch. Each case may
                    ' therefore name only columns present in that source table.
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            If Not IsDBNull(Dr.Item("Cf")) Then udtMeas.Cf = CDbl(Dr.Item("Cf"))
                            If Not IsDBNull(Dr.Item("FWidth")) Then udtMeas.FWidth = CDbl(Dr.Item("FWidth"))
                            If Not IsDBNull(Dr.Item("FSlope")) Then udtMeas.FSlope = CDbl(Dr.Item("FSlope"))
                            If Not IsDBNull(Dr.Item("BSlope")) Then udtMeas.BSlope = CDbl(Dr.Item("BSlope"))

                            If Not IsDBNull(Dr.Item("BraSize")) Then udtMeas.BraCupSize = Dr.Item("BraSize").ToString
                            If Not IsDBNull(Dr.Item("Bicep")) Then udtMeas.Bicep = CDbl(Dr.Item("Bicep"))
                        Case 2
                            If Not IsDBNull(Dr.Item("Age")) Then udtMeas.Age = CStr(Dr.Item("Age")).ToString
                        Case 5
                            If Not IsDBNull(Dr.Item("BraSize")) Then udtMeas.BraCupSize = Dr.Item("BraSize").ToString
                            If Not IsDBNull(Dr.Item("Bicep")) Then udtMeas.Bicep = CDbl(Dr.Item("Bicep"))
                        Case 3
                            If Not IsDBNull(Dr.Item("Bicep")) Then udtMeas.Bicep = CDbl(Dr.Item("Bicep"))
                        Case 4
                            If Not IsDBNull(Dr.Item("Bicep")) Then udtMeas.Bicep = CDbl(Dr.Item("Bicep"))
                            If Not IsDBNull(Dr.Item("BraSize")) Then udtMeas.BraCupSize = CStr(Dr.Item("BraSize")).ToString
                            If Not IsDBNull(Dr.Item("BustRadius")) Then udtMeas.BustRadius = CDbl(Dr.Item("BustRadius"))
                            If Not IsDBNull(Dr.Item("BustDepth")) Then udtMeas.BustDepth = CDbl(Dr.Item("BustDepth"))
                            If Not IsDBNull(Dr.Item("BustPt")) Then udtMeas.BustApex = CDbl(Dr.Item("BustPt"))
                            If Not IsDBNull(Dr.Item("BraBustPt")) Then udtMeas.BraBustPt = CDbl(Dr.Item("BraBustPt"))
                            If Not IsDBNull(Dr.Item("BraBustCir")) Then udtMeas.BraBustCir = CDbl(Dr.Item("BraBustCir"))
                            If Not IsDBNull(Dr.Item("BustMound")) Then udtMeas.BustMound = CDbl(Dr.Item("BustMound"))
                            If Not IsDBNull(Dr.Item("BustCurve")) Then udtMeas.BustCurve = CDbl(Dr.Item("BustCurve"))
                    End Select

                    ' DateEntered is kept as the text ToString produces, not as a date value.
                    If Not IsDBNull(Dr.Item("DateEntered")) Then udtMeas.DateEntered = Dr.Item("DateEntered").ToString
                    If Not IsDBNull(Dr.Item("ChartActive")) Then udtMeas.ChartActive = CBool(Dr.Item("ChartActive"))
                    If Not IsDBNull(Dr.Item("Photo1")) Then udtMeas.Photo1 = Dr.Item("Photo1").ToString
                    If Not IsDBNull(Dr.Item("Photo2")) Then udtMeas.Photo2 = Dr.Item("Photo2").ToString
                    If Not IsDBNull(Dr.Item("Photo3")) Then udtMeas.Photo3 = Dr.Item("Photo3").ToString
                    If Not IsDBNull(Dr.Item("Notes")) Then udtMeas.Notes = Dr.Item("Notes").ToString

                    ' Notes fields go into udtNotes, separate from udtMeas, but are filled from
                    ' the same row before the save call below.
                    If Not IsDBNull(Dr.Item("GeneralNotes")) Then udtNotes.GeneralNotes = Dr.Item("GeneralNotes").ToString
                    If Not IsDBNull(Dr.Item("CustomNotes")) Then udtNotes.CustomNotes = CBool(Dr.Item("CustomNotes"))
                    If Not IsDBNull(Dr.Item("Note1")) Then udtNotes.Note1 = Dr.Item("Note1").ToString
                    If Not IsDBNull(Dr.Item("Note2")) Then udtNotes.Note2 = Dr.Item("Note2").ToString
                    If Not IsDBNull(Dr.Item("Note3")) Then udtNotes.Note3 = Dr.Item("Note3").ToString
                    If Not IsDBNull(Dr.Item("Note4")) Then udtNotes.Note4 = Dr.Item("Note4").ToString
                    If Not IsDBNull(Dr.Item("Note5")) Then udtNotes.Note5 = Dr.Item("Note5").ToString
                    If Not IsDBNull(Dr.Item("Note6")) Then udtNotes.Note6 = Dr.Item("Note6").ToString
                    If Not IsDBNull(Dr.Item("Note7")) Then udtNotes.Note7 = Dr.Item("Note7").ToString
                    If Not IsDBNull(Dr.Item("Note8")) Then udtNotes.Note8 = Dr.Item("Note8").ToString
                    If Not IsDBNull(Dr.Item("Note9")) Then udtNotes.Note9 = Dr.Item("Note9").ToString
                    If Not IsDBNull(Dr.Item("Note10")) Then udtNotes.Note10 = Dr.Item("Note10").ToString
                    If Not IsDBNull(Dr.Item("NoteText1")) Then udtNotes.NoteText1 = Dr.Item("NoteText1").ToString
                    If Not IsDBNull(Dr.Item("NoteText2")) Then udtNotes.NoteText2 = Dr.Item("NoteText2").ToString
                    If Not IsDBNull(Dr.Item("NoteText3")) Then udtNotes.NoteText3 = Dr.Item("NoteText3").ToString
                    If Not IsDBNull(Dr.Item("NoteText4")) Then udtNotes.NoteText4 = Dr.Item("NoteText4").ToString
                    If Not IsDBNull(Dr.Item("NoteText5")) Then udtNotes.NoteText5 = Dr.Item("NoteText5").ToString
                    If Not IsDBNull(Dr.Item("NoteText6")) Then udtNotes.NoteText6 = Dr.Item("NoteText6").ToString
                    If Not IsDBNull(Dr.Item("NoteText7")) Then udtNotes.NoteText7 = Dr.Item("NoteText7").ToString
                    If Not IsDBNull(Dr.Item("NoteText8")) Then udtNotes.NoteText8 = Dr.Item("NoteText8").ToString
                    If Not IsDBNull(Dr.Item("NoteText9")) Then udtNotes.NoteText9 = Dr.Item("NoteText9").ToString
                    If Not IsDBNull(Dr.Item("NoteText10")) Then udtNotes.NoteText10 = Dr.Item("NoteText10").ToString

                    ' The chart is saved only when the check returns False. The image saves below
                    ' run whatever the check returned.
                    If CheckForMeasurementRecord() = False Then SaveMeasurementChart()

                    ' The raw column is tested again instead of udtMeas.Photo1, so an empty string
                    ' from the row still triggers a save. Each call passes the target column name
                    ' and the stored file name.
                    If Not IsDBNull(Dr.Item("Photo1")) Then SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
                    If Not IsDBNull(Dr.Item("Photo2")) Then SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
                    If Not IsDBNull(Dr.Item("Photo3")) Then SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
                    ' Keep this increment as the last step of the loop body, or the index lookup
                    ' at the top of the loop reads the wrong row.
                    RecordCounter = RecordCounter + 1
                Next

            Catch ex As Exception
                ' Rows processed before the failure stay saved, and the rest are skipped because
                ' the loop sits inside the Try.
                Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
                Call GeneralError(currentMethod.Name, ex)
            End Try

        End Using
        End Using

    End Sub

    ''' <summary>
    ''' Uses the same pattern for the Clients table, read through the same gsChartsFrom connection
    ''' string as the charts.
    ''' </summary>
    Friend Sub LoadClientRecords()
        Using ClientsCeConn As New SqlCeConnection(gsChartsFrom)
        Dim ClientsSQL As String = ""

        Using Ds As DataTable = New DataTable()

            Dim Dr As DataRow
            Dim RecordCounter As Integer = 0

            Try

                ClientsSQL = "SELECT * FROM Clients"

                Dim ClientsAdapter As New SqlCeDataAdapter(ClientsSQL, ClientsCeConn)
                ClientsAdapter.Fill(Ds)

                ' An empty Clients table exits the Try at once, with nothing saved and no error
                ' reported.
                If Ds.Rows.Count = 0 Then Exit Try

                For Each Dr In Ds.Rows

                    ' As in the charts loop, this row lookup depends on RecordCounter being
                    ' increased once at the end of each pass.
                    Dr = Ds.Rows(RecordCounter)
                    ' A fresh udtClient per row keeps a null column from inheriting the previous
                    ' client's value.
                    udtClient = New NewClient

                    If Not IsDBNull(Dr.Item("LastName")) Then udtClient.LastName = CStr(Dr.Item("LastName"))
                    If Not IsDBNull(Dr.Item("FirstName")) Then udtClient.FirstName = CStr(Dr.Item("FirstName"))
                    If Not IsDBNull(Dr.Item("Company")) Then udtClient.CompanyName = CStr(Dr.Item("Company"))
                    If Not IsDBNull(Dr.Item("Address1")) Then udtClient.Address1 = CStr(Dr.Item("Address1"))
                    If Not IsDBNull(Dr.Item("Address2")) Then udtClient.Address2 = CStr(Dr.Item("Address2"))
                    If Not IsDBNull(Dr.Item("City")) Then udtClient.City = CStr(Dr.Item("City"))
                    If Not IsDBNull(Dr.Item("State")) Then udtClient.State = CStr(Dr.Item("State"))
                    If Not IsDBNull(Dr.Item("Zip")) Then udtClient.Zip = CStr(Dr.Item("Zip"))
                    If Not IsDBNull(Dr.Item("Country")) Then udtClient.Country = CStr(Dr.Item("Country"))
                    If Not IsDBNull(Dr.Item("Email")) Then udtClient.Email = CStr(Dr.Item("Email"))
                    If Not IsDBNull(Dr.Item("Title")) Then udtClient.Title = CStr(Dr.Item("Title"))
                    If Not IsDBNull(Dr.Item("Phone")) Then udtClient.Telephone = CStr(Dr.Item("Phone"))
                    If Not IsDBNull(Dr.Item("Fax")) Then udtClient.Fax = CStr(Dr.Item("Fax"))
                    If Not IsDBNull(Dr.Item("URL")) Then udtClient.URL = CStr(Dr.Item("URL"))
                    ' DateEntered is the only client field trimmed of surrounding spaces before it
                    ' is stored.
                    If Not IsDBNull(Dr.Item("DateEntered")) Then udtClient.DateEntered = Trim(CStr(Dr.Item("DateEntered")))
                    If Not IsDBNull(Dr.Item("ChartActive")) Then udtClient.ChartActive = CBool(Dr.Item("ChartActive"))
                    If Not IsDBNull(Dr.Item("Notes")) Then udtClient.Notes = CStr(Dr.Item("Notes"))
                    If Not IsDBNull(Dr.Item("Photo")) Then udtClient.Photo = CStr(Dr.Item("Photo"))


                    ' The client is saved only when CheckForClientRecord returns False. Unlike the
                    ' charts, no photo data is written here; only the Photo text is kept.
                    If CheckForClientRecord() = False Then SaveClientRecord()
                    RecordCounter = RecordCounter + 1
                Next

            Catch ex As Exception
                ' A failure on any client row ends the loop, leaving earlier clients saved and
                ' later ones unread.
                Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
                Call GeneralError(currentMethod.Name, ex)
            End Try

        End Using
        End Using

    End Sub

End Module
