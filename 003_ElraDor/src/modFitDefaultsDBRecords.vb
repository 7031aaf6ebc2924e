' Reads, writes and deletes rows of the FitDefaults table in the SQL Server Compact database named
' by gsChartsData, moving values between those rows and the global records udtDefault and
' udtShell. A user row is keyed by FirstName and LastName, taken from gsFirstName and gsLastName,
' plus a GarmentType number. A separate temporary row uses the fixed key 'Defaults', 'Temp', 0.
' Loads copy only non-null columns over fields already in memory, so values set beforehand, such
' as factory settings, stay in place wherever a column is null. Saves insert a bare key row and
' then run the matching update to fill every column, and each routine reports failures through
' GeneralError instead of throwing.
Imports System.Data.SqlServerCe

''' <summary>
''' All members are Friend and the module holds no state of its own; each routine opens its own
''' connection and takes its key and values from globals.
''' </summary>
Module modFitDefaultsDBRecords

    ''' <summary>
    ''' Returns True when at least one row matches the current names and udtDefault.GarmentType.
    ''' That result tells whether an insert is needed, because UpdateFitDefaultsRecord changes
    ''' nothing when no row exists.
    ''' </summary>
    Friend Function CheckforFitDefaultsRecord() As Boolean
        'check for existing Fit Defaults record
        'Call from frm_Patterns.frm_LOAD when gbLoadStyle
        'and frmSloperSetup.BTN_REFRESH_DEFAULTS_Click event

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As SqlCeCommand
        Dim sSQL As String = ""
        ' The table is disposed in Finally on every path, including the early Exit Function below.
        Dim DT As New DataTable
        ' Starts as False, so an exception, which is only reported, also leaves the function
        ' returning False.
        CheckforFitDefaultsRecord = False

        Try
            'check for existing data in Fitdefaults table 
            sSQL = "SELECT * FROM FitDefaults " & "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType
            Dim da As New SqlCeDataAdapter(sSQL, CN)
            ' The names go in as parameters while GarmentType is appended as a number. If(..., "")
            ' turns a Nothing name into an empty string, so the parameter always carries a value
            ' and a user with no names matches rows stored with empty names.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            ' Fill opens the closed connection itself and closes it again afterwards, which is why
            ' CN is never opened or closed explicitly in the load and check routines.
            da.Fill(DT)
            If DT.Rows.Count = 0 Then
                CheckforFitDefaultsRecord = False
                Exit Function
                'True means record found
            Else
                CheckforFitDefaultsRecord = True
            End If
        Catch ex As Exception
            ' GetCurrentMethod supplies this routine's name, so the report shows where the error
            ' arose.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            'housekeeping here
            DT.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Performs the same test as CheckforFitDefaultsRecord, but against the fixed temporary key, so
    ''' it ignores the current user and garment type. An error also yields False here.
    ''' </summary>
    Friend Function CheckforTempFitDefaultsRecord() As Boolean
        'check for existing cloud Fit Defaults record
        'Call from CloudCode_Module.ImportCloudFitDefaultsTableFromSQL

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As SqlCeCommand
        Dim sSQL As String = ""
        Dim DT As New DataTable
        CheckforTempFitDefaultsRecord = False

        Try
            'check for existing data in Fitdefaults table 
            sSQL = "SELECT * FROM FitDefaults " & "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"
            ' No parameters are needed because the whole key is written as literals in the query
            ' text.
            Dim da As New SqlCeDataAdapter(sSQL, CN)
            da.Fill(DT)
            If DT.Rows.Count = 0 Then
                CheckforTempFitDefaultsRecord = False
                Exit Function
                'True means record found
            Else
                CheckforTempFitDefaultsRecord = True
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            'housekeeping here
            DT.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds udtDefault in layers. When gbLoadStyle is False, it first resets to factory settings
    ''' and then applies the temporary row. In every case the user's row for iGarmentType is then
    ''' laid on top, column by column. The row is chosen by the iGarmentType argument, whereas save,
    ''' update and delete use udtDefault.GarmentType, so the two must agree for a loaded record to
    ''' be written back to the same row.
    ''' </summary>
    Friend Sub LoadFitDefaultsRecord(iGarmentType As Integer)
        'Call from frmPatterns.LoadStyleFilesList
        'Call from frmPatterns.PopulateFormSizes
        'Call from frmPatternManager.frmPatternsCopy_FormClosed
        'Call from frmSloperSetup.Btn_Refresh_Default_Click 
        '7/24/2023 - Added call to LoadTempFitDefaultsRecord after LoadFitDefaultSettings
        If gbLoadStyle = False Then
            ' The factory reset has to come first, otherwise it would overwrite the temporary and
            ' user values applied after it.
            LoadFactoryFitDefaultSettings() 'repopulate sloper in global memory
            ' LoadTempFitDefaultsRecord also replaces LowWaist from udtMeas.WaistCir. With
            ' gbLoadStyle False it calls SetNewFitDefaultsGlobals itself, so that routine runs
            ' once here and again after the user row is applied.
            LoadTempFitDefaultsRecord()     'if temp record exists update varibles
        End If

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DT As New DataTable
        Dim DR As DataRow

        Try
            'check for existing data in Fitdefaults table 
            sSQL = "SELECT * FROM FitDefaults " & "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & iGarmentType
            Dim da As New SqlCeDataAdapter(sSQL, CN)
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            da.Fill(DT)
            'field by field check for stored settings
            'if find a value do not use the factory default value
            If DT.Rows.Count <> 0 Then
                ' Only the first returned row is used if the key matches several. Because each
                ' field is skipped on a null, a null column keeps whatever was set before: the
                ' temporary-row value when that layer ran, otherwise the field's earlier value.
                DR = DT.Rows(0)
                If Not IsDBNull(DR("ChestEase")) Then udtDefault.ChestEase = DR("ChestEase")
                If Not IsDBNull(DR("WaistEase")) Then udtDefault.WaistEase = DR("WaistEase")
                If Not IsDBNull(DR("HipEase")) Then udtDefault.HipEase = DR("HipEase")
                If Not IsDBNull(DR("CrotchEase")) Then udtDefault.CrotchEase = DR("CrotchEase")
                If Not IsDBNull(DR("ZeroEase")) Then udtDefault.ZeroEase = DR("ZeroEase")

                If Not IsDBNull(DR("SideArmPoint")) Then udtDefault.SideArmPoint = DR("SideArmPoint")
                If Not IsDBNull(DR("SideWaistPoint")) Then udtDefault.SideWaistPoint = DR("SideWaistPoint")
                If Not IsDBNull(DR("SideHipPoint")) Then udtDefault.SideHipPoint = DR("SideHipPoint")
                ' DataRow name lookup falls back to a case-insensitive match, so the checked name
                ' ArmHoleDepth and the read name ArmholeDepth reach the same column. The value
                ' lands in ArmDrop, not in a field named after the column.
                If Not IsDBNull(DR("ArmHoleDepth")) Then udtDefault.ArmDrop = DR("ArmholeDepth")
                If Not IsDBNull(DR("TummyAdj")) Then udtDefault.TummyAdj = DR("TummyAdj")
                ' FDarts and PantHemMove are read only from the user row; the temporary row
                ' neither loads nor saves them, so they keep their factory or user value through
                ' the temporary layer.
                If Not IsDBNull(DR("FDarts")) Then udtDefault.FDarts = DR("FDarts")
                If Not IsDBNull(DR("ShoulderHeight")) Then udtDefault.ShoulderHeight = DR("ShoulderHeight")
                If Not IsDBNull(DR("ShoulderPoint")) Then udtDefault.ShoulderPoint = DR("ShoulderPoint")
                If Not IsDBNull(DR("FNeckDepth")) Then udtDefault.FNeckDepth = DR("FNeckDepth")
                If Not IsDBNull(DR("BNeckDepth")) Then udtDefault.BNeckDepth = DR("BNeckDepth")
                If Not IsDBNull(DR("NeckPoint")) Then udtDefault.NeckPoint = DR("NeckPoint")
                If Not IsDBNull(DR("NeckWidth")) Then udtDefault.NeckWidth = DR("NeckWidth")
                If Not IsDBNull(DR("DartOverride")) Then udtDefault.DartOverride = DR("DartOverride")
                If Not IsDBNull(DR("ShldBust")) Then udtDefault.ShldBust = DR("ShldBust")
                If Not IsDBNull(DR("BustApex")) Then udtDefault.BustApex = DR("BustApex")
                If Not IsDBNull(DR("FChestLevel")) Then udtDefault.FChestLevel = DR("FChestLevel")
                If Not IsDBNull(DR("FChestWidth")) Then udtDefault.FChestWidth = DR("FChestWidth")
                If Not IsDBNull(DR("BChestLevel")) Then udtDefault.BChestLevel = DR("BChestLevel")
                If Not IsDBNull(DR("BChestWidth")) Then udtDefault.BChestWidth = DR("BChestWidth")
                If Not IsDBNull(DR("SSMove")) Then udtDefault.SSMove = DR("SsMove")
                If Not IsDBNull(DR("PantHemMove")) Then udtDefault.PantHemMove = DR("PantHemMove")
                If Not IsDBNull(DR("CfDrop")) Then udtDefault.CfDrop = DR("CfDrop")
                If Not IsDBNull(DR("CbDrop")) Then udtDefault.CbDrop = DR("CbDrop")
                If Not IsDBNull(DR("SsDrop")) Then udtDefault.SsDrop = DR("SsDrop")
                If Not IsDBNull(DR("FCrotchExt")) Then udtDefault.FCrotchExt = DR("FCrotchExt")
                If Not IsDBNull(DR("BCrotchExt")) Then udtDefault.BCrotchExt = DR("BCrotchExt")
                If Not IsDBNull(DR("WildCut")) Then udtDefault.WildCut = DR("WildCut")
                If Not IsDBNull(DR("LowWaist")) Then udtDefault.LowWaist = DR("LowWaist")
                If Not IsDBNull(DR("HipShape")) Then udtDefault.HipShape = DR("HipShape")
                If Not IsDBNull(DR("HipDepth")) Then udtDefault.HipDepth = DR("HipDepth")
                If Not IsDBNull(DR("FCrotchHeight")) Then udtDefault.FCrotchHeight = DR("FCrotchHeight")
                If Not IsDBNull(DR("BCrotchHeight")) Then udtDefault.BCrotchHeight = DR("BCrotchHeight")
                If Not IsDBNull(DR("FCrotchWidth")) Then udtDefault.FCrotchWidth = DR("FCrotchWidth")
                If Not IsDBNull(DR("BCrotchWidth")) Then udtDefault.BCrotchWidth = DR("BCrotchWidth")

                ' Length, sleeve, knee and pant columns go into udtDefault's Shell-prefixed fields
                ' and Notes goes into FitNotes. UpdateFitDefaultsRecord writes them back under the
                ' same column names, so renaming either side breaks the round trip.
                If Not IsDBNull(DR("FinLength")) Then udtDefault.ShellFinLength = DR("FinLength")
                If Not IsDBNull(DR("SleeveLength")) Then udtDefault.ShellSleeveLength = DR("SleeveLength")
                If Not IsDBNull(DR("SleeveHemCir")) Then udtDefault.ShellSleeveHemCir = DR("SleeveHemCir")

                If Not IsDBNull(DR("KneeDepth")) Then udtDefault.ShellKneeDepth = DR("KneeDepth")
                If Not IsDBNull(DR("KneeWidth")) Then udtDefault.ShellKneeWidth = DR("KneeWidth")
                If Not IsDBNull(DR("PantLength")) Then udtDefault.ShellPantLength = DR("PantLength")
                If Not IsDBNull(DR("PantHemCir")) Then udtDefault.ShellPantHemCir = DR("PantHemCir")
                If Not IsDBNull(DR("Notes")) Then udtDefault.FitNotes = DR("Notes")

            End If

            'if not loading style set the global variables here
            If gbLoadStyle = False Then
                ' Runs after the user row is applied, so the globals are rebuilt from the final
                ' merged values. With gbLoadStyle True, the merged udtDefault is left without this
                ' step.
                SetNewFitDefaultsGlobals()  'update defaults creating negs/pos from udtDefault settings
            End If
            'You may call SetNewFitDefaultsGlobals before record is ready or upd after like setting neckpoint
            If udtDefault.NeckPoint = 0 Then
                udtDefault.FNeckPoint = 0
                udtDefault.BNeckPoint = 0
            ElseIf udtDefault.NeckPoint > 0 Then
                udtDefault.FNeckPoint = -udtDefault.NeckPoint
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            ElseIf udtDefault.NeckPoint < 0 Then
                udtDefault.FNeckPoint = Math.Abs(udtDefault.NeckPoint)
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            End If
            ' The shoulder point is split the same way. ShoulderPoint 0.5 gives FShoulderPoint
            ' -0.5 and BShoulderPoint 0.5, and zero clears both sides.
            If udtDefault.ShoulderPoint = 0 Then
                udtDefault.FShoulderPoint = 0
                udtDefault.BShoulderPoint = 0
            ElseIf udtDefault.ShoulderPoint > 0 Then
                udtDefault.FShoulderPoint = -udtDefault.ShoulderPoint
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            ElseIf udtDefault.ShoulderPoint < 0 Then
                udtDefault.FShoulderPoint = Math.Abs(udtDefault.ShoulderPoint)
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            End If

        Catch ex As Exception
            ' Fields copied before the failing step keep their new values, so after a reported
            ' error udtDefault may hold a mix of stored and earlier values.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            'housekeeping here
            DT.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Fills udtShell from the user's row, with GarmentType fixed at 1 whatever
    ''' udtDefault.GarmentType holds. When no row exists, it calls LoadShellDefaultSettings instead.
    ''' It copies from udtDefault.FDarts and udtMeas, so those globals need their values before this
    ''' runs.
    ''' </summary>
    Friend Sub LoadShellDefaultsRecord()
        'Call from frmPatterns.LoadStyleFilesList
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DT As New DataTable
        Dim DR As DataRow

        Try
            'check for existing data in Fitdefaults table 
            sSQL = "SELECT * FROM FitDefaults " &
                "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = 1"
            Dim da As New SqlCeDataAdapter(sSQL, CN)
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            da.Fill(DT)
            'field by field check for stored settings
            'if find a value do not use the factory default value
            If DT.Rows.Count <> 0 Then
                ' Unlike the udtDefault load, this one reads SquareCut, and several columns land
                ' in differently named udtShell fields. For example, ArmholeDepth goes to
                ' ArmDropSetting, SleeveHemCir to SleeveHem and PantLength to PantsFinLength.
                ' Notes is not read.
                DR = DT.Rows(0)
                If Not IsDBNull(DR("ChestEase")) Then udtShell.ChestEase = DR("ChestEase")
                If Not IsDBNull(DR("WaistEase")) Then udtShell.WaistEase = DR("WaistEase")
                If Not IsDBNull(DR("HipEase")) Then udtShell.HipEase = DR("HipEase")
                If Not IsDBNull(DR("CrotchEase")) Then udtShell.CrotchEase = DR("CrotchEase")
                If Not IsDBNull(DR("ZeroEase")) Then udtShell.ZeroEase = DR("ZeroEase")

                If Not IsDBNull(DR("SideArmPoint")) Then udtShell.SideArmPoint = DR("SideArmPoint")
                If Not IsDBNull(DR("SideWaistPoint")) Then udtShell.SideWaistPoint = DR("SideWaistPoint")
                If Not IsDBNull(DR("SideHipPoint")) Then udtShell.SideHipPoint = DR("SideHipPoint")
                If Not IsDBNull(DR("ShoulderHeight")) Then udtShell.ShoulderHeight = DR("ShoulderHeight")
                If Not IsDBNull(DR("ShoulderPoint")) Then udtShell.ShoulderPoint = DR("ShoulderPoint")
                If Not IsDBNull(DR("ArmHoleDepth")) Then udtShell.ArmDropSetting = DR("ArmholeDepth")
                If Not IsDBNull(DR("TummyAdj")) Then udtShell.TummyAdj = DR("TummyAdj")
                If Not IsDBNull(DR("SleeveLength")) Then udtShell.SleeveLength = DR("SleeveLength")
                If Not IsDBNull(DR("SleeveHemCir")) Then udtShell.SleeveHem = DR("SleeveHemCir")

                If Not IsDBNull(DR("FNeckDepth")) Then udtShell.FNeckDepth = DR("FNeckDepth")
                If Not IsDBNull(DR("BNeckDepth")) Then udtShell.BNeckDepth = DR("BNeckDepth")
                If Not IsDBNull(DR("NeckPoint")) Then udtShell.NeckPoint = DR("NeckPoint")
                If Not IsDBNull(DR("NeckWidth")) Then udtShell.NeckWidth = DR("NeckWidth")
                If Not IsDBNull(DR("DartOverride")) Then udtShell.DartOverride = DR("DartOverride")
                If Not IsDBNull(DR("ShldBust")) Then udtShell.ShldBust = DR("ShldBust")
                If Not IsDBNull(DR("BustApex")) Then udtShell.BustApex = DR("BustApex")
                If Not IsDBNull(DR("FChestLevel")) Then udtShell.FChestLevel = DR("FChestLevel")
                If Not IsDBNull(DR("FChestWidth")) Then udtShell.FChestWidth = DR("FChestWidth")
                If Not IsDBNull(DR("BChestLevel")) Then udtShell.BChestLevel = DR("BChestLevel")
                If Not IsDBNull(DR("BChestWidth")) Then udtShell.BChestWidth = DR("BChestWidth")
                If Not IsDBNull(DR("SSMove")) Then udtShell.SsMove = DR("SsMove")
                If Not IsDBNull(DR("PantHemMove")) Then udtShell.PantHemMove = DR("PantHemMove")
                If Not IsDBNull(DR("CfDrop")) Then udtShell.CfDrop = DR("CfDrop")
                If Not IsDBNull(DR("CbDrop")) Then udtShell.CbDrop = DR("CbDrop")
                If Not IsDBNull(DR("SsDrop")) Then udtShell.SsDrop = DR("SsDrop")
                If Not IsDBNull(DR("FCrotchExt")) Then udtShell.FCrotchExt = DR("FCrotchExt")
                If Not IsDBNull(DR("BCrotchExt")) Then udtShell.BCrotchExt = DR("BCrotchExt")
                If Not IsDBNull(DR("WildCut")) Then udtShell.WildCut = DR("WildCut")
                ' SquareCut is read only here; neither update routine in this module writes that
                ' column.
                If Not IsDBNull(DR("SquareCut")) Then udtShell.SquareCut = DR("SquareCut")
                If Not IsDBNull(DR("LowWaist")) Then udtShell.LowWaist = DR("LowWaist")
                'Not storing HipShape
                If Not IsDBNull(DR("HipDepth")) Then udtShell.HipDepth = DR("HipDepth")
                ' Knee and pant columns fill udtShell's own knee and pant fields directly, whereas
                ' LoadFitDefaultsRecord puts the same columns into udtDefault's Shell-prefixed
                ' fields.
                If Not IsDBNull(DR("KneeDepth")) Then udtShell.KneeDepth = DR("KneeDepth")
                If Not IsDBNull(DR("KneeWidth")) Then udtShell.KneeWidth = DR("KneeWidth")
                If Not IsDBNull(DR("PantLength")) Then udtShell.PantsFinLength = DR("PantLength")
                If Not IsDBNull(DR("PantHemCir")) Then udtShell.PantsHemCir = DR("PantHemCir")
                If Not IsDBNull(DR("FinLength")) Then udtShell.FinLength = DR("FinLength")
                If Not IsDBNull(DR("FCrotchHeight")) Then udtShell.FCrotchHeight = DR("FCrotchHeight")
                If Not IsDBNull(DR("BCrotchHeight")) Then udtShell.BCrotchHeight = DR("BCrotchHeight")
                If Not IsDBNull(DR("FCrotchWidth")) Then udtShell.FCrotchWidth = DR("FCrotchWidth")
                If Not IsDBNull(DR("BCrotchWidth")) Then udtShell.BCrotchWidth = DR("BCrotchWidth")

                ' Here the neck and shoulder split runs only when a row was found; on the fallback
                ' path this routine does not touch FNeckPoint, BNeckPoint or the shoulder pair.
                ' The rule matches the udtDefault split: NeckPoint -0.125 gives FNeckPoint 0.125
                ' and BNeckPoint -0.125.
                If udtShell.NeckPoint = 0 Then
                    udtShell.FNeckPoint = 0
                    udtShell.BNeckPoint = 0
                ElseIf udtShell.NeckPoint > 0 Then
                    udtShell.FNeckPoint = -udtShell.NeckPoint
                    udtShell.BNeckPoint = udtShell.NeckPoint
                ElseIf udtShell.NeckPoint < 0 Then
                    udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
                    udtShell.BNeckPoint = udtShell.NeckPoint
                End If
                If udtShell.ShoulderPoint = 0 Then
                    udtShell.FShoulderPoint = 0
                    udtShell.BShoulderPoint = 0
                ElseIf udtShell.ShoulderPoint > 0 Then
                    udtShell.FShoulderPoint = -udtShell.ShoulderPoint
                    udtShell.BShoulderPoint = udtShell.ShoulderPoint
                ElseIf udtShell.ShoulderPoint < 0 Then
                    udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
                    udtShell.BShoulderPoint = udtShell.ShoulderPoint
                End If
                '7/20/2021  Set FDarts from Bodice Dart Type setting on Initialization Form Page 2
                udtShell.FDarts = udtDefault.FDarts
                'Set Bra Cup and Under Bust from FBP/Population Measurement Form
                udtShell.BraCupSize = udtMeas.BraCupSize
                ' FDarts, BraCupSize and UnderBust come from udtDefault, udtMeas and
                ' GetShellUnderbustMeasurement rather than from the row, and they are assigned
                ' only when a row was found.
                udtShell.UnderBust = GetShellUnderbustMeasurement()
                ' Both branches leave with Exit Sub, which still runs Finally and disposes the
                ' table.
                Exit Sub
            Else
                'shell defaults not found create them
                LoadShellDefaultSettings()
                Exit Sub
            End If
            'end of LOAD from SQL
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            'housekeeping here
            DT.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Creates the user's row for udtDefault.GarmentType with only the three key columns, then
    ''' calls UpdateFitDefaultsRecord to write every value, because that update changes nothing
    ''' unless a matching row already exists. The insert does not look for an existing row. If one
    ''' is already there, the outcome depends on the table's constraints, and the following update
    ''' then writes every row that matches the key.
    ''' </summary>
    Friend Sub SaveFitDefaultsRecord()
        'Call from modMain.SaveNewFitDefaultsGlobals
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            CM.Connection = CN
            ' The connection is opened explicitly here because ExecuteNonQuery, unlike Fill, needs
            ' an open connection.
            CN.Open()
            sSQL = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " & " VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"
            CM.CommandText = sSQL
            CM.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            CM.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Close in Finally runs on success and failure alike. Close on a connection that never
            ' opened does nothing, so this also covers a failed Open.
            CN.Close()
        End Try
        ' The update runs after this connection is closed and even when the insert failed, since
        ' it opens its own connection. In that case it finds no row and changes nothing.
        UpdateFitDefaultsRecord()
    End Sub

    ''' <summary>
    ''' Writes every udtDefault value into the rows matching the current names and
    ''' udtDefault.GarmentType. With no match, ExecuteNonQuery affects zero rows and raises no
    ''' error, so nothing is saved. Numbers are embedded as text formatted with the invariant
    ''' culture, so 1.5 becomes 1.5 rather than 1,5 under a comma-decimal locale, which the SQL
    ''' would read as two values, breaking the SET list.
    ''' </summary>
    Friend Sub UpdateFitDefaultsRecord()
        'Call from frmSloperSetup.BTN_UNDO_REVISIONS_Click
        'Call from frmSloperSetup.Btn_Refresh_Default_Click 
        'Call from modMain.SaveNewFitDefaultsGlobals
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            CM.Connection = CN
            CN.Open()
            ' This column list mirrors the reads in LoadFitDefaultsRecord, so a field added to one
            ' must be added to the other for the value to survive a save and reload.
            sSQL = "UPDATE FitDefaults SET " &
            "ChestEase = " & udtDefault.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "WaistEase = " & udtDefault.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "HipEase = " & udtDefault.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CrotchEase = " & udtDefault.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ZeroEase = '" & udtDefault.ZeroEase & "', " &
            "FDarts = " & udtDefault.FDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SideArmPoint = " & udtDefault.SideArmPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SideHipPoint = " & udtDefault.SideHipPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "TummyAdj = " & udtDefault.TummyAdj.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FNeckDepth = " & udtDefault.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BNeckDepth = " & udtDefault.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "NeckPoint = " & udtDefault.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "NeckWidth = " & udtDefault.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "DartOverride = " & udtDefault.DartOverride.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShldBust = " & udtDefault.ShldBust.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BustApex = " & udtDefault.BustApex.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SSMove = " & udtDefault.SSMove.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "PantHemMove = " & udtDefault.PantHemMove.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CfDrop = " & udtDefault.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CbDrop = " & udtDefault.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SsDrop = " & udtDefault.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchExt = " & udtDefault.FCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchExt = " & udtDefault.BCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "WildCut = '" & udtDefault.WildCut & "', " &
            "HipShape = " & udtDefault.HipShape.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "LowWaist = " & udtDefault.LowWaist.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "HipDepth = " & udtDefault.HipDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FChestLevel = " & udtDefault.FChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FChestWidth = " & udtDefault.FChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BChestLevel = " & udtDefault.BChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BChestWidth = " & udtDefault.BChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FinLength = " & udtDefault.ShellFinLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "PantLength = " & udtDefault.ShellPantLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "Notes = @Notes " &
            "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType
            CM.CommandText = sSQL
            ' Notes is the only free-text value and goes in as a parameter, so quotes in it need
            ' no escaping. A Nothing note is stored as an empty string, which the load then copies
            ' back into FitNotes.
            CM.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            CM.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            CM.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            ' The affected-row count is not used, so a caller cannot tell a zero-row update from
            ' one that changed a row.
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            CN.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overlays udtDefault with the non-null columns of the fixed temporary row, leaving FDarts and
    ''' PantHemMove untouched. With no temporary row the fields stay as they were, but LowWaist is
    ''' still replaced and the globals are still rebuilt when no style is loading.
    ''' </summary>
    Friend Sub LoadTempFitDefaultsRecord()
        'Call from frmSloperMeas.frmSloperMeas_ShownEx 
        '7/24/2023 - This is not updating the neck or shoulder point and drops correctly but does deal with origin on fitdefaults DB record
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DT As New DataTable
        Dim DR As DataRow
        Dim iGarmentType As Integer = 0

        Try
            'check for existing data in Fitdefaults table 
            sSQL = "SELECT * FROM FitDefaults " & "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"
            Dim da As New SqlCeDataAdapter(sSQL, CN)
            da.Fill(DT)
            'field by field check for stored settings
            'if find a value do not use the factory default value
            If DT.Rows.Count <> 0 Then
                ' Only the first temporary row is read if several exist;
                ' DeleteTempFitDefaultsRecord removes all of them at once.
                DR = DT.Rows(0)
                If Not IsDBNull(DR("ChestEase")) Then udtDefault.ChestEase = DR("ChestEase")
                If Not IsDBNull(DR("WaistEase")) Then udtDefault.WaistEase = DR("WaistEase")
                If Not IsDBNull(DR("HipEase")) Then udtDefault.HipEase = DR("HipEase")
                If Not IsDBNull(DR("CrotchEase")) Then udtDefault.CrotchEase = DR("CrotchEase")
                If Not IsDBNull(DR("ZeroEase")) Then udtDefault.ZeroEase = DR("ZeroEase")

                If Not IsDBNull(DR("SideArmPoint")) Then udtDefault.SideArmPoint = DR("SideArmPoint")
                If Not IsDBNull(DR("SideWaistPoint")) Then udtDefault.SideWaistPoint = DR("SideWaistPoint")
                If Not IsDBNull(DR("SideHipPoint")) Then udtDefault.SideHipPoint = DR("SideHipPoint")
                If Not IsDBNull(DR("ArmHoleDepth")) Then udtDefault.ArmDrop = DR("ArmholeDepth")
                If Not IsDBNull(DR("TummyAdj")) Then udtDefault.TummyAdj = DR("TummyAdj")
                If Not IsDBNull(DR("ShoulderHeight")) Then udtDefault.ShoulderHeight = DR("ShoulderHeight")
                If Not IsDBNull(DR("ShoulderPoint")) Then udtDefault.ShoulderPoint = DR("ShoulderPoint")
                If Not IsDBNull(DR("FNeckDepth")) Then udtDefault.FNeckDepth = DR("FNeckDepth")
                If Not IsDBNull(DR("BNeckDepth")) Then udtDefault.BNeckDepth = DR("BNeckDepth")
                If Not IsDBNull(DR("NeckPoint")) Then udtDefault.NeckPoint = DR("NeckPoint")
                If Not IsDBNull(DR("NeckWidth")) Then udtDefault.NeckWidth = DR("NeckWidth")
                If Not IsDBNull(DR("DartOverride")) Then udtDefault.DartOverride = DR("DartOverride")
                If Not IsDBNull(DR("ShldBust")) Then udtDefault.ShldBust = DR("ShldBust")
                If Not IsDBNull(DR("BustApex")) Then udtDefault.BustApex = DR("BustApex")
                If Not IsDBNull(DR("FChestLevel")) Then udtDefault.FChestLevel = DR("FChestLevel")
                If Not IsDBNull(DR("FChestWidth")) Then udtDefault.FChestWidth = DR("FChestWidth")
                If Not IsDBNull(DR("BChestLevel")) Then udtDefault.BChestLevel = DR("BChestLevel")
                If Not IsDBNull(DR("BChestWidth")) Then udtDefault.BChestWidth = DR("BChestWidth")
                If Not IsDBNull(DR("SSMove")) Then udtDefault.SSMove = DR("SsMove")
                If Not IsDBNull(DR("CfDrop")) Then udtDefault.CfDrop = DR("CfDrop")
                If Not IsDBNull(DR("CbDrop")) Then udtDefault.CbDrop = DR("CbDrop")
                If Not IsDBNull(DR("SsDrop")) Then udtDefault.SsDrop = DR("SsDrop")
                If Not IsDBNull(DR("FCrotchExt")) Then udtDefault.FCrotchExt = DR("FCrotchExt")
                If Not IsDBNull(DR("BCrotchExt")) Then udtDefault.BCrotchExt = DR("BCrotchExt")
                If Not IsDBNull(DR("WildCut")) Then udtDefault.WildCut = DR("WildCut")
                If Not IsDBNull(DR("LowWaist")) Then udtDefault.LowWaist = DR("LowWaist")
                If Not IsDBNull(DR("HipShape")) Then udtDefault.HipShape = DR("HipShape")
                If Not IsDBNull(DR("HipDepth")) Then udtDefault.HipDepth = DR("HipDepth")
                If Not IsDBNull(DR("FCrotchHeight")) Then udtDefault.FCrotchHeight = DR("FCrotchHeight")
                If Not IsDBNull(DR("BCrotchHeight")) Then udtDefault.BCrotchHeight = DR("BCrotchHeight")
                If Not IsDBNull(DR("FCrotchWidth")) Then udtDefault.FCrotchWidth = DR("FCrotchWidth")
                If Not IsDBNull(DR("BCrotchWidth")) Then udtDefault.BCrotchWidth = DR("BCrotchWidth")

                If Not IsDBNull(DR("FinLength")) Then udtDefault.ShellFinLength = DR("FinLength")
                If Not IsDBNull(DR("SleeveLength")) Then udtDefault.ShellSleeveLength = DR("SleeveLength")
                If Not IsDBNull(DR("SleeveHemCir")) Then udtDefault.ShellSleeveHemCir = DR("SleeveHemCir")

                If Not IsDBNull(DR("KneeDepth")) Then udtDefault.ShellKneeDepth = DR("KneeDepth")
                If Not IsDBNull(DR("KneeWidth")) Then udtDefault.ShellKneeWidth = DR("KneeWidth")
                If Not IsDBNull(DR("PantLength")) Then udtDefault.ShellPantLength = DR("PantLength")
                If Not IsDBNull(DR("PantHemCir")) Then udtDefault.ShellPantHemCir = DR("PantHemCir")
                If Not IsDBNull(DR("Notes")) Then udtDefault.FitNotes = DR("Notes")
            End If

            '7/2/2023 - Set the low waist here based on the measurement input file.
            'Used to use average of known sluper value or measurement file but changed to just use the measurement file point
            'this will be zero if doing pants from a toro built dress that does not have waist point or its garment based
            udtDefault.LowWaist = udtMeas.WaistCir 'low waist

            ' By this point LowWaist has been overwritten from udtMeas.WaistCir whatever the row
            ' held, so a stored LowWaist in the temporary row never survives this routine. The
            ' globals are then rebuilt from the merged udtDefault unless a style is loading.
            If gbLoadStyle = False Then
                SetNewFitDefaultsGlobals()  'set defaults if not loading style
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            'housekeeping here
            DT.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the fixed temporary key row and then fills it through UpdateTempFitDefaults, in the
    ''' same two steps as SaveFitDefaultsRecord. No existence check is made here;
    ''' CheckforTempFitDefaultsRecord is the matching test.
    ''' </summary>
    Friend Sub SaveTempFitDefaults()
        'Call from modMain.SetNewFitDefaultsGlobals

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            CM.Connection = CN
            CN.Open()
            sSQL = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " & " VALUES ('Defaults', 'Temp', 0)"
            CM.CommandText = sSQL
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            CN.Close()
        End Try
        ' Runs on its own connection after this one closes, and also runs when the insert failed,
        ' in which case it finds no row.
        UpdateTempFitDefaults()
    End Sub

    ''' <summary>
    ''' Writes udtDefault into every row with the temporary key, using the same invariant-culture
    ''' formatting as UpdateFitDefaultsRecord but without FDarts and PantHemMove. Like that update,
    ''' it changes nothing and raises no error when the temporary row does not exist.
    ''' </summary>
    Friend Sub UpdateTempFitDefaults()
        'Call from modMain.FormFitDefaults_FormClosed
        'Call from modMain.SetNewFitDefaultsGlobals
        ' 7/21/2022 - Added Reset of Arm Hole setting here.
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing


        Try
            CM.Connection = CN
            CN.Open()
            ' This list stays in step with the reads in LoadTempFitDefaultsRecord. LowWaist is
            ' written here, but the next temporary load replaces it from udtMeas.
            sSQL = "UPDATE FitDefaults SET " &
            "ChestEase = " & udtDefault.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "WaistEase = " & udtDefault.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "HipEase = " & udtDefault.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CrotchEase = " & udtDefault.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ZeroEase = '" & udtDefault.ZeroEase & "', " &
            "SideArmPoint = " & udtDefault.SideArmPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SideHipPoint = " & udtDefault.SideHipPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "TummyAdj = " & udtDefault.TummyAdj.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FNeckDepth = " & udtDefault.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BNeckDepth = " & udtDefault.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "NeckPoint = " & udtDefault.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "NeckWidth = " & udtDefault.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "DartOverride = " & udtDefault.DartOverride.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "ShldBust = " & udtDefault.ShldBust.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BustApex = " & udtDefault.BustApex.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SSMove = " & udtDefault.SSMove.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CfDrop = " & udtDefault.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "CbDrop = " & udtDefault.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SsDrop = " & udtDefault.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchExt = " & udtDefault.FCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchExt = " & udtDefault.BCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "WildCut = '" & udtDefault.WildCut & "', " &
            "HipShape = " & udtDefault.HipShape.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "LowWaist = " & udtDefault.LowWaist.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "HipDepth = " & udtDefault.HipDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FChestLevel = " & udtDefault.FChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FChestWidth = " & udtDefault.FChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BChestLevel = " & udtDefault.BChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BChestWidth = " & udtDefault.BChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "FinLength = " & udtDefault.ShellFinLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "PantLength = " & udtDefault.ShellPantLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
            "Notes = @Notes " &
            "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"

            CM.CommandText = sSQL
            ' Notes is the one parameter here; the key is literal, so no name parameters are
            ' added.
            CM.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            CM.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            CN.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Removes every row matching the current names and udtDefault.GarmentType, so rows for the
    ''' same names with other garment types remain. Zero matches is not an error, and udtDefault
    ''' itself is not reset.
    ''' </summary>
    Friend Sub DeleteFitDefaultsRecord()
        'Call from frmPatternManager.DeleteCurrentRecord
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing
        Try
            CM.Connection = CN
            CN.Open()
            sSQL = "DELETE FROM FitDefaults " & "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType
            CM.CommandText = sSQL
            CM.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            CM.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            CN.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removes all rows with the temporary key whatever the current user is. Afterwards
    ''' CheckforTempFitDefaultsRecord returns False, and LoadTempFitDefaultsRecord changes only
    ''' LowWaist and the globals.
    ''' </summary>
    Friend Sub DeleteTempFitDefaultsRecord()
        'Delete Temp/Cloud Fit Defaults Record
        'Call from modMain.ResetFitDefaultsGlobals
        Dim CN As New SqlCeConnection(gsChartsData)
        Dim CM As New SqlCeCommand
        Dim sSQL As String = Nothing
        Try
            CM.Connection = CN
            CN.Open()
            sSQL = "DELETE FROM FitDefaults WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"
            CM.CommandText = sSQL
            CM.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            CN.Close()
        End Try

    End Sub


End Module
