' Saves a new style to the local SQL Server Compact styles database and checks whether a style
' with the same name and garment type is already stored. Every statement is keyed by
' udtStyle.StyleName together with giGarmentType. Values come from the module-level structures
' udtStyle, udtSetting, udtAccess and udtStyleText rather than from parameters, so these must be
' filled before any routine here is called. SaveWildStylesRecord drives the save. For
' StyleOptions, StyleSettings, StyleSettings2 and StyleText in turn, it inserts a row holding the
' key columns and then runs an UPDATE on that key to fill in the rest. Each step opens its own
' connection from gsStylesData, builds its SQL by string concatenation, and passes any exception
' to GeneralError, so later steps still run after one fails.
#Region "Imports"
Imports System.Data.SqlServerCe
#End Region

''' <summary>
''' A Module has no instances, so the only shared state these routines use is the global style,
''' setting, accessory and text structures plus the connection string and garment type.
''' </summary>
Module modWildStylesDBRecords

    ''' <summary>
    ''' Applied to the name and free-text values built into the statements below. For example, Men's
    ''' Vest becomes Men''s Vest, so the literal ends at the closing quote the code adds and not at
    ''' the apostrophe.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        'Double any single quotes so the value stays inside its SQL string literal
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Looks up StyleOptions rows for the current style name and garment type and reports the
    ''' result through gbStyleNameExists. The function's own return value is set to False at the
    ''' start and is not changed afterward. When the query returns no rows, the loop body never
    ''' runs, so gbStyleNameExists keeps whatever value it held before the call.
    ''' </summary>
    Friend Function CheckForWildStylesRecord() As Boolean

        ' The connection is only handed to the data adapter and is disposed in the Finally block
        ' together with the table.
        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim strSql As String = ""
        Dim dtbTable As New DataTable
        Dim drwRow As DataRow
        Dim x As Integer = 0
        Dim strStyleName As String
        Dim iGarmType As Integer
        ' Assigning to the function name sets its return value. Nothing later in the body assigns
        ' it again, so callers receive False even when a match is found.
        CheckForWildStylesRecord = False

        Try
            'check to see if a record exists
            strSql = "SELECT * FROM StyleOptions WHERE StyleName = '" & SqlText(udtStyle.StyleName) & "' AND GarmentType = " & giGarmentType
            Dim dadCustLNs As New SqlCeDataAdapter(strSql, cnnDBConnection)
            ' The data adapter opens the closed connection itself for the fill and closes it again
            ' afterward, which is why there is no explicit Open call in this routine.
            dadCustLNs.Fill(dtbTable)
            For Each drwRow In dtbTable.Rows
                drwRow = dtbTable.Rows(x)
                ' Upper-casing both the stored name and the entered name makes the comparison
                ' ignore case, so Dress in the table and DRESS being entered count as the same
                ' style.
                strStyleName = CStr(drwRow("StyleName")).ToUpper
                iGarmType = CInt(drwRow("GarmentType"))
                'Check the style name AND GarmentType against what is being entered
                If strStyleName = udtStyle.StyleName.ToUpper Then
                    ' The garment type is compared again in code. A row that matches on name but
                    ' not on type sets the flag to False rather than leaving it unchanged.
                    If iGarmType = giGarmentType Then
                        gbStyleNameExists = True
                    Else
                        gbStyleNameExists = False
                    End If
                End If
            Next
        Catch ex As Exception
            ' GetCurrentMethod returns the routine currently running, so GeneralError receives
            ' this routine's name along with the exception. The same pattern appears in every
            ' Catch block below.
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' Dispose runs whether or not the query succeeded, releasing both the table and the
            ' connection on every path out of the Try.
            dtbTable.Dispose()
            cnnDBConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Entry point for saving a new style. It inserts the StyleOptions row with its key, date, flag
    ''' and active values, then calls the four follow-on routines in a fixed order. Each settings
    ''' and text routine performs its own insert followed by its own update, so one call here writes
    ''' one row to each of the four tables.
    ''' </summary>
    Friend Sub SaveWildStylesRecord()

        'This is the module to save the record once the user has updated the dbGrid
        'and clicks the save record command button
        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        ' The command is attached to the connection inside the Try. Its CommandText is filled in
        ' only after the SQL string has been built.
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            ' Opening inside the Try means a failure to open, such as a bad connection string,
            ' goes to GeneralError instead of propagating to the caller.
            cnnDBConnection.Open()
            ' Only the name and date go through SqlText. WildStyle and StyleActive are
            ' concatenated with Visual Basic's default string conversion and wrapped in quotes.
            ' All the remaining StyleOptions columns are left to UpdateWildStylesRecord.
            strSql = "INSERT INTO StyleOptions(" &
                "StyleName, " &
                "GarmentType, " &
                "DateEntered, " &
                "WildStyle, " &
                "Active) " &
                "VALUES" &
                " ('" & SqlText(udtStyle.StyleName) &
                "', " & giGarmentType &
                ", '" & SqlText(udtStyle.DateEntered) &
                "', '" & udtStyle.WildStyle &
                "', '" & udtStyle.StyleActive & "')"

            cmdToExecute.CommandText = strSql
            ' The return value, the number of rows affected, is discarded. Success is judged only
            ' by whether an exception is raised.
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' Close runs in Finally, so the connection is released even when the insert throws.
            ' The follow-on calls below then open connections of their own.
            cnnDBConnection.Close()
        End Try

        'Now for the rest
        UpdateWildStylesRecord()
        ' These calls sit after the Try block, so they run even if the StyleOptions insert failed.
        ' UpdateWildStylesRecord comes first so the StyleOptions row is filled before the settings
        ' and text tables are seeded.
        SaveWildStylesSettings()
        SaveWildStylesSettings2()
        SaveWildStylesText()

    End Sub

    ''' <summary>
    ''' Rewrites every descriptive column of the StyleOptions row matched by the current name and
    ''' garment type. Because it is Friend, it can also be called on its own to save edits to a
    ''' style that already exists, without the insert step.
    ''' </summary>
    Friend Sub UpdateWildStylesRecord()

        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Numeric fields are concatenated with Visual Basic's default conversion and no
            ' quotes. Text and flag fields are wrapped in quotes, and only the free-text ones go
            ' through SqlText. Several columns differ from their field names: SFBoxPleat takes
            ' SsBoxPleat, FWaistShape takes FWaistStyle, CollarShawlType takes ShawlType, LegCut
            ' takes PantLegStyle and FrontDarts takes FDarts. When renaming either side, check
            ' each pair by hand. The WHERE clause uses the same key as the insert, so it changes
            ' every row carrying that name and type.
            strSql = "UPDATE StyleOptions SET UStyle = " & udtStyle.UStyle &
                ", LStyle = " & udtStyle.LStyle &
                ", Active = '" & udtStyle.StyleActive &
                "', Description = '" & SqlText(udtStyle.Description) &
                "', FrontView = '" & SqlText(udtStyle.FrontView) &
                "', BackView = '" & SqlText(udtStyle.BackView) &
                "', SideView = '" & SqlText(udtStyle.SideView) &
                "', Notes = '" & SqlText(udtStyle.Notes) &
                "', ULength = " & udtStyle.ULength &
                ", LWaist = " & udtStyle.LWaist &
                ", FNeckline = " & udtStyle.FNeckline &
                ", BNeckline = " & udtStyle.BNeckline &
                ", UClosure = " & udtStyle.UClosure &
                ", BClosure = " & udtStyle.BClosure &
                ", LClosure = " & udtStyle.LClosure &
                ", UYoke = " & udtStyle.UYoke &
                ", LYoke = " & udtStyle.LYoke &
                ", FYoke = '" & udtStyle.FYoke &
                "', BYoke = '" & udtStyle.BYoke &
                "', YokeSeam = " & udtStyle.YokeSeam &
                ", YokeStyle = " & udtStyle.YokeStyle &
                ", WaistFit = " & udtStyle.WaistFit &
                ", NumFTorsoDarts = " & udtStyle.NumFTorsoDarts &
                ", NumBTorsoDarts = " & udtStyle.NumBTorsoDarts &
                ", NumFWaistDarts = " & udtStyle.NumFWaistDarts &
                ", NumBWaistDarts = " & udtStyle.NumBWaistDarts &
                ", FWaistPleats = '" & udtStyle.FWaistPleats &
                "', BWaistPleats = '" & udtStyle.BWaistPleats &
                "', FrontDarts = " & udtStyle.FDarts &
                ", BackDarts = " & udtStyle.BDarts &
                ", LDarts = " & udtStyle.LDarts &
                ", CFBoxPleat = '" & udtStyle.CFBoxPleat &
                "', CbBoxPleat = '" & udtStyle.CbBoxPleat &
                "', SFBoxPleat = '" & udtStyle.SsBoxPleat &
                "', FWaistShape = " & udtStyle.FWaistStyle &
                ", BWaistShape = " & udtStyle.BWaistStyle &
                ", NumPleats = " & udtStyle.NumPleats &
                ", CrotchCut = " & udtStyle.CrotchCut &
                ", SkortPanel = '" & udtStyle.SkortPanel &
                "', LapelStyle = " & udtStyle.LapelStyle &
                ", LapelShape = " & udtStyle.LapelShape &
                ", CollarStyle = " & udtStyle.CollarStyle &
                ", CollarStyleLine = " & udtStyle.CollarStyleLine &
                ", CollarRollType = " & udtStyle.CollarRollType &
                ", CollarShawlType = " & udtStyle.ShawlType &
                ", CollarNotchType = " & udtStyle.NotchShape &
                ", CollarBand = '" & udtStyle.CollarBand &
                "', SleeveStyle = " & udtStyle.SleeveStyle &
                ", SleeveCuff = " & udtStyle.SleeveCuff &
                ", SleevePlacket = " & udtStyle.SleevePlacket &
                ", SleeveHemShape = " & udtStyle.SleeveHemShape &
                ", SleeveGodetStyle = " & udtStyle.SleeveGodetStyle &
                ", SleevePleat = " & udtStyle.SleevePleat &
                ", SleeveSeam = " & udtStyle.SleeveSeam &
                ", SleeveRaglanStyle = " & udtStyle.RaglanStyle &
                ", NumTiers = " & udtStyle.NumTiers &
                ", NumGores = " & udtStyle.NumGores &
                ", SkirtWrapShape = " & udtStyle.SkirtWrapShape &
                ", SkirtFlounce = " & udtStyle.SkirtFlounce &
                ", SkirtLengthOption = " & udtStyle.SkirtLenOption &
                ", SleeveLengthOption = " & udtStyle.SleeveLenOption &
                ", PantLengthOption = " & udtStyle.PantLenOption &
                ", SheathLengthOption = " & udtStyle.SheathLenOption &
                ", PeplumStyle = " & udtStyle.PeplumStyle &
                ", BeltFront = '" & udtStyle.BeltedFront &
                "', BeltBack = '" & udtStyle.BeltedBack &
                "', DartStyle = " & udtStyle.DartStyle &
                ", ArmholeType = " & udtStyle.ArmholeType &
                ", StyleLine = " & udtStyle.Styleline &
                ", CbBackStyle = " & udtStyle.CbBackStyle &
                ", InsetPleats = " & udtStyle.InsetPleats &
                ", Lining = " & udtStyle.Lining &
                ", MidriffStyle = " & udtStyle.MidriffStyle &
                ", BeltLoops = '" & udtStyle.BeltLoops &
                "', KimonoStyle = " & udtStyle.KimonoStyle &
                ", LPocket = " & udtStyle.LPocket &
                ", FrontHemShape = " & udtStyle.HemShape &
                ", HemlineSweep = " & udtStyle.HemlineSweep &
                ", HemlineTreatment = " & udtStyle.HemlineTreatment &
                ", GodetStyle = " & udtStyle.GodetStyle &
                ", LegCut = " & udtStyle.PantLegStyle &
                ", WildCut = '" & udtStyle.WildCut &
                "', PantsHemline = " & udtStyle.PantsHemline &
                ", TrainStyle = " & udtStyle.TrainStyle &
                ", TrainWaist = " & udtStyle.TrainWaist &
                ", TrainHemline = " & udtStyle.TrainHemline &
                ", Silhouette = " & udtStyle.Silhouette &
                ", LeotardLegStyle = " & udtStyle.LeotardLegStyle &
                ", FKickPleat = '" & udtStyle.FKickPleat &
                "', BKickPleat = '" & udtStyle.BKickPleat &
                "', CorsetTabs = " & udtStyle.CorsetTabs &
                ", LayoutSaved = '" & udtStyle.LayoutSaved &
                "', FDartShape = " & udtStyle.FDartShape &
                ", BDartShape = " & udtStyle.BDartShape &
                ", CasingStyle = " & udtStyle.CasingStyle &
                ", LacingAdj = '" & udtStyle.LacingAdj &
                "', DolmanSleeveStyle = " & udtStyle.DolmanSleeveStyle &
                ", GloveStyle = " & udtStyle.GloveStyle &
                ", LeotardStyle = " & udtStyle.LeotardStyle &
                ", ShortDesc = '" & SqlText(udtStyle.ShortDesc) &
                "', Casing = '" & udtStyle.Casing &
                "', " &
                " InsetPanel = " & udtStyle.InsetPanel &
                ", " &
                " PanelStyle = " & udtStyle.PanelStyle &
                ", " &
                " Ruching = '" & udtStyle.Ruching &
                "', " &
                "DetachableSleeve = '" & udtStyle.SleeveDetachable &
                "', " &
                "PantGusset = '" & udtStyle.PantGusset &
                "', " &
                "SleeveGusset = '" & udtStyle.SleeveGusset &
                "', " &
                "KneePleat = '" & udtStyle.KneePleat &
                "', " &
                "Pocket1 = " & udtStyle.Pocket1 &
                ", " &
                "Pocket2 = " & udtStyle.Pocket2 &
                ", " &
                "Pocket3 = " & udtStyle.Pocket3 &
                ", " &
                "Pocket4 = " & udtStyle.Pocket4 &
                ", " &
                "Pocket5 = " & udtStyle.Pocket5 &
                ", " &
                "Pocket6 = " & udtStyle.Pocket6 &
                ", " &
                "Pocket7 = " & udtStyle.Pocket7 &
                ", " &
                "Pocket8 = " & udtStyle.Pocket8 &
                "WHERE StyleName = '" & SqlText(udtStyle.StyleName) & "' AND GarmentType = " & giGarmentType

            ' The full statement is assigned only after the concatenation finishes. An exception
            ' raised while building the string, for example from a field conversion, is therefore
            ' also caught and reported below.
            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' An UPDATE that matches no rows raises no exception. A missing StyleOptions row goes
            ' unnoticed here, and the connection is simply closed.
            cnnDBConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Private, and in this module it is reached only from SaveWildStylesRecord. It seeds a
    ''' StyleSettings row holding just the key columns, so the update that follows has a row to
    ''' target.
    ''' </summary>
    Private Sub SaveWildStylesSettings()

        'This is the module to save the record once the user has updated the dbGrid
        'and clicks the save record command button
        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Only StyleName and GarmentType are supplied. Every measurement column starts with
            ' whatever the table assigns by default until UpdateWildStylesSettings overwrites it.
            strSql = "INSERT INTO StyleSettings(" &
                "StyleName, " &
                "GarmentType) " &
                "VALUES" &
                " ('" & SqlText(udtStyle.StyleName) &
                "', " & giGarmentType & ")"

            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' After closing, the routine still calls UpdateWildStylesSettings, because that call
            ' sits outside the Try. If the insert failed, the update then changes any row that
            ' already has this key, or none.
            cnnDBConnection.Close()
        End Try

        'Now for the rest
        UpdateWildStylesSettings()
    End Sub

    ''' <summary>
    ''' Copies the measurement values held in udtSetting into the StyleSettings row for the current
    ''' style name and garment type.
    ''' </summary>
    Private Sub UpdateWildStylesSettings()

        'This module will update the table StyleSettings with the DB grid information

        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Each number is formatted with InvariantCulture so the decimal separator is always a
            ' point. Under a culture that uses a comma, 1.25 would otherwise become 1,25, and
            ' FNeckDepth = 1,25 would read as a value followed by a stray extra item. ArmDepth
            ' takes its value from ArmDropSetting. Every other column here shares its field's
            ' name.
            strSql = "UPDATE StyleSettings SET FNeckDepth = " & udtSetting.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", BNeckDepth = " & udtSetting.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NeckWidth = " & udtSetting.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NeckPoint = " & udtSetting.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ShoulderHeight = " & udtSetting.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ShoulderLength = " & udtSetting.ShoulderLength.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", CollarWidth = " & udtSetting.CollarWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NotchWidth = " & udtSetting.NotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NotchDepth = " & udtSetting.NotchDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NotchAngle = " & udtSetting.NotchAngle.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PeakDepth = " & udtSetting.PeakDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", LapelWidth = " & udtSetting.LapelWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", LapelAngle = " & udtSetting.LapelAngle.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", NotchPoint = " & udtSetting.NotchPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", SleeveHemCir = " & udtSetting.SleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", SleeveCapHeight = " & udtSetting.SleeveCapHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", SleeveCuffWidth = " & udtSetting.SleeveCuffWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", SleeveCuffLength = " & udtSetting.SleeveCuffLength.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", FDartPosition = " & udtSetting.FDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", BDartPosition = " & udtSetting.BDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", FTorsoDartPosition = " & udtSetting.FTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", BTorsoDartPosition = " & udtSetting.BTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ArmDepth = " & udtSetting.ArmDropSetting.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", RaiseWaist = " & udtSetting.RaiseWaist.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", Blousing = " & udtSetting.Blousing.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ButtonWidth = " & udtSetting.ButtonWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", CfDrop = " & udtSetting.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", CbDrop = " & udtSetting.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", SsDrop = " & udtSetting.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PantHemCir = " & udtSetting.PantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", KneeDepth = " & udtSetting.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ChestEase = " & udtSetting.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", WaistEase = " & udtSetting.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", HipEase = " & udtSetting.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", CrotchEase = " & udtSetting.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture) &
           "WHERE StyleName = '" & SqlText(udtStyle.StyleName) & "' AND GarmentType = " & giGarmentType

            ' Executed as plain SQL text with no parameters. The formatting above is therefore the
            ' only thing keeping each number readable by the database.
            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()

        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' Released in Finally so that a failed update leaves no open handle on the database
            ' file.
            cnnDBConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Private, and in this module it is reached only from SaveWildStylesRecord. It mirrors
    ''' SaveWildStylesSettings but seeds the StyleSettings2 table, which holds pocket and accessory
    ''' dimensions.
    ''' </summary>
    Private Sub SaveWildStylesSettings2()

        'This is the module to save the record once the user has updated the dbGrid
        'and clicks the save record command button
        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Only the two key columns are inserted. They must match the WHERE clause in
            ' UpdateWildStylesSettings2 exactly, or the update will not find this row.
            strSql = "INSERT INTO StyleSettings2(" &
                "StyleName, " &
                "GarmentType) " &
                "VALUES" &
                " ('" & SqlText(udtStyle.StyleName) &
                "', " & giGarmentType & ")"

            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' As in the other save routines, the follow-on update runs after this Finally whether
            ' or not the insert succeeded.
            cnnDBConnection.Close()
        End Try

        'Now for the rest
        UpdateWildStylesSettings2()
    End Sub

    ''' <summary>
    ''' Writes two groups of values into one StyleSettings2 row. Pocket sizes come from udtSetting,
    ''' and the accessory dimensions come from udtAccess.
    ''' </summary>
    Private Sub UpdateWildStylesSettings2()

        'This module will update the table StyleSettings2 with the DB grid information

        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Formatting uses InvariantCulture for the same reason as in UpdateWildStylesSettings.
            ' PktBag takes its value from BagDepth. Columns starting with A take the udtAccess
            ' field named after that prefix, so ACircum comes from Circum.
            strSql = "UPDATE StyleSettings2 SET LPocketHeight = " & udtSetting.LPocketHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", LPocketWidth = " & udtSetting.LPocketWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktOpen = " & udtSetting.PktOpen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight1 = " & udtSetting.PktHeight1.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth1 = " & udtSetting.PktWidth1.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight2 = " & udtSetting.PktHeight2.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth2 = " & udtSetting.PktWidth2.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight3 = " & udtSetting.PktHeight3.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth3 = " & udtSetting.PktWidth3.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight4 = " & udtSetting.PktHeight4.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth4 = " & udtSetting.PktWidth4.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight5 = " & udtSetting.PktHeight5.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth5 = " & udtSetting.PktWidth5.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight6 = " & udtSetting.PktHeight6.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth6 = " & udtSetting.PktWidth6.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight7 = " & udtSetting.PktHeight7.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth7 = " & udtSetting.PktWidth7.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktHeight8 = " & udtSetting.PktHeight8.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktWidth8 = " & udtSetting.PktWidth8.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktDepth = " & udtSetting.PktDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", PktBag = " & udtSetting.BagDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", AHeight = " & udtAccess.Height.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ALength = " & udtAccess.Length.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", AWidth = " & udtAccess.Width.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ADiameter = " & udtAccess.Diameter.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ADepth = " & udtAccess.Depth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", ACircum = " & udtAccess.Circum.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", AOpenHeight = " & udtAccess.OpenHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            ", AOpenWidth = " & udtAccess.OpenWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
            "WHERE StyleName = '" & SqlText(udtStyle.StyleName) & "' AND GarmentType = " & giGarmentType

            ' Errors in either group of values abort the whole statement. Neither the pocket
            ' values nor the accessory values are saved partially.
            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' The connection is closed on every path. This is the last step of the StyleSettings2
            ' pair.
            cnnDBConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Private, and in this module it is reached only from SaveWildStylesRecord. Unlike the two
    ''' settings tables, its insert also carries the upper and lower style texts along with the key.
    ''' </summary>
    Private Sub SaveWildStylesText()

        'This is the module to save the record once the user has updated the dbGrid
        'and clicks the save record command button
        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' UStyle and LStyle are inserted here and are written again by the update that
            ' follows. Changing how they are stored means editing both statements.
            strSql = "INSERT INTO StyleText(" &
                "StyleName, " &
                "GarmentType, " &
                "UStyle, " &
                "LStyle) " &
                "VALUES" &
                " ('" & SqlText(udtStyle.StyleName) &
                 "', " & giGarmentType &
                ", '" & SqlText(udtStyleText.UStyle) &
                "', '" & SqlText(udtStyleText.LStyle) & "')"

            ' As elsewhere, the affected-row count is ignored. A failure surfaces only as an
            ' exception passed to GeneralError.
            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' Closing here comes before the UpdateWildStylesText call, so the two statements never
            ' share one connection.
            cnnDBConnection.Close()
        End Try

        'Now for the rest
        UpdateWildStylesText()
    End Sub

    ''' <summary>
    ''' Stores the display text for each style choice from udtStyleText into the StyleText row
    ''' matched by the current name and garment type. This is the last step of the save chain.
    ''' </summary>
    Private Sub UpdateWildStylesText()

        Dim cnnDBConnection As New SqlCeConnection(gsStylesData)
        Dim cmdToExecute As New SqlCeCommand
        Dim strSql As String = Nothing

        Try
            cmdToExecute.Connection = cnnDBConnection
            cnnDBConnection.Open()
            ' Every value is text, so each is quoted and passed through SqlText. Several column
            ' names differ from their fields: Collar takes CollarStyle, CollarShawl takes
            ' ShawlType, CollarNotchType takes NotchShape, PantLegCut takes PantLegStyle, and the
            ' three length columns take the LenOption fields. Check each pair when renaming either
            ' side.
            strSql = "UPDATE StyleText SET UStyle = '" & SqlText(udtStyleText.UStyle) &
               "', LStyle = '" & SqlText(udtStyleText.LStyle) &
               "', FNeckline = '" & SqlText(udtStyleText.FNeckline) &
               "', BNeckline = '" & SqlText(udtStyleText.BNeckline) &
               "', UClosure = '" & SqlText(udtStyleText.UClosure) &
               "', BClosure = '" & SqlText(udtStyleText.BClosure) &
               "', LClosure = '" & SqlText(udtStyleText.LClosure) &
               "', FrontDarts = '" & SqlText(udtStyleText.FDarts) &
               "', BackDarts = '" & SqlText(udtStyleText.BDarts) &
               "', LWaistline = '" & SqlText(udtStyleText.LWaistline) &
               "', LDarts = '" & SqlText(udtStyleText.LDarts) &
               "', DartStyle = '" & SqlText(udtStyleText.DartStyle) &
                "', FDartShape = '" & SqlText(udtStyleText.FDartShape) &
                "', BDartShape = '" & SqlText(udtStyleText.BDartShape) &
                "', LPocket = '" & SqlText(udtStyleText.LPocket) &
                "', Pocket1 = '" & SqlText(udtStyleText.Pocket1) &
                "', Pocket2 = '" & SqlText(udtStyleText.Pocket2) &
                "', Pocket3 = '" & SqlText(udtStyleText.Pocket3) &
                "', Pocket4 = '" & SqlText(udtStyleText.Pocket4) &
                "', Pocket5 = '" & SqlText(udtStyleText.Pocket5) &
                "', Pocket6 = '" & SqlText(udtStyleText.Pocket6) &
                "', Pocket7 = '" & SqlText(udtStyleText.Pocket7) &
                "', Pocket8 = '" & SqlText(udtStyleText.Pocket8) &
                "', LapelStyle = '" & SqlText(udtStyleText.LapelStyle) &
                "', LapelShape = '" & SqlText(udtStyleText.LapelShape) &
                "', Collar = '" & SqlText(udtStyleText.CollarStyle) &
                "', CollarRollType = '" & SqlText(udtStyleText.CollarRollType) &
                "', CollarStyleLine = '" & SqlText(udtStyleText.CollarStyleLine) &
                "', CollarNotchType = '" & SqlText(udtStyleText.NotchShape) &
                "', CollarShawl = '" & SqlText(udtStyleText.ShawlType) &
                "', ULength = '" & SqlText(udtStyleText.ULength) &
                "', SkirtLength = '" & SqlText(udtStyleText.SkirtLenOption) &
                "', SheathLength = '" & SqlText(udtStyleText.SheathLenOption) &
               "', PantLength = '" & SqlText(udtStyleText.PantLenOption) &
               "', HemlineTreatment = '" & SqlText(udtStyleText.HemlineTreatment) &
               "', HemlineSweep = '" & SqlText(udtStyleText.HemlineSweep) &
               "', FrontHemShape = '" & SqlText(udtStyleText.HemShape) &
               "', BackHemShape = '" & SqlText(udtStyleText.BHemShape) &
               "', GodetStyle = '" & SqlText(udtStyleText.GodetStyle) &
               "', InsetPleats = '" & SqlText(udtStyleText.InsetPleats) &
               "', PantLegCut = '" & SqlText(udtStyleText.PantLegStyle) &
                "', UYoke = '" & SqlText(udtStyleText.UYoke) &
                "', LYoke = '" & SqlText(udtStyleText.LYoke) &
                "', YokeStyle = '" & SqlText(udtStyleText.YokeStyle) &
                "', YokeSeam = '" & SqlText(udtStyleText.YokeSeam) &
                "', SleeveStyle = '" & SqlText(udtStyleText.SleeveStyle) &
                "', SleeveCuff = '" & SqlText(udtStyleText.SleeveCuff) &
                "', SleeveLength = '" & SqlText(udtStyleText.SleeveLength) &
                "', SleeveGodetStyle = '" & SqlText(udtStyleText.SleeveGodetStyle) &
                "', SleevePlacket = '" & SqlText(udtStyleText.SleevePlacket) &
                "', SleeveRaglanStyle = '" & SqlText(udtStyleText.RaglanStyle) &
                "', SleeveSeam = '" & SqlText(udtStyleText.SleeveSeam) &
                "', SleevePleat = '" & SqlText(udtStyleText.SleevePleat) &
                "', SleeveHemShape = '" & SqlText(udtStyleText.SleeveHemShape) &
                "', NumTiers = '" & SqlText(udtStyleText.NumTiers) &
                "', NumGores = '" & SqlText(udtStyleText.NumGores) &
                "', SkirtWrapShape = '" & SqlText(udtStyleText.SkirtWrapShape) &
                "', SkirtFlounce = '" & SqlText(udtStyleText.SkirtFlounce) &
                "', CbBackStyle = '" & SqlText(udtStyleText.CbBackStyle) &
                "', PeplumStyle = '" & SqlText(udtStyleText.PeplumStyle) &
                "', Lining = '" & SqlText(udtStyleText.Lining) &
                "', MidriffStyle = '" & SqlText(udtStyleText.MidriffStyle) &
                "', KimonoStyle = '" & SqlText(udtStyleText.KimonoStyle) &
                "', CrotchCut = '" & SqlText(udtStyleText.CrotchCut) &
                "', PantsHemline = '" & SqlText(udtStyleText.PantsHemline) &
                "', Silhouette = '" & SqlText(udtStyleText.Silhouette) &
                "', WaistFit = '" & SqlText(udtStyleText.WaistFit) &
                "', TrainStyle = '" & SqlText(udtStyleText.TrainStyle) &
                "', TrainWaist = '" & SqlText(udtStyleText.TrainWaist) &
                "', TrainHemline = '" & SqlText(udtStyleText.TrainHemline) &
                "'" &
                "WHERE StyleName = '" & SqlText(udtStyle.StyleName) & "' AND GarmentType = " & giGarmentType

            ' Runs after the StyleText insert in SaveWildStylesText. Together they write one fully
            ' populated text row for the style.
            cmdToExecute.CommandText = strSql
            cmdToExecute.ExecuteNonQuery()
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            ' Closing in Finally ends the last connection opened by the save chain, whatever the
            ' outcome.
            cnnDBConnection.Close()
        End Try
    End Sub

End Module
