Imports System.Globalization

''' <summary>
''' Saves one client's default fit settings for a garment type into the FitDefaults table. It
''' follows the same check, insert, then update steps as the design defaults and reads the same
''' shared udtDefault.
''' </summary>
Module modSavePMV5FitDefaults
    ''' <summary>
    ''' Returns True when one or more FitDefaults rows match the client's names and garment type. A
    ''' query error is reported and yields the preset False.
    ''' </summary>
    Friend Function CheckforPMVFitDefaultsRecord() As Boolean
        ' *******************************************************************************************
        ' Function checks to see if the record exist for the customer
        ' *******************************************************************************************
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim sCmd As String = ""
        Dim ds As New DataTable
        CheckforPMVFitDefaultsRecord = False
        Try
            sCmd = "SELECT * FROM FitDefaults " &
                    "WHERE FirstName = @FirstName AND " &
                    "LastName = @LastName AND " &
                    "GarmentType = " & udtDefault.GarmentType

            Dim da As New SqlServerCe.SqlCeDataAdapter(sCmd, conpat)
            ' Null names become empty strings, matching the insert and update below, so all three
            ' statements find the same row.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Fill opens and closes the connection itself.
            da.Fill(ds)

            If ds.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(msg, ex)
        Finally
            ds.Dispose()

        End Try
    End Function
    ''' <summary>
    ''' Inserts only the key columns, then calls the update to write the settings.
    ''' </summary>
    Friend Sub SavePMVFitDefaultsRecord()
        ' *******************************************************************************************
        ' Subroutine saves the PMV Fit Default
        ' *******************************************************************************************
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmdpat As New SqlServerCe.SqlCeCommand
        Dim sCmd As String = Nothing
        Try
            cmdpat.Connection = conpat
            conpat.Open()

            ' Write information for new record
            sCmd = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " &
                    "VALUES (@FirstName, @LastName, " &
                                udtDefault.GarmentType & ")"

            cmdpat.CommandText = sCmd
            cmdpat.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdpat.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Other columns hold whatever the table gives unlisted columns until the update runs.
            cmdpat.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(msg, ex)
        Finally
            conpat.Close()

        End Try
        ' This call is outside the Try, so it runs even if the insert failed. The update then
        ' matches an existing row or none.
        UpdatePMVFitDefaultsRecord()
    End Sub
    ''' <summary>
    ''' Writes all fit settings and the fit notes to every FitDefaults row matching the client and
    ''' garment type. With no match, nothing changes and no error is raised.
    ''' </summary>
    Friend Sub UpdatePMVFitDefaultsRecord()
        Dim conpat As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmdpat As New SqlServerCe.SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmdpat.Connection = conpat
            conpat.Open()

            ' Values are formatted with the invariant culture so a decimal always uses a point,
            ' for example 0.25 rather than "0,25", which would split into two items of the SET
            ' list. The KneeDepth, KneeWidth, PantHemCir, PantLength, SleeveLength, SleeveHemCir
            ' and FinLength columns take the Shell fields, not the design values written to
            ' Defaults. ArmHoleDepth takes ArmDrop.
            sCmd = "UPDATE FitDefaults SET " &
                    "ChestEase = " & udtDefault.ChestEase.ToString(CultureInfo.InvariantCulture) & ", " &
                    "WaistEase = " & udtDefault.WaistEase.ToString(CultureInfo.InvariantCulture) & ", " &
                    "HipEase = " & udtDefault.HipEase.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CrotchEase = " & udtDefault.CrotchEase.ToString(CultureInfo.InvariantCulture) & ", " &
                    "ZeroEase = @ZeroEase, " &
                    "SideArmPoint = " & udtDefault.SideArmPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SideHipPoint = " & udtDefault.SideHipPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BraCupShape = " & udtDefault.BraCupShape & ", " &
                    "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                    "TummyAdj = " & udtDefault.TummyAdj.ToString(CultureInfo.InvariantCulture) & ", " &
                    "ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                    "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "ShoulderLength = " & udtDefault.ShoulderLength.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FNeckDepth = " & udtDefault.FNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BNeckDepth = " & udtDefault.BNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "NeckPoint = " & udtDefault.NeckPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                    "NeckWidth = " & udtDefault.NeckWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "DartOverride = " & udtDefault.DartOverride.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SSMove = " & udtDefault.SSMove.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CfDrop = " & udtDefault.CfDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                    "CbDrop = " & udtDefault.CbDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SsDrop = " & udtDefault.SsDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FCrotchExt = " & udtDefault.FCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BCrotchExt = " & udtDefault.BCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FCrotchBreak = " & udtDefault.FCrotchBreak.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BCrotchBreak = " & udtDefault.BCrotchBreak.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BCrotchCurve = " & udtDefault.BCrotchCurve.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FCrotchCurve = " & udtDefault.FCrotchCurve.ToString(CultureInfo.InvariantCulture) & ", " &
                    "WildCut = @WildCut, " &
                    "HipShape = " & udtDefault.HipShape.ToString(CultureInfo.InvariantCulture) & ", " &
                    "LowWaist = " & udtDefault.LowWaist.ToString(CultureInfo.InvariantCulture) & ", " &
                    "HipDepth = " & udtDefault.HipDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FChestLevel = " & udtDefault.FChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FChestWidth = " & udtDefault.FChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BChestLevel = " & udtDefault.BChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BChestWidth = " & udtDefault.BChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "FinLength = " & udtDefault.ShellFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
                    "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantLength = " & udtDefault.ShellPantLength.ToString(CultureInfo.InvariantCulture) & ", " &
                    "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(CultureInfo.InvariantCulture) & ", " &
                    "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                    "Notes = @Notes " &
                    "WHERE FirstName = @FirstName AND " &
                    "LastName = @LastName AND " &
                    "GarmentType = " & udtDefault.GarmentType
            cmdpat.CommandText = sCmd
            ' ZeroEase and WildCut are sent as parameters holding their CStr form, unlike the
            ' other settings, which are literals in the text.
            cmdpat.Parameters.AddWithValue("@ZeroEase", CStr(udtDefault.ZeroEase))
            cmdpat.Parameters.AddWithValue("@WildCut", CStr(udtDefault.WildCut))
            ' The notes here come from FitNotes, not the design Notes field. Null becomes empty
            ' text.
            cmdpat.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            cmdpat.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdpat.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            cmdpat.ExecuteNonQuery()

        Catch ex As Exception
            Dim msg As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors are reported and swallowed, and the caller gets no sign that no settings were
            ' written.
            GeneralError(msg, ex)
        Finally
            conpat.Close()

        End Try
    End Sub
End Module
