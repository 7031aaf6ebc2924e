Imports System.Globalization

''' <summary>
''' Saves one client's default design settings for a garment type into the Defaults table. Every
''' method reads the shared udtDefault, so it must already hold the client and garment being saved.
''' </summary>
Module modSavePMV5DesignDefaults
#Region "Design Defaults"
    ''' <summary>
    ''' Returns True when at least one Defaults row matches the client's first name, last name and
    ''' garment type. Duplicate rows also count as found.
    ''' </summary>
    Friend Function CheckforPMVDesignDefaultsRecord() As Boolean
        ' *******************************************************************************************
        ' Function checks to see if the record exist for the customer
        ' *******************************************************************************************
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim sCmd As String = ""
        Dim ds As New DataTable
        ' This is the preset result. If the query throws, the error is reported and the function
        ' ends with this False, which is the same answer as a missing record.
        CheckforPMVDesignDefaultsRecord = False
        Try
            ' GarmentType goes into the SQL text as a literal, so its string form must be valid
            ' for that column. Only the names travel as parameters.
            sCmd = "SELECT * FROM Defaults " &
                    "WHERE FirstName = @FirstName AND " &
                    "LastName = @LastName AND " &
                    "GarmentType = " & udtDefault.GarmentType

            Dim da As New SqlServerCe.SqlCeDataAdapter(sCmd, conpat)
            ' Null names are sent as empty strings. The insert and update coalesce the same way,
            ' so all three statements key on the same values; change one and the others must
            ' follow.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Fill opens the closed connection itself and closes it again afterward, so no
            ' explicit Open is needed here.
            da.Fill(ds)

            If ds.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' The error report is labelled with this method's name. The exception is not rethrown,
            ' so callers see only the return value.
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(msg, ex)
        Finally
            ' Runs after the return value is set, so the table is freed on both the found and
            ' not-found paths.
            ds.Dispose()

        End Try
    End Function
    ''' <summary>
    ''' Creates the Defaults row from the key columns only, then calls the update to fill in every
    ''' setting.
    ''' </summary>
    Friend Sub SavePMVDesignDefaultsRecord()
        ' *******************************************************************************************
        ' Subroutine saves the PMV Design Default
        ' *******************************************************************************************
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmdpat As New SqlServerCe.SqlCeCommand
        Dim sCmd As String = Nothing
        Try
            cmdpat.Connection = conpat
            ' The command does not open its own connection, so Open must come before
            ' ExecuteNonQuery.
            conpat.Open()

            ' Write information for new record
            sCmd = "INSERT INTO Defaults(FirstName, LastName, GarmentType) " &
                    "VALUES (@FirstName, @LastName, " &
                                udtDefault.GarmentType & ")"

            cmdpat.CommandText = sCmd
            cmdpat.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdpat.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Only the key columns are written here. All other columns hold whatever the table
            ' gives unlisted columns until the update runs.
            cmdpat.ExecuteNonQuery()

        Catch ex As Exception
            ' Errors are reported and swallowed, so execution continues to the update below.
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(msg, ex)
        Finally
            ' Close runs even when Open or the insert failed.
            conpat.Close()

        End Try
        ' This call is outside the Try, so the update runs even when the insert threw. It then
        ' changes whichever matching row exists, or none.
        UpdatePMVDesignDefaultsRecord()
    End Sub
    ''' <summary>
    ''' Writes every design setting and the notes to each Defaults row matching the client and
    ''' garment type. If no row matches, nothing is written and no error is raised.
    ''' </summary>
    Friend Sub UpdatePMVDesignDefaultsRecord()
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmdpat As New SqlServerCe.SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmdpat.Connection = conpat
            ' Numbers are formatted with the invariant culture so decimals always use a point.
            ' Under a culture such as German, a value of 1.5 would become "1,5" and break the SET
            ' list. Several columns differ from their fields: Hem takes HemWidth, PantFlare takes
            ' PantsFlare, PktBag takes BagDepth, and PantsAnkle takes PantAnkleLen.
            conpat.Open()

            'Update the Defaults Table
            sCmd = "UPDATE Defaults SET " &
                    "Seams = " & udtDefault.SeamAll.ToString(CultureInfo.InvariantCulture) & ", " &
                    "Hem = " & udtDefault.HemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveFlare = " & udtDefault.SleeveFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveGathers = " & udtDefault.SleeveGathers.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CollarWidth = " & udtDefault.CollarWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CrotchWidth = " & udtDefault.CrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "WaistFit = " & udtDefault.WaistFit.ToString(CultureInfo.InvariantCulture) & ", " &
                    "KneeDepth = " & udtDefault.KneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "KneeWidth = " & udtDefault.KneeWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantFlare = " & udtDefault.PantsFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantLengthOption = " & udtDefault.PantLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantHemCir = " & udtDefault.PantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(CultureInfo.InvariantCulture) & ", " &
                    "HemFlare = " & udtDefault.HemFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CfExtension = " & udtDefault.CfExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CbExtension = " & udtDefault.CbExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PktOpen = " & udtDefault.PktOpen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PktDepth = " & udtDefault.PktDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PktBag = " & udtDefault.BagDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathShortLen = " & udtDefault.SheathShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SheathLengthOption = " & udtDefault.SheathLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsAnkle = " & udtDefault.PantAnkleLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsBermuda = " & udtDefault.PantBermudaLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsCapri = " & udtDefault.PantCapriLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsCapriHem = " & udtDefault.PantCapriHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsKnee = " & udtDefault.PantKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsKneeHem = " & udtDefault.PantKneeHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsShorts = " & udtDefault.PantShortsLen.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantsShortsHem = " & udtDefault.PantShortsHem.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraHeight = " & udtDefault.BraHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraCfWidth = " & udtDefault.BraCfWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraCfHeight = " & udtDefault.BraCfHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraCbHeight = " & udtDefault.BraCbHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraBand = " & udtDefault.BraBand.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraUnderarmHeight = " & udtDefault.BraUnderarmHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FStrapOffset = " & udtDefault.FStrapOffset.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BStrapOffset = " & udtDefault.BStrapOffset.ToString(CultureInfo.InvariantCulture) & ", " &
                    "Notes = @Notes " &
                    "WHERE FirstName = @FirstName AND " &
                    "LastName = @LastName AND " &
                    "GarmentType = " & udtDefault.GarmentType
            ' Notes and the name keys go through parameters, so quotes or commas in them need no
            ' escaping. Null notes are stored as empty text.
            cmdpat.CommandText = sCmd
            cmdpat.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmdpat.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdpat.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Every matching row is updated, so duplicate records for the same client and garment
            ' type all receive the same values.
            cmdpat.ExecuteNonQuery()

        Catch ex As Exception
            ' Errors are reported and swallowed, and the caller gets no sign that the update
            ' failed.
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(msg, ex)
        Finally
            conpat.Close()

        End Try
    End Sub
#End Region
End Module
