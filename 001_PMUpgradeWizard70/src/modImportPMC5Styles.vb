' Copies style data out of the SQL Server Compact database named by gsChartsFrom, one source table
' per sub: StyleOptions, StyleSettings, StyleSettings2 and StyleText. Each sub loads the whole
' table into a DataTable. For every row it rebuilds the module-wide records udtStyle, and
' udtSetting or udtStyleText, from the non-null columns. It then passes the garment type through
' ConvertGarmentType and calls a Save routine only when the matching CheckFor routine reports no
' existing record. The three later subs save only for styles that CheckForStyleRecord finds, and
' only LoadPMC5StyleRecord calls SaveStyleRecord, so it belongs first. Any exception stops the
' current table's import and is reported through GeneralError under the sub's name.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modImportPMC5Styles

    Dim bRecordExists As Boolean, sMsg As String, iResponse As Integer
    Dim sNodeText As String = "", strSQL As String
    Dim Nodx As TreeNode, RootNode As TreeNode

    ''' <summary>
    ''' Reads every StyleOptions row into a fresh udtStyle. It saves the style only when
    ''' CheckForStyleRecord reports it absent, then saves or updates its front and back photo
    ''' entries. An existing style record is never overwritten here, but its photos are still
    ''' refreshed. Rows are handled one at a time in table order, and each row's work finishes
    ''' before the next row replaces udtStyle. That matters because the Check and Save calls take no
    ''' arguments and can only reach the row's data through shared state.
    ''' </summary>
    Friend Sub LoadPMC5StyleRecord()

        ' The connection is created closed and only handed to the adapter. SqlCeDataAdapter.Fill
        ' opens a closed connection for its query and closes it again when it returns, so this sub
        ' has no Open or Close call of its own.
        Dim cn As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        ' iRowCnt starts at 0, the index of the first DataTable row, and is kept in step with the
        ' For Each loop below.
        Dim iRowCnt As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            SQL = "SELECT * FROM StyleOptions"
            da = New SqlCeDataAdapter(SQL, cn)
            ' Fill reads every row of StyleOptions into memory at once, so the loop below works on
            ' a snapshot. Nothing it saves is read back into dt.
            da.Fill(dt)

            ' With zero rows the loop is skipped entirely, so an empty StyleOptions table imports
            ' nothing and reports no error.
            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    ' iRowCnt is incremented only as the last statement of each pass, so it always
                    ' equals the position the For Each has reached, and this line reassigns dr to
                    ' the same row. For example, on the third pass the loop supplies Rows(2) and
                    ' iRowCnt is 2. If the increment were moved or dropped, every pass would read
                    ' an earlier row instead.
                    dr = dt.Rows(iRowCnt)
                    udtStyle = New NewStyle
                    ' Each field is written only when its column is not null. A null column leaves
                    ' the field empty, as udtStyle starts afresh for each row. A column
                    ' missing from the source table makes dr(...) throw, which ends the whole
                    ' import through the Catch below.
                    If Not IsDBNull(dr("StyleName")) Then
                        udtStyle.StyleName = dr("StyleName")
                    End If
                    If Not IsDBNull(dr("GarmentType")) Then
                        ' dr(...) returns an Object, which is converted to the field's type on
                        ' assignment. A value that cannot be converted throws, which ends the
                        ' import at this row; styles saved from earlier rows stay saved.
                        udtStyle.GarmentType = dr("GarmentType")
                    End If
                    If Not IsDBNull(dr("DateEntered")) Then
                        udtStyle.DateEntered = dr("DateEntered")
                    End If
                    If Not IsDBNull(dr("WildStyle")) Then
                        udtStyle.WildStyle = dr("WildStyle")
                    End If
                    If Not IsDBNull(dr("Active")) Then
                        ' The Active column is stored in StyleActive. Several more columns land in
                        ' fields with other names, such as FrontDarts in FDarts, SFBoxPleat in
                        ' SsBoxPleat, FWaistShape in FWaistStyle, CollarShawlType in ShawlType,
                        ' LegCut in PantLegStyle and FrontHemShape in HemShape. Tracing a value
                        ' back to its source needs the column name, not the field name.
                        udtStyle.StyleActive = dr("Active")
                    End If
                    If Not IsDBNull(dr("UStyle")) Then
                        udtStyle.UStyle = dr("UStyle")
                    End If
                    If Not IsDBNull(dr("LStyle")) Then
                        udtStyle.LStyle = dr("LStyle")
                    End If
                    If Not IsDBNull(dr("ULength")) Then
                        udtStyle.ULength = dr("ULength")
                    End If
                    If Not IsDBNull(dr("LWaist")) Then
                        udtStyle.LWaist = dr("LWaist")
                    End If
                    If Not IsDBNull(dr("FNeckline")) Then
                        udtStyle.FNeckline = dr("FNeckline")
                    End If
                    If Not IsDBNull(dr("BNeckline")) Then
                        udtStyle.BNeckline = dr("BNeckline")
                    End If
                    If Not IsDBNull(dr("UClosure")) Then
                        udtStyle.UClosure = dr("UClosure")
                    End If
                    If Not IsDBNull(dr("LClosure")) Then
                        udtStyle.LClosure = dr("LClosure")
                    End If
                    If Not IsDBNull(dr("LYoke")) Then
                        udtStyle.LYoke = dr("LYoke")
                    End If
                    If Not IsDBNull(dr("NumFWaistDarts")) Then
                        udtStyle.NumFWaistDarts = dr("NumFWaistDarts")
                    End If
                    If Not IsDBNull(dr("NumBWaistDarts")) Then
                        udtStyle.NumBWaistDarts = dr("NumBWaistDarts")
                    End If
                    If Not IsDBNull(dr("NumFTorsoDarts")) Then
                        udtStyle.NumFTorsoDarts = dr("NumFTorsoDarts")
                    End If
                    If Not IsDBNull(dr("NumBTorsoDarts")) Then
                        udtStyle.NumBTorsoDarts = dr("NumBTorsoDarts")
                    End If
                    If Not IsDBNull(dr("FWaistPleats")) Then
                        udtStyle.FWaistPleats = dr("FWaistPleats")
                    End If
                    If Not IsDBNull(dr("BWaistPleats")) Then
                        udtStyle.BWaistPleats = dr("BWaistPleats")
                    End If
                    If Not IsDBNull(dr("FrontDarts")) Then
                        udtStyle.FDarts = dr("FrontDarts")
                    End If
                    If Not IsDBNull(dr("BackDarts")) Then
                        udtStyle.BDarts = dr("BackDarts")
                    End If
                    If Not IsDBNull(dr("LDarts")) Then
                        udtStyle.LDarts = dr("LDarts")
                    End If
                    If Not IsDBNull(dr("SFBoxPleat")) Then
                        udtStyle.SsBoxPleat = dr("SFBoxPleat")
                    End If
                    If Not IsDBNull(dr("CfBoxPleat")) Then
                        ' IsDBNull tests CfBoxPleat while the read uses CFBoxPleat.
                        ' DataColumnCollection name lookup ignores case unless two columns differ
                        ' only in case, so both spellings reach the same column.
                        udtStyle.CFBoxPleat = dr("CFBoxPleat")
                    End If
                    If Not IsDBNull(dr("CbBoxPleat")) Then
                        udtStyle.CbBoxPleat = dr("CbBoxPleat")
                    End If
                    If Not IsDBNull(dr("FWaistShape")) Then
                        udtStyle.FWaistStyle = dr("FWaistShape")
                    End If
                    If Not IsDBNull(dr("BWaistShape")) Then
                        udtStyle.BWaistStyle = dr("BWaistShape")
                    End If
                    If Not IsDBNull(dr("CrotchCut")) Then
                        udtStyle.CrotchCut = dr("CrotchCut")
                    End If
                    If Not IsDBNull(dr("SkortPanel")) Then
                        udtStyle.SkortPanel = dr("SkortPanel")
                    End If
                    If Not IsDBNull(dr("CollarStyle")) Then
                        udtStyle.CollarStyle = dr("CollarStyle")
                    End If
                    If Not IsDBNull(dr("CollarStyleline")) Then
                        ' CollarStyleline and CollarStyleLine match the same column through the
                        ' case-insensitive lookup described for CfBoxPleat.
                        udtStyle.CollarStyleLine = dr("CollarStyleLine")
                    End If
                    If Not IsDBNull(dr("CollarShawlType")) Then
                        udtStyle.ShawlType = dr("CollarShawlType")
                    End If
                    If Not IsDBNull(dr("CollarNotchType")) Then
                        udtStyle.NotchShape = dr("CollarNotchType")
                    End If
                    If Not IsDBNull(dr("CollarRollType")) Then
                        udtStyle.CollarRollType = dr("CollarRollType")
                    End If
                    If Not IsDBNull(dr("SleeveStyle")) Then
                        udtStyle.SleeveStyle = dr("SleeveStyle")
                    End If
                    If Not IsDBNull(dr("SleeveCuff")) Then
                        udtStyle.SleeveCuff = dr("SleeveCuff")
                    End If
                    If Not IsDBNull(dr("SleevePlacket")) Then
                        udtStyle.SleevePlacket = dr("SleevePlacket")
                    End If
                    If Not IsDBNull(dr("SleeveHemShape")) Then
                        udtStyle.SleeveHemShape = dr("SleeveHemShape")
                    End If
                    If Not IsDBNull(dr("SleeveGodetStyle")) Then
                        udtStyle.SleeveGodetStyle = dr("SleeveGodetStyle")
                    End If
                    If Not IsDBNull(dr("SleevePleat")) Then
                        udtStyle.SleevePleat = dr("SleevePleat")
                    End If
                    If Not IsDBNull(dr("SleeveSeam")) Then
                        udtStyle.SleeveSeam = dr("SleeveSeam")
                    End If
                    If Not IsDBNull(dr("SleeveRaglanStyle")) Then
                        udtStyle.RaglanStyle = dr("SleeveRaglanStyle")
                    End If
                    If Not IsDBNull(dr("NumTiers")) Then
                        udtStyle.NumTiers = dr("NumTiers")
                    End If
                    If Not IsDBNull(dr("NumGores")) Then
                        udtStyle.NumGores = dr("NumGores")
                    End If
                    If Not IsDBNull(dr("SkirtWrapShape")) Then
                        udtStyle.SkirtWrapShape = dr("SkirtWrapShape")
                    End If
                    If Not IsDBNull(dr("SkirtFlounce")) Then
                        udtStyle.SkirtFlounce = dr("SkirtFlounce")
                    End If
                    If Not IsDBNull(dr("SleeveLengthOption")) Then
                        udtStyle.SleeveLenOption = dr("SleeveLengthOption")
                    End If
                    If Not IsDBNull(dr("SkirtLengthOption")) Then
                        udtStyle.SkirtLenOption = dr("SkirtLengthOption")
                    End If
                    If Not IsDBNull(dr("SheathLengthOption")) Then
                        udtStyle.SheathLenOption = dr("SheathLengthOption")
                    End If
                    If Not IsDBNull(dr("PantLengthOption")) Then
                        udtStyle.PantLenOption = dr("PantLengthOption")
                    End If
                    If Not IsDBNull(dr("PeplumStyle")) Then
                        udtStyle.PeplumStyle = dr("PeplumStyle")
                    End If
                    If Not IsDBNull(dr("BeltFront")) Then
                        udtStyle.BeltedFront = dr("BeltFront")
                    End If
                    If Not IsDBNull(dr("BeltBack")) Then
                        udtStyle.BeltedBack = dr("BeltBack")
                    End If
                    If Not IsDBNull(dr("ArmholeType")) Then
                        udtStyle.ArmholeType = dr("ArmholeType")
                    End If
                    If Not IsDBNull(dr("Styleline")) Then
                        udtStyle.Styleline = dr("Styleline")
                    End If
                    If Not IsDBNull(dr("CbBackStyle")) Then
                        udtStyle.CbBackStyle = dr("CbBackStyle")
                    End If
                    If Not IsDBNull(dr("InsetPleats")) Then
                        udtStyle.InsetPleats = dr("InsetPleats")
                    End If
                    If Not IsDBNull(dr("NumPleats")) Then
                        udtStyle.NumPleats = dr("NumPleats")
                    End If
                    If Not IsDBNull(dr("Lining")) Then
                        udtStyle.Lining = dr("Lining")
                    End If
                    If Not IsDBNull(dr("MidriffStyle")) Then
                        udtStyle.MidriffStyle = dr("MidriffStyle")
                    End If
                    If Not IsDBNull(dr("BeltLoops")) Then
                        udtStyle.BeltLoops = dr("BeltLoops")
                    End If
                    If Not IsDBNull(dr("KimonoStyle")) Then
                        udtStyle.KimonoStyle = dr("KimonoStyle")
                    End If
                    If Not IsDBNull(dr("LPocket")) Then
                        udtStyle.LPocket = dr("LPocket")
                    End If
                    If Not IsDBNull(dr("HemlineSweep")) Then
                        udtStyle.HemlineSweep = dr("HemlineSweep")
                    End If
                    If Not IsDBNull(dr("HemlineTreatment")) Then
                        udtStyle.HemlineTreatment = dr("HemlineTreatment")
                    End If
                    If Not IsDBNull(dr("LeotardLegStyle")) Then
                        udtStyle.LeotardLegStyle = dr("LeotardLegStyle")
                    End If
                    If Not IsDBNull(dr("FKickPleat")) Then
                        udtStyle.FKickPleat = dr("FKickPleat")
                    End If
                    If Not IsDBNull(dr("BKickPleat")) Then
                        udtStyle.BKickPleat = dr("BKickPleat")
                    End If
                    If Not IsDBNull(dr("FrontHemShape")) Then
                        udtStyle.HemShape = dr("FrontHemShape")
                    End If
                    If Not IsDBNull(dr("GodetStyle")) Then
                        udtStyle.GodetStyle = dr("GodetStyle")
                    End If
                    If Not IsDBNull(dr("LegCut")) Then
                        udtStyle.PantLegStyle = dr("LegCut")
                    End If
                    If Not IsDBNull(dr("WildCut")) Then
                        udtStyle.WildCut = dr("WildCut")
                    End If
                    If Not IsDBNull(dr("PantsHemline")) Then
                        udtStyle.PantsHemline = dr("PantsHemline")
                    End If
                    If Not IsDBNull(dr("FrontView")) Then
                        ' FrontView and BackView hold bare file names. The photo step below joins
                        ' them to the Photos folder under gsPMPath.
                        udtStyle.FrontView = dr("FrontView")
                    End If
                    If Not IsDBNull(dr("BackView")) Then
                        udtStyle.BackView = dr("BackView")
                    End If
                    If Not IsDBNull(dr("Notes")) Then
                        udtStyle.Notes = dr("Notes")
                    End If
                    If Not IsDBNull(dr("Description")) Then
                        udtStyle.Description = dr("Description")
                    End If
                    If Not IsDBNull(dr("FYoke")) Then
                        udtStyle.FYoke = dr("FYoke")
                    End If
                    If Not IsDBNull(dr("BYoke")) Then
                        udtStyle.BYoke = dr("BYoke")
                    End If
                    If Not IsDBNull(dr("YokeStyle")) Then
                        udtStyle.YokeStyle = dr("YokeStyle")
                    End If
                    If Not IsDBNull(dr("YokeSeam")) Then
                        udtStyle.YokeSeam = dr("YokeSeam")
                    End If
                    If Not IsDBNull(dr("CollarBand")) Then
                        udtStyle.CollarBand = dr("CollarBand")
                    End If
                    If Not IsDBNull(dr("WaistFit")) Then
                        udtStyle.WaistFit = dr("WaistFit")
                    End If
                    If Not IsDBNull(dr("Casing")) Then
                        udtStyle.Casing = dr("Casing")
                    End If

                    ' ConvertGarmentType is called after all columns are read and before
                    ' CheckForStyleRecord. The existence check and the save therefore both see
                    ' whatever state the conversion leaves.
                    Call ConvertGarmentType(udtStyle.GarmentType)
                    ' A style that already has a record is not saved again, so running the import
                    ' twice leaves the first run's style record as it was. The photo step below
                    ' still runs for that style either way.
                    If CheckForStyleRecord() = False Then
                        Call SaveStyleRecord()
                    End If
                    ' The folder path ends in a backslash so a bare file name can be appended. For
                    ' example, gsPMPath D:\Data and FrontView front.jpg give
                    ' D:\Data\Summaries\Photos\front.jpg.
                    Dim sStylePhotoPath As String = gsPMPath & "\Summaries\Photos\"
                    ' An empty view name skips the photo step, and a name whose file is not in the
                    ' folder is skipped without any message. A style can therefore end up with a
                    ' front photo, a back photo, both, or neither.
                    If udtStyle.FrontView <> "" Then
                        If System.IO.File.Exists(sStylePhotoPath & udtStyle.FrontView) Then
                            ' CheckForStylePhotos decides between inserting and updating. The
                            ' argument 1 goes with the front view here and 2 with the back view
                            ' below.
                            If CheckForStylePhotos() = False Then
                                Call SaveStylePhotos(1)
                            Else
                                Call UpdateStylePhotos(1)
                            End If
                        End If
                    End If
                    If udtStyle.BackView <> "" Then
                        If System.IO.File.Exists(sStylePhotoPath & udtStyle.BackView) Then
                            ' This check runs after the front view has already been saved or
                            ' updated for the same style. Its answer can therefore differ from the
                            ' front view's, sending the back view to UpdateStylePhotos(2) even on
                            ' a first import.
                            If CheckForStylePhotos() = False Then
                                Call SaveStylePhotos(2)
                            Else
                                Call UpdateStylePhotos(2)
                            End If
                        End If
                    End If

                    ' The increment must remain the final statement of the pass so iRowCnt matches
                    ' the row the loop hands over next time.
                    iRowCnt += 1
                Next
            End If

        Catch ex As Exception
            ' Any failure on any row lands here and stops this table. Rows already processed keep
            ' what they saved, and the rows after the failing one are not read. Reflection
            ' supplies the sub's own name, so GeneralError receives LoadPMC5StyleRecord without a
            ' hard-coded string.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Finally runs whether the loop completed or an error was reported, so the DataTable
            ' is disposed on both paths.
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads every StyleSettings row into fresh udtStyle and udtSetting records, plus the separate
    ''' gdCapDiff value. It saves the settings through SaveStyleSettings only for a style that
    ''' CheckForStyleRecord finds and that has no settings record yet. Existing settings are left
    ''' unchanged. A settings row whose style is not found is dropped without a message.
    ''' </summary>
    Friend Sub LoadPMC5StyleSettings()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iRowCnt As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            ' SELECT * returns every column. Columns the loop below does not name are ignored, but
            ' any column it does name must exist.
            SQL = "SELECT * FROM StyleSettings"
            da = New SqlCeDataAdapter(SQL, cn)
            da.Fill(dt)

            ' An empty StyleSettings table skips the loop and imports no settings.
            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(iRowCnt)
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' gdCapDiff is set below only when CapDiff is non-null, so zeroing it per row
                    ' means a null CapDiff gives 0 rather than the previous row's value. For
                    ' example, if row 1 has CapDiff 0.5 and row 2 has a null CapDiff, row 2 is
                    ' saved with 0.
                    gdCapDiff = 0
                    ' Only StyleName and GarmentType of udtStyle are read from this table.
                    If Not IsDBNull(dr("StyleName")) Then
                        udtStyle.StyleName = dr("StyleName")
                    End If
                    If Not IsDBNull(dr("GarmentType")) Then
                        udtStyle.GarmentType = dr("GarmentType")
                    End If
                    ' As in LoadPMC5StyleRecord, a null column leaves the udtSetting field empty.
                    If Not IsDBNull(dr("FNeckDepth")) Then
                        udtSetting.FNeckDepth = dr("FNeckDepth")
                    End If
                    If Not IsDBNull(dr("BNeckDepth")) Then
                        udtSetting.BNeckDepth = dr("BNeckDepth")
                    End If
                    If Not IsDBNull(dr("NeckWidth")) Then
                        udtSetting.NeckWidth = dr("NeckWidth")
                    End If
                    If Not IsDBNull(dr("NeckPoint")) Then
                        udtSetting.NeckPoint = dr("NeckPoint")
                    End If
                    If Not IsDBNull(dr("FinLength")) Then
                        udtSetting.FinLength = dr("FinLength")
                    End If
                    If Not IsDBNull(dr("SktFinLength")) Then
                        udtSetting.SktFinLength = dr("SktFinLength")
                    End If
                    If Not IsDBNull(dr("PantsFinLength")) Then
                        udtSetting.PantsFinLength = dr("PantsFinLength")
                    End If
                    If Not IsDBNull(dr("SheathFinLength")) Then
                        udtSetting.SheathFinLength = dr("SheathFinLength")
                    End If
                    If Not IsDBNull(dr("ShoulderHeight")) Then
                        udtSetting.ShoulderHeight = dr("ShoulderHeight")
                    End If
                    If Not IsDBNull(dr("ShoulderPoint")) Then
                        udtSetting.ShoulderPoint = dr("ShoulderPoint")
                    End If
                    If Not IsDBNull(dr("ShoulderLength")) Then
                        udtSetting.ShoulderLength = dr("ShoulderLength")
                    End If
                    If Not IsDBNull(dr("FYokeDepth")) Then
                        udtSetting.FYokeDepth = dr("FYokeDepth")
                    End If
                    If Not IsDBNull(dr("BYokeDepth")) Then
                        udtSetting.BYokeDepth = dr("BYokeDepth")
                    End If
                    If Not IsDBNull(dr("ButtonWidth")) Then
                        udtSetting.ButtonWidth = dr("ButtonWidth")
                    End If
                    If Not IsDBNull(dr("CollarSpread")) Then
                        udtSetting.CollarSpread = dr("CollarSpread")
                    End If
                    If Not IsDBNull(dr("CollarPoint")) Then
                        udtSetting.CollarPoint = dr("CollarPoint")
                    End If
                    If Not IsDBNull(dr("CollarWidth")) Then
                        udtSetting.CollarWidth = dr("CollarWidth")
                    End If
                    If Not IsDBNull(dr("NotchDepth")) Then
                        udtSetting.NotchDepth = dr("NotchDepth")
                    End If
                    If Not IsDBNull(dr("NotchAngle")) Then
                        udtSetting.NotchAngle = dr("NotchAngle")
                    End If
                    If Not IsDBNull(dr("NotchWidth")) Then
                        udtSetting.NotchWidth = dr("NotchWidth")
                    End If
                    If Not IsDBNull(dr("PeakDepth")) Then
                        udtSetting.PeakDepth = dr("PeakDepth")
                    End If
                    If Not IsDBNull(dr("LapelWidth")) Then
                        udtSetting.LapelWidth = dr("LapelWidth")
                    End If
                    If Not IsDBNull(dr("LapelAngle")) Then
                        udtSetting.LapelAngle = dr("LapelAngle")
                    End If
                    If Not IsDBNull(dr("NotchPoint")) Then
                        udtSetting.NotchPoint = dr("NotchPoint")
                    End If
                    If Not IsDBNull(dr("ArmDepth")) Then
                        ' ArmDepth fills ArmDropSetting. In the same way, FShoulderDart fills
                        ' ShoulderDartPos, SkirtYokeDepth fills LYokeDepth and Waistband fills
                        ' WaistbandWidth, so search by column name when tracing a setting to its
                        ' source.
                        udtSetting.ArmDropSetting = dr("ArmDepth")
                    End If
                    If Not IsDBNull(dr("SleeveGathers")) Then
                        udtSetting.SleeveGathers = dr("SleeveGathers")
                    End If
                    If Not IsDBNull(dr("SleeveHemCir")) Then
                        udtSetting.SleeveHemCir = dr("SleeveHemCir")
                    End If
                    If Not IsDBNull(dr("SleeveLength")) Then
                        udtSetting.SleeveLength = dr("SleeveLength")
                    End If
                    If Not IsDBNull(dr("SleeveCapHeight")) Then
                        udtSetting.SleeveCapHeight = dr("SleeveCapHeight")
                    End If
                    If Not IsDBNull(dr("SleeveHemWidth")) Then
                        udtSetting.SleeveHemWidth = dr("SleeveHemWidth")
                    End If
                    If Not IsDBNull(dr("SleeveElbowDepth")) Then
                        udtSetting.SleeveElbowDepth = dr("SleeveElbowDepth")
                    End If
                    If Not IsDBNull(dr("SleeveElbowCir")) Then
                        udtSetting.SleeveElbowCir = dr("SleeveElbowCir")
                    End If
                    If Not IsDBNull(dr("SleeveFlare")) Then
                        udtSetting.SleeveFlare = dr("SleeveFlare")
                    End If
                    If Not IsDBNull(dr("SleeveCuffWidth")) Then
                        udtSetting.SleeveCuffWidth = dr("SleeveCuffWidth")
                    End If
                    If Not IsDBNull(dr("SleeveCuffLength")) Then
                        udtSetting.SleeveCuffLength = dr("SleeveCuffLength")
                    End If
                    If Not IsDBNull(dr("SleevePleatWidth")) Then
                        udtSetting.SleevePleatWidth = dr("SleevePleatWidth")
                    End If
                    If Not IsDBNull(dr("SleeveCapEase")) Then
                        udtSetting.SleeveCapEase = dr("SleeveCapEase")
                    End If
                    If Not IsDBNull(dr("CapDiff")) Then
                        ' CapDiff goes into the separate gdCapDiff rather than a udtSetting field.
                        gdCapDiff = dr("CapDiff")
                    End If
                    If Not IsDBNull(dr("CfExtension")) Then
                        udtSetting.CfExtension = dr("CfExtension")
                    End If
                    If Not IsDBNull(dr("CbExtension")) Then
                        udtSetting.CbExtension = dr("CbExtension")
                    End If
                    If Not IsDBNull(dr("FDartPosition")) Then
                        udtSetting.FDartPosition = dr("FDartPosition")
                    End If
                    If Not IsDBNull(dr("BDartPosition")) Then
                        udtSetting.BDartPosition = dr("BDartPosition")
                    End If
                    If Not IsDBNull(dr("FTorsoDartPosition")) Then
                        udtSetting.FTorsoDartPosition = dr("FTorsoDartPosition")
                    End If
                    If Not IsDBNull(dr("BTorsoDartPosition")) Then
                        udtSetting.BTorsoDartPosition = dr("BTorsoDartPosition")
                    End If
                    If Not IsDBNull(dr("LFDartLength")) Then
                        udtSetting.LFDartLength = dr("LFDartLength")
                    End If
                    If Not IsDBNull(dr("LBDartLength")) Then
                        udtSetting.LBDartLength = dr("LBDartLength")
                    End If
                    If Not IsDBNull(dr("UFDartLength")) Then
                        udtSetting.UFDartLength = dr("UFDartLength")
                    End If
                    If Not IsDBNull(dr("UBDartLength")) Then
                        udtSetting.UBDartLength = dr("UBDartLength")
                    End If
                    If Not IsDBNull(dr("FShoulderDart")) Then
                        udtSetting.ShoulderDartPos = dr("FShoulderDart")
                    End If
                    If Not IsDBNull(dr("SideArmPoint")) Then
                        udtSetting.SideArmPoint = dr("SideArmPoint")
                    End If
                    If Not IsDBNull(dr("SsMove")) Then
                        ' SsMove and SSMove differ only in case and reach the same column through
                        ' case-insensitive column lookup. On the field side, VB identifiers ignore
                        ' case as well.
                        udtSetting.SSMove = dr("SSMove")
                    End If
                    If Not IsDBNull(dr("CfDrop")) Then
                        udtSetting.CfDrop = dr("CfDrop")
                    End If
                    If Not IsDBNull(dr("CbDrop")) Then
                        udtSetting.CbDrop = dr("CbDrop")
                    End If
                    If Not IsDBNull(dr("SsDrop")) Then
                        udtSetting.SsDrop = dr("SsDrop")
                    End If
                    If Not IsDBNull(dr("PantCuffWidth")) Then
                        udtSetting.PantCuffWidth = dr("PantCuffWidth")
                    End If
                    If Not IsDBNull(dr("PantHemCir")) Then
                        udtSetting.PantHemCir = dr("PantHemCir")
                    End If
                    If Not IsDBNull(dr("KneeCir")) Then
                        udtSetting.KneeCir = dr("KneeCir")
                    End If
                    If Not IsDBNull(dr("KneeDepth")) Then
                        udtSetting.KneeDepth = dr("KneeDepth")
                    End If
                    If Not IsDBNull(dr("PantPanelWidth")) Then
                        udtSetting.PantPanelWidth = dr("PantPanelWidth")
                    End If
                    If Not IsDBNull(dr("PantFlare")) Then
                        udtSetting.PantFlare = dr("PantFlare")
                    End If
                    If Not IsDBNull(dr("SkirtYokeDepth")) Then
                        udtSetting.LYokeDepth = dr("SkirtYokeDepth")
                    End If
                    If Not IsDBNull(dr("SkirtGathers")) Then
                        udtSetting.SkirtGathers = dr("SkirtGathers")
                    End If
                    If Not IsDBNull(dr("HemFlare")) Then
                        udtSetting.HemFlare = dr("HemFlare")
                    End If
                    If Not IsDBNull(dr("Waistband")) Then
                        udtSetting.WaistbandWidth = dr("Waistband")
                    End If
                    If Not IsDBNull(dr("PleatWidth")) Then
                        udtSetting.PleatWidth = dr("PleatWidth")
                    End If
                    If Not IsDBNull(dr("KickPleatHeight")) Then
                        udtSetting.KickPleatHeight = dr("KickPleatHeight")
                    End If
                    If Not IsDBNull(dr("HipShape")) Then
                        udtSetting.HipShape = dr("HipShape")
                    End If
                    If Not IsDBNull(dr("LowWaist")) Then
                        udtSetting.LowWaist = dr("LowWaist")
                    End If
                    If Not IsDBNull(dr("HipDepth")) Then
                        udtSetting.HipDepth = dr("HipDepth")
                    End If
                    If Not IsDBNull(dr("FlareDepth")) Then
                        udtSetting.FlareDepth = dr("FlareDepth")
                    End If
                    If Not IsDBNull(dr("StrapWidth")) Then
                        udtSetting.StrapWidth = dr("StrapWidth")
                    End If
                    If Not IsDBNull(dr("GodetHeight")) Then
                        udtSetting.GodetHeight = dr("GodetHeight")
                    End If
                    If Not IsDBNull(dr("RuffleWidth")) Then
                        udtSetting.RuffleWidth = dr("RuffleWidth")
                    End If
                    If Not IsDBNull(dr("RuffleGathers")) Then
                        udtSetting.RuffleGathers = dr("RuffleGathers")
                    End If
                    If Not IsDBNull(dr("FrontHemDepth")) Then
                        udtSetting.FrontHemDepth = dr("FrontHemDepth")
                    End If
                    If Not IsDBNull(dr("BackHemDepth")) Then
                        udtSetting.BackHemDepth = dr("BackHemDepth")
                    End If
                    If Not IsDBNull(dr("RaiseWaist")) Then
                        udtSetting.RaiseWaist = dr("RaiseWaist")
                    End If
                    If Not IsDBNull(dr("Blousing")) Then
                        udtSetting.Blousing = dr("Blousing")
                    End If
                    If Not IsDBNull(dr("ChestEase")) Then
                        udtSetting.ChestEase = dr("ChestEase")
                    End If
                    If Not IsDBNull(dr("WaistEase")) Then
                        udtSetting.WaistEase = dr("WaistEase")
                    End If
                    If Not IsDBNull(dr("HipEase")) Then
                        udtSetting.HipEase = dr("HipEase")
                    End If
                    If Not IsDBNull(dr("CrotchEase")) Then
                        udtSetting.CrotchEase = dr("CrotchEase")
                    End If
                    If Not IsDBNull(dr("SeamAll")) Then
                        udtSetting.SeamAll = dr("SeamAll")
                    End If
                    If Not IsDBNull(dr("HemWidth")) Then
                        udtSetting.HemWidth = dr("HemWidth")
                    End If
                    If Not IsDBNull(dr("FacingWidth")) Then
                        udtSetting.FacingWidth = dr("FacingWidth")
                    End If
                    If Not IsDBNull(dr("CfWaistDepth")) Then
                        udtSetting.CfWaistDepth = dr("CfWaistDepth")
                    End If
                    If Not IsDBNull(dr("CbWaistDepth")) Then
                        udtSetting.CbWaistDepth = dr("CbWaistDepth")
                    End If
                    If Not IsDBNull(dr("CrotchWidth")) Then
                        udtSetting.CrotchWidth = dr("CrotchWidth")
                    End If
                    If Not IsDBNull(dr("StretchType")) Then
                        udtSetting.StretchType = dr("StretchType")
                    End If
                    If Not IsDBNull(dr("YokeGathers")) Then
                        udtSetting.YokeGathers = dr("YokeGathers")
                    End If
                    If Not IsDBNull(dr("CollarBandWidth")) Then
                        udtSetting.CollarBandWidth = dr("CollarBandWidth")
                    End If
                    If Not IsDBNull(dr("FootLength")) Then
                        udtSetting.FootLength = dr("FootLength")
                    End If

                    ' As in LoadPMC5StyleRecord, the garment type is converted before the
                    ' existence checks, so those checks run on the converted state.
                    Call ConvertGarmentType(udtStyle.GarmentType)
                    ' VB And does not short-circuit, so CheckForStyleSettingsRecord is called even
                    ' when CheckForStyleRecord returns False. Switching to AndAlso would skip that
                    ' second call for unknown styles. The save happens only when the style is
                    ' present and its settings record is absent.
                    If CheckForStyleRecord() = True And CheckForStyleSettingsRecord() = False Then
                        Call SaveStyleSettings()
                    End If

                    ' Kept last in the pass, as in LoadPMC5StyleRecord, so the next pass reads the
                    ' next row.
                    iRowCnt += 1
                Next
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' A failure reports under LoadPMC5StyleSettings and ends this table's import. Settings
            ' saved from earlier rows remain.
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as LoadPMC5StyleSettings for the StyleSettings2 table, filling the
    ''' chest, neck, crotch and pocket fields of udtSetting and saving through SaveStyleSettings2.
    ''' gdCapDiff is not touched here, so it keeps whatever value the last StyleSettings row left.
    ''' udtSetting is replaced per row, so values read during the StyleSettings import are not
    ''' present while these rows are saved.
    ''' </summary>
    Friend Sub LoadPMC5StyleSettings2()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iRowCnt As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            SQL = "SELECT * FROM StyleSettings2"
            da = New SqlCeDataAdapter(SQL, cn)
            ' Fill loads all StyleSettings2 rows at once, and an empty table leaves the loop below
            ' unentered.
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(iRowCnt)
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' Only the name and garment type of udtStyle are read here. The udtSetting
                    ' fields below stay empty when a column is null.
                    If Not IsDBNull(dr("StyleName")) Then
                        udtStyle.StyleName = dr("StyleName")
                    End If
                    If Not IsDBNull(dr("GarmentType")) Then
                        udtStyle.GarmentType = dr("GarmentType")
                    End If

                    If Not IsDBNull(dr("FChestLevel")) Then
                        udtSetting.FChestLevel = dr("FChestLevel")
                    End If
                    If Not IsDBNull(dr("FChestWidth")) Then
                        udtSetting.FChestWidth = dr("FChestWidth")
                    End If
                    If Not IsDBNull(dr("BChestLevel")) Then
                        udtSetting.BChestLevel = dr("BChestLevel")
                    End If
                    If Not IsDBNull(dr("BChestWidth")) Then
                        udtSetting.BChestWidth = dr("BChestWidth")
                    End If
                    If Not IsDBNull(dr("FNeckHeight")) Then
                        udtSetting.FNeckHeight = dr("FNeckHeight")
                    End If
                    If Not IsDBNull(dr("FNeckWidth")) Then
                        udtSetting.FNeckWidth = dr("FNeckWidth")
                    End If
                    If Not IsDBNull(dr("BNeckHeight")) Then
                        udtSetting.BNeckHeight = dr("BNeckHeight")
                    End If
                    If Not IsDBNull(dr("BNeckWidth")) Then
                        udtSetting.BNeckWidth = dr("BNeckWidth")
                    End If
                    If Not IsDBNull(dr("FCrotchExt")) Then
                        udtSetting.FCrotchExt = dr("FCrotchExt")
                    End If
                    If Not IsDBNull(dr("BCrotchExt")) Then
                        udtSetting.BCrotchExt = dr("BCrotchExt")
                    End If
                    If Not IsDBNull(dr("FCrotchHeight")) Then
                        udtSetting.FCrotchHeight = dr("FCrotchHeight")
                    End If
                    If Not IsDBNull(dr("BCrotchHeight")) Then
                        udtSetting.BCrotchHeight = dr("BCrotchHeight")
                    End If
                    If Not IsDBNull(dr("FCrotchWidth")) Then
                        udtSetting.FCrotchWidth = dr("FCrotchWidth")
                    End If
                    If Not IsDBNull(dr("BCrotchWidth")) Then
                        udtSetting.BCrotchWidth = dr("BCrotchWidth")
                    End If
                    If Not IsDBNull(dr("LPocketHeight")) Then
                        udtSetting.LPocketHeight = dr("LPocketHeight")
                    End If
                    If Not IsDBNull(dr("LPocketWidth")) Then
                        udtSetting.LPocketWidth = dr("LPocketWidth")
                    End If
                    If Not IsDBNull(dr("UPocketHeight")) Then
                        udtSetting.UPocketHeight = dr("UPocketHeight")
                    End If
                    If Not IsDBNull(dr("UPocketWidth")) Then
                        udtSetting.UPocketWidth = dr("UPocketWidth")
                    End If
                    If Not IsDBNull(dr("UFlapHeight")) Then
                        ' The UFlapHeight column goes into a field spelled UFLapHeight. VB
                        ' identifiers ignore case, so this is the same member as UFlapHeight.
                        udtSetting.UFLapHeight = dr("UFlapHeight")
                    End If
                    If Not IsDBNull(dr("UFlapWidth")) Then
                        udtSetting.UFlapWidth = dr("UFlapWidth")
                    End If
                    If Not IsDBNull(dr("PktOpen")) Then
                        udtSetting.PktOpen = dr("PktOpen")
                    End If
                    If Not IsDBNull(dr("PktDepth")) Then
                        udtSetting.PktDepth = dr("PktDepth")
                    End If
                    If Not IsDBNull(dr("PktBag")) Then
                        ' PktBag is stored in BagDepth, the one pocket column here whose field
                        ' name differs from its column name.
                        udtSetting.BagDepth = dr("PktBag")
                    End If

                    Call ConvertGarmentType(udtStyle.GarmentType)
                    ' Both checks run for every row because And evaluates both sides. Only a known
                    ' style without a StyleSettings2 record reaches SaveStyleSettings2.
                    If CheckForStyleRecord() = True And CheckForStyleSettings2Record() = False Then
                        Call SaveStyleSettings2()
                    End If

                    iRowCnt += 1
                Next
            End If
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' Reports under LoadPMC5StyleSettings2 and ends this table. Rows saved before the
            ' failure stay saved.
            GeneralError(sProcName, ex)
        Finally
            ' The DataTable is disposed on both the normal and the error path.
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads every StyleText row into fresh udtStyle and udtStyleText records. It saves the text
    ''' through SaveStyleText only for a style CheckForStyleRecord finds and that has no text record
    ''' yet. Many columns share names with StyleOptions columns, but here they fill udtStyleText.
    ''' udtStyle gets only its name and type, and SaveStyleRecord is not called, so this table does
    ''' not replace a style's own options.
    ''' </summary>
    Friend Sub LoadPMC5StyleText()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iRowCnt As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            SQL = "SELECT * FROM StyleText"
            da = New SqlCeDataAdapter(SQL, cn)
            ' The whole StyleText table is loaded before any row is handled. An empty table
            ' imports nothing and reports no error.
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(iRowCnt)
                    udtStyle = New NewStyle
                    udtStyleText = New NewStyleText
                    ' udtStyle takes only the name and garment type from this row. A null
                    ' udtStyleText column leaves its field empty.
                    If Not IsDBNull(dr("StyleName")) Then
                        udtStyle.StyleName = dr("StyleName")
                    End If
                    If Not IsDBNull(dr("GarmentType")) Then
                        udtStyle.GarmentType = dr("GarmentType")
                    End If
                    If Not IsDBNull(dr("UStyle")) Then
                        udtStyleText.UStyle = dr("UStyle")
                    End If
                    If Not IsDBNull(dr("LStyle")) Then
                        udtStyleText.LStyle = dr("LStyle")
                    End If
                    If Not IsDBNull(dr("FNeckline")) Then
                        udtStyleText.FNeckline = dr("FNeckline")
                    End If
                    If Not IsDBNull(dr("BNeckline")) Then
                        udtStyleText.BNeckline = dr("BNeckline")
                    End If
                    If Not IsDBNull(dr("UClosure")) Then
                        udtStyleText.UClosure = dr("UClosure")
                    End If
                    If Not IsDBNull(dr("LClosure")) Then
                        udtStyleText.LClosure = dr("LClosure")
                    End If
                    If Not IsDBNull(dr("FrontDarts")) Then
                        udtStyleText.FDarts = dr("FrontDarts")
                    End If
                    If Not IsDBNull(dr("BackDarts")) Then
                        udtStyleText.BDarts = dr("BackDarts")
                    End If
                    If Not IsDBNull(dr("LWaistline")) Then
                        udtStyleText.LWaistline = dr("LWaistline")
                    End If
                    If Not IsDBNull(dr("LDarts")) Then
                        udtStyleText.LDarts = dr("LDarts")
                    End If
                    If Not IsDBNull(dr("LPocket")) Then
                        udtStyleText.LPocket = dr("LPocket")
                    End If
                    If Not IsDBNull(dr("UPocket")) Then
                        udtStyleText.UPocket = dr("UPocket")
                    End If
                    If Not IsDBNull(dr("LFlap")) Then
                        ' LFlap and UFlap fill LPocketFlap and UPocketFlap. Other renamed pairs in
                        ' this sub include Collar into CollarStyle, CollarShawl into ShawlType,
                        ' Silhouette into LeotardStyle and Stretch into StretchFactor.
                        udtStyleText.LPocketFlap = dr("LFlap")
                    End If
                    If Not IsDBNull(dr("UFlap")) Then
                        udtStyleText.UPocketFlap = dr("UFlap")
                    End If
                    If Not IsDBNull(dr("Collar")) Then
                        udtStyleText.CollarStyle = dr("Collar")
                    End If
                    If Not IsDBNull(dr("CollarRollType")) Then
                        udtStyleText.CollarRollType = dr("CollarRollType")
                    End If
                    If Not IsDBNull(dr("CollarStyleline")) Then
                        ' CollarStyleline in the test and CollarStyleLine in the read resolve to
                        ' one column through case-insensitive lookup.
                        udtStyleText.CollarStyleLine = dr("CollarStyleLine")
                    End If
                    If Not IsDBNull(dr("CollarNotchType")) Then
                        udtStyleText.NotchShape = dr("CollarNotchType")
                    End If
                    If Not IsDBNull(dr("CollarShawl")) Then
                        udtStyleText.ShawlType = dr("CollarShawl")
                    End If
                    If Not IsDBNull(dr("ULength")) Then
                        udtStyleText.ULength = dr("ULength")
                    End If
                    If Not IsDBNull(dr("SkirtLength")) Then
                        ' This table's column is SkirtLength, whereas StyleOptions uses
                        ' SkirtLengthOption for its like-named udtStyle field. The same split
                        ' applies to SheathLength, PantLength and SleeveLength, so the two tables'
                        ' column names cannot be swapped when editing.
                        udtStyleText.SkirtLenOption = dr("SkirtLength")
                    End If
                    If Not IsDBNull(dr("SheathLength")) Then
                        udtStyleText.SheathLenOption = dr("SheathLength")
                    End If
                    If Not IsDBNull(dr("PantLength")) Then
                        udtStyleText.PantLenOption = dr("PantLength")
                    End If
                    If Not IsDBNull(dr("FrontHemShape")) Then
                        udtStyleText.HemShape = dr("FrontHemShape")
                    End If
                    If Not IsDBNull(dr("HemlineTreatment")) Then
                        udtStyleText.HemlineTreatment = dr("HemlineTreatment")
                    End If
                    If Not IsDBNull(dr("HemlineSweep")) Then
                        udtStyleText.HemlineSweep = dr("HemlineSweep")
                    End If
                    If Not IsDBNull(dr("GodetStyle")) Then
                        udtStyleText.GodetStyle = dr("GodetStyle")
                    End If
                    If Not IsDBNull(dr("InsetPleats")) Then
                        udtStyleText.InsetPleats = dr("InsetPleats")
                    End If
                    If Not IsDBNull(dr("PantLegCut")) Then
                        udtStyleText.PantLegStyle = dr("PantLegCut")
                    End If
                    If Not IsDBNull(dr("LYoke")) Then
                        udtStyleText.LYoke = dr("LYoke")
                    End If
                    If Not IsDBNull(dr("SleeveStyle")) Then
                        udtStyleText.SleeveStyle = dr("SleeveStyle")
                    End If
                    If Not IsDBNull(dr("SleeveCuff")) Then
                        udtStyleText.SleeveCuff = dr("SleeveCuff")
                    End If
                    If Not IsDBNull(dr("SleeveLength")) Then
                        udtStyleText.SleeveLenOption = dr("SleeveLength")
                    End If
                    If Not IsDBNull(dr("SleeveGodetStyle")) Then
                        udtStyleText.SleeveGodetStyle = dr("SleeveGodetStyle")
                    End If
                    If Not IsDBNull(dr("SleevePlacket")) Then
                        udtStyleText.SleevePlacket = dr("SleevePlacket")
                    End If
                    If Not IsDBNull(dr("SleeveSeam")) Then
                        udtStyleText.SleeveSeam = dr("SleeveSeam")
                    End If
                    If Not IsDBNull(dr("SleevePleat")) Then
                        udtStyleText.SleevePleat = dr("SleevePleat")
                    End If
                    If Not IsDBNull(dr("SleeveHemShape")) Then
                        udtStyleText.SleeveHemShape = dr("SleeveHemShape")
                    End If
                    If Not IsDBNull(dr("SleeveRaglanStyle")) Then
                        udtStyleText.RaglanStyle = dr("SleeveRaglanStyle")
                    End If
                    If Not IsDBNull(dr("NumTiers")) Then
                        udtStyleText.NumTiers = dr("NumTiers")
                    End If
                    If Not IsDBNull(dr("NumGores")) Then
                        udtStyleText.NumGores = dr("NumGores")
                    End If
                    If Not IsDBNull(dr("SkirtWrapShape")) Then
                        udtStyleText.SkirtWrapShape = dr("SkirtWrapShape")
                    End If
                    If Not IsDBNull(dr("SkirtFlounce")) Then
                        udtStyleText.SkirtFlounce = dr("SkirtFlounce")
                    End If
                    If Not IsDBNull(dr("CrotchCut")) Then
                        udtStyleText.CrotchCut = dr("CrotchCut")
                    End If
                    If Not IsDBNull(dr("PantsHemline")) Then
                        udtStyleText.PantsHemline = dr("PantsHemline")
                    End If
                    If Not IsDBNull(dr("CbBackStyle")) Then
                        udtStyleText.CbBackStyle = dr("CbBackStyle")
                    End If
                    If Not IsDBNull(dr("PeplumStyle")) Then
                        udtStyleText.PeplumStyle = dr("PeplumStyle")
                    End If
                    If Not IsDBNull(dr("Lining")) Then
                        udtStyleText.Lining = dr("Lining")
                    End If
                    If Not IsDBNull(dr("MidriffStyle")) Then
                        udtStyleText.MidriffStyle = dr("MidriffStyle")
                    End If
                    If Not IsDBNull(dr("KimonoStyle")) Then
                        udtStyleText.KimonoStyle = dr("KimonoStyle")
                    End If
                    If Not IsDBNull(dr("LeotardLegStyle")) Then
                        udtStyleText.LeotardLegStyle = dr("LeotardLegStyle")
                    End If
                    If Not IsDBNull(dr("Silhouette")) Then
                        udtStyleText.LeotardStyle = dr("Silhouette")
                    End If
                    If Not IsDBNull(dr("WaistFit")) Then
                        udtStyleText.WaistFit = dr("WaistFit")
                    End If
                    If Not IsDBNull(dr("Stretch")) Then
                        udtStyleText.StretchFactor = dr("Stretch")
                    End If
                    If Not IsDBNull(dr("YokeStyle")) Then
                        udtStyleText.YokeStyle = dr("YokeStyle")
                    End If
                    If Not IsDBNull(dr("YokeSeam")) Then
                        udtStyleText.YokeSeam = dr("YokeSeam")
                    End If

                    ' The garment type is converted before the checks, matching the other three
                    ' imports.
                    Call ConvertGarmentType(udtStyle.GarmentType)
                    ' And evaluates CheckForStyleTextRecord even for unknown styles. Only a known
                    ' style without a text record reaches SaveStyleText, so text for an existing
                    ' record is never overwritten here.
                    If CheckForStyleRecord() = True And CheckForStyleTextRecord() = False Then
                        Call SaveStyleText()
                    End If

                    ' Must stay the final statement so iRowCnt tracks the loop's row.
                    iRowCnt += 1
                Next
            End If
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' Reports under LoadPMC5StyleText and stops this table. Text already saved from
            ' earlier rows is kept.
            GeneralError(sProcName, ex)
        Finally
            ' Finally disposes the DataTable whether the loop ends normally or through the Catch.
            dt.Dispose()
        End Try

    End Sub

End Module
