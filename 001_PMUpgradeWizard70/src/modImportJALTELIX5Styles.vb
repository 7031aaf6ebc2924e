' Four Friend procedures share one pattern. Each builds an adapter on the connection string in
' gsChartsFrom, fills a DataTable with every row of one source table, and copies each row's
' non-NULL columns into module-level shared values: udtStyle, udtSetting, udtMeas, gdCapDiff and
' udtStyleText. The check and save routines they call take no arguments, so a row reaches them
' only through those shared values, and the order of steps inside each loop matters. Only the
' style-record procedure also looks for front and back photo files under gsPMPath. An exception
' ends the current procedure's loop, is reported through GeneralError with the procedure's name,
' and the table is disposed in Finally.
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Reflection.MethodBase
''' <summary>
''' Copies style data from the older database at gsChartsFrom into the current one. Each Load method
''' reads one source table, fills the shared style structures one row at a time, and saves only what
''' the target lacks. LoadJALTELIX5StyleRecord must run before the three settings and text loaders. They
''' save a row only when CheckForStyleRecord finds the style already present.
''' </summary>
Module modImportJALTELIX5Styles
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    Private bRecordExists As Boolean
    Private sMsg As String
    Private iResponse As Integer
    Private strSQL As String
    Private sNodeText As String = ""


    ''' <summary>
    ''' Reads every StyleOptions row into a fresh udtStyle and adds the style when
    ''' CheckForStyleRecord reports it missing, then saves or updates its photo records. The photo
    ''' step sits outside that check, so it also runs for styles the target already had.
    ''' </summary>
    Friend Sub LoadJALTELIX5StyleRecord()
        ' The connection is built but never opened here. SqlCeDataAdapter.Fill opens a closed
        ' connection itself and closes it again when it finishes, so no Open or Close call is
        ' needed around it.
        Dim conDB As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        ' i counts the rows already processed and indexes Sizes.Rows inside the For Each. It
        ' starts at 0 so that it matches the first row.
        Dim i As Integer = 0


        Dim pDr As DataRow
        ' Sizes holds the whole source table in memory. Finally disposes it whether the loop
        ' completes or an exception stops it.
        Dim Sizes As DataTable = New DataTable
        Dim sdaSizes As SqlCeDataAdapter

        Try
            ' Every column is selected, and each column read below is looked up by name. If the
            ' source table lacks any one of them, the first row throws before its save is reached,
            ' and nothing from this table is imported.
            sSQL = "SELECT * FROM StyleOptions"
            sdaSizes = New SqlCeDataAdapter(sSQL, conDB)

            ' Fill loads all rows before any row is processed, so the source connection is already
            ' closed again while the target is being written.
            sdaSizes.Fill(Sizes)

            ' An empty source table takes the empty branch, and the procedure ends with nothing
            ' saved and no message shown.
            If Sizes.Rows.Count = 0 Then

            Else
                ' udtStyle starts afresh for each row. Each field is set only when its column is
                ' not NULL, so a NULL column leaves the field empty.
                For Each pDr In Sizes.Rows
                    ' The row fetched by index is the same row For Each just supplied, as long as
                    ' i rises exactly once per pass. For example, on the third pass i is 2 and
                    ' Sizes.Rows(2) is the third row. A Continue For placed before the increment
                    ' at the bottom would make later passes read a different row from the one For
                    ' Each is on.
                    pDr = Sizes.Rows(i)
                    udtStyle = New NewStyle

                    ' StyleName and GarmentType together appear to identify the style for the
                    ' checks and saves below.
                    If Not System.DBNull.Value.Equals(pDr("StyleName")) Then _
                        udtStyle.StyleName = CType(pDr("StyleName"), String)

                    ' GarmentType is read as an Integer and later passed to ConvertGarmentType
                    ' before the existence check.
                    If Not System.DBNull.Value.Equals(pDr("GarmentType")) Then _
                        udtStyle.GarmentType = CType(pDr("GarmentType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("DateEntered")) Then _
                        udtStyle.DateEntered = CType(pDr("DateEntered"), String)

                    ' Boolean columns are converted with CType. A NULL column leaves the field at
                    ' the default it has after New NewStyle.
                    If Not System.DBNull.Value.Equals(pDr("WildStyle")) Then _
                        udtStyle.WildStyle = CType(pDr("WildStyle"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("Active")) Then _
                        udtStyle.StyleActive = CType(pDr("Active"), Boolean)

                    ' UStyle and LStyle are kept as Integers here. LoadJALTELIX5StyleText reads
                    ' columns with the same names as text into udtStyleText.
                    If Not System.DBNull.Value.Equals(pDr("UStyle")) Then _
                        udtStyle.UStyle = CType(pDr("UStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("LStyle")) Then _
                        udtStyle.LStyle = CType(pDr("LStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("ULength")) Then _
                        udtStyle.ULength = CType(pDr("ULength"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("LWaist")) Then _
                        udtStyle.LWaist = CType(pDr("LWaist"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("FNeckline")) Then _
                        udtStyle.FNeckline = CType(pDr("FNeckline"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("BNeckline")) Then _
                        udtStyle.BNeckline = CType(pDr("BNeckline"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("UClosure")) Then _
                        udtStyle.UClosure = CType(pDr("UClosure"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("LClosure")) Then _
                        udtStyle.LClosure = CType(pDr("LClosure"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumFWaistDarts")) Then _
                        udtStyle.NumFWaistDarts = CType(pDr("NumFWaistDarts"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumBWaistDarts")) Then _
                        udtStyle.NumBWaistDarts = CType(pDr("NumBWaistDarts"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumFTorsoDarts")) Then _
                        udtStyle.NumFTorsoDarts = CType(pDr("NumFTorsoDarts"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumBTorsoDarts")) Then _
                        udtStyle.NumBTorsoDarts = CType(pDr("NumBTorsoDarts"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("FWaistPleats")) Then _
                        udtStyle.FWaistPleats = CType(pDr("FWaistPleats"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("BWaistPleats")) Then _
                        udtStyle.BWaistPleats = CType(pDr("BWaistPleats"), Boolean)

                    ' Source column names and udtStyle field names do not always match. FrontDarts
                    ' goes to FDarts and BackDarts to BDarts, so a search by field name alone will
                    ' not find the column.
                    If Not System.DBNull.Value.Equals(pDr("FrontDarts")) Then _
                        udtStyle.FDarts = CType(pDr("FrontDarts"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("BackDarts")) Then _
                        udtStyle.BDarts = CType(pDr("BackDarts"), Integer)

                    ' SFBoxPleat is copied into SsBoxPleat. The two names differ, so keep this
                    ' pairing if either side is renamed.
                    If Not System.DBNull.Value.Equals(pDr("SFBoxPleat")) Then _
                        udtStyle.SsBoxPleat = CType(pDr("SFBoxPleat"), Boolean)

                    ' The NULL check names CfBoxPleat and the read names CFBoxPleat. DataRow looks
                    ' a column up by exact case first and then without regard to case. Both names
                    ' therefore refer to one column, provided the table has no two columns whose
                    ' names differ only in case.
                    If Not System.DBNull.Value.Equals(pDr("CfBoxPleat")) Then _
                        udtStyle.CFBoxPleat = CType(pDr("CFBoxPleat"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("CbBoxPleat")) Then _
                        udtStyle.CbBoxPleat = CType(pDr("CbBoxPleat"), Boolean)

                    ' FWaistShape and BWaistShape fill the fields FWaistStyle and BWaistStyle.
                    If Not System.DBNull.Value.Equals(pDr("FWaistShape")) Then _
                        udtStyle.FWaistStyle = CType(pDr("FWaistShape"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("BWaistShape")) Then _
                        udtStyle.BWaistStyle = CType(pDr("BWaistShape"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("CrotchCut")) Then _
                        udtStyle.CrotchCut = CType(pDr("CrotchCut"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SkortPanel")) Then _
                        udtStyle.SkortPanel = CType(pDr("SkortPanel"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("CollarStyle")) Then _
                        udtStyle.CollarStyle = CType(pDr("CollarStyle"), Integer)

                    ' CollarStyleline and CollarStyleLine differ only in case and resolve to the
                    ' same column, as with the box pleat above.
                    If Not System.DBNull.Value.Equals(pDr("CollarStyleline")) Then _
                        udtStyle.CollarStyleLine = CType(pDr("CollarStyleLine"), Integer)

                    ' CollarShawlType fills ShawlType, and CollarNotchType below fills NotchShape.
                    If Not System.DBNull.Value.Equals(pDr("CollarShawlType")) Then _
                        udtStyle.ShawlType = CType(pDr("CollarShawlType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("CollarNotchType")) Then _
                        udtStyle.NotchShape = CType(pDr("CollarNotchType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("CollarRollType")) Then _
                        udtStyle.CollarRollType = CType(pDr("CollarRollType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveStyle")) Then _
                    udtStyle.SleeveStyle = CType(pDr("SleeveStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCuff")) Then _
                    udtStyle.SleeveCuff = CType(pDr("SleeveCuff"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleevePlacket")) Then _
                    udtStyle.SleevePlacket = CType(pDr("SleevePlacket"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveHemShape")) Then _
                    udtStyle.SleeveHemShape = CType(pDr("SleeveHemShape"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveGodetStyle")) Then _
                    udtStyle.SleeveGodetStyle = CType(pDr("SleeveGodetStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleevePleat")) Then _
                    udtStyle.SleevePleat = CType(pDr("SleevePleat"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveSeam")) Then _
                    udtStyle.SleeveSeam = CType(pDr("SleeveSeam"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveRaglanStyle")) Then _
                    udtStyle.RaglanStyle = CType(pDr("SleeveRaglanStyle"), Integer)

                    ' NumTiers and NumGores are held as Integers. If a stored value had a
                    ' fraction, CType would round it rather than cut it off.
                    If Not System.DBNull.Value.Equals(pDr("NumTiers")) Then _
                        udtStyle.NumTiers = CType(pDr("NumTiers"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumGores")) Then _
                        udtStyle.NumGores = CType(pDr("NumGores"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SkirtWrapShape")) Then _
                        udtStyle.SkirtWrapShape = CType(pDr("SkirtWrapShape"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SkirtFlounce")) Then _
                        udtStyle.SkirtFlounce = CType(pDr("SkirtFlounce"), Integer)

                    ' The four length-option columns fill fields ending in LenOption rather than
                    ' LengthOption.
                    If Not System.DBNull.Value.Equals(pDr("SleeveLengthOption")) Then _
                        udtStyle.SleeveLenOption = CType(pDr("SleeveLengthOption"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SkirtLengthOption")) Then _
                        udtStyle.SkirtLenOption = CType(pDr("SkirtLengthOption"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SheathLengthOption")) Then _
                        udtStyle.SheathLenOption = CType(pDr("SheathLengthOption"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("PantLengthOption")) Then _
                        udtStyle.PantLenOption = CType(pDr("PantLengthOption"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("PeplumStyle")) Then _
                    udtStyle.PeplumStyle = CType(pDr("PeplumStyle"), Integer)

                    ' BeltFront and BeltBack fill BeltedFront and BeltedBack.
                    If Not System.DBNull.Value.Equals(pDr("BeltFront")) Then _
                    udtStyle.BeltedFront = CType(pDr("BeltFront"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("BeltBack")) Then _
                        udtStyle.BeltedBack = CType(pDr("BeltBack"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("ArmholeType")) Then _
                        udtStyle.ArmholeType = CType(pDr("ArmholeType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("Styleline")) Then _
                        udtStyle.Styleline = CType(pDr("Styleline"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("CbBackStyle")) Then _
                        udtStyle.CbBackStyle = CType(pDr("CbBackStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("InsetPleats")) Then _
                        udtStyle.InsetPleats = CType(pDr("InsetPleats"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("NumPleats")) Then _
                        udtStyle.NumPleats = CType(pDr("NumPleats"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("MidriffStyle")) Then _
                        udtStyle.MidriffStyle = CType(pDr("MidriffStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("BeltLoops")) Then _
                        udtStyle.BeltLoops = CType(pDr("BeltLoops"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("KimonoStyle")) Then _
                        udtStyle.KimonoStyle = CType(pDr("KimonoStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("LPocket")) Then _
                        udtStyle.LPocket = CType(pDr("LPocket"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("HemlineSweep")) Then _
                        udtStyle.HemlineSweep = CType(pDr("HemlineSweep"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("HemlineTreatment")) Then _
                        udtStyle.HemlineTreatment = CType(pDr("HemlineTreatment"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("FKickPleat")) Then _
                        udtStyle.FKickPleat = CType(pDr("FKickPleat"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("BKickPleat")) Then _
                        udtStyle.BKickPleat = CType(pDr("BKickPleat"), Boolean)

                    ' FrontHemShape is the only hem-shape column read here, and it fills HemShape.
                    If Not System.DBNull.Value.Equals(pDr("FrontHemShape")) Then _
                        udtStyle.HemShape = CType(pDr("FrontHemShape"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("GodetStyle")) Then _
                        udtStyle.GodetStyle = CType(pDr("GodetStyle"), Integer)

                    ' LegCut fills PantLegStyle.
                    If Not System.DBNull.Value.Equals(pDr("LegCut")) Then _
                    udtStyle.PantLegStyle = CType(pDr("LegCut"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("WildCut")) Then _
                        udtStyle.WildCut = CType(pDr("WildCut"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("PantsHemline")) Then _
                        udtStyle.PantsHemline = CType(pDr("PantsHemline"), Integer)

                    ' FrontView and BackView are appended to PhotosPath below, so they are
                    ' expected to be file names relative to that folder.
                    If Not System.DBNull.Value.Equals(pDr("FrontView")) Then _
                        udtStyle.FrontView = CType(pDr("FrontView"), String)

                    If Not System.DBNull.Value.Equals(pDr("BackView")) Then _
                        udtStyle.BackView = CType(pDr("BackView"), String)

                    ' Notes and Description are copied as stored. An empty string in the source is
                    ' kept as an empty string, because only NULL is skipped.
                    If Not System.DBNull.Value.Equals(pDr("Notes")) Then _
                        udtStyle.Notes = CType(pDr("Notes"), String)

                    If Not System.DBNull.Value.Equals(pDr("Description")) Then _
                        udtStyle.Description = CType(pDr("Description"), String)

                    If Not System.DBNull.Value.Equals(pDr("FYoke")) Then _
                        udtStyle.FYoke = CType(pDr("FYoke"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("BYoke")) Then _
                        udtStyle.BYoke = CType(pDr("BYoke"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("YokeStyle")) Then _
                        udtStyle.YokeStyle = CType(pDr("YokeStyle"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("YokeSeam")) Then _
                        udtStyle.YokeSeam = CType(pDr("YokeSeam"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("CollarBand")) Then _
                        udtStyle.CollarBand = CType(pDr("CollarBand"), Boolean)

                    If Not System.DBNull.Value.Equals(pDr("WaistFit")) Then _
                        udtStyle.WaistFit = CType(pDr("WaistFit"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("InsetPanel")) Then _
                        udtStyle.InsetPanel = CType(pDr("InsetPanel"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("Ruching")) Then _
                        udtStyle.Ruching = CType(pDr("Ruching"), Boolean)

                    ' ConvertGarmentType runs after every column is read and before
                    ' CheckForStyleRecord. Whatever it does with the garment type is therefore in
                    ' place for the check and the save.
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' SaveStyleRecord runs only when CheckForStyleRecord returns False. A style
                    ' the check finds keeps the fields it already had, and this row's values for
                    ' it are not written.
                    If CheckForStyleRecord() = False Then _
                        SaveStyleRecord()

                    Dim PhotosPath As String
                    ' PhotosPath depends only on gsPMPath and ends in a backslash. A view name
                    ' such as front.jpg becomes gsPMPath\Summaries\Photos\front.jpg.
                    PhotosPath = gsPMPath & "\Summaries\Photos\"

                    ' A NULL FrontView column leaves the field Nothing. The Visual Basic =
                    ' operator treats Nothing as equal to an empty string, so both cases skip the
                    ' photo step without calling File.Exists.
                    If Not udtStyle.FrontView = "" Then
                        ' A view name whose file is not in the photos folder is skipped without a
                        ' message, and no photo record is created or updated for it.
                        If File.Exists(PhotosPath & udtStyle.FrontView) Then
                            ' The argument 1 marks the front view here, and 2 marks the back view
                            ' below.
                            If CheckForStylePhotos() = False Then
                                SaveStylePhotos(1)
                            Else
                                UpdateStylePhotos(1)
                            End If
                        End If
                    End If
                    ' The back view gets its own CheckForStylePhotos call, made after any
                    ' front-view save. When both files exist and there was no photo record, the
                    ' front save runs first. The back check can then find that record and update
                    ' it with view 2 instead of saving a second one.
                    If Not udtStyle.BackView = "" Then
                        If File.Exists(PhotosPath & udtStyle.BackView) Then
                            If CheckForStylePhotos() = False Then
                                SaveStylePhotos(2)
                            Else
                                UpdateStylePhotos(2)
                            End If
                        End If
                    End If

                    ' i rises once per pass, at the end of the body. This keeps Sizes.Rows(i) in
                    ' step with the row For Each supplied.
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            ' An exception from a missing column, a failed cast or a called routine lands here and
            ' ends the loop. Rows after the failing one are not imported, and rows handled before
            ' it are not rolled back here.
            Dim sProcName As String = GetCurrentMethod().Name
            ' The procedure name comes from GetCurrentMethod through reflection, so the report
            ' names the procedure that failed.
            GeneralError(sProcName, ex)
        Finally
            ' Only the DataTable is disposed here. This runs after normal completion and after an
            ' error alike.
            Sizes.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Reads StyleSettings rows into udtSetting, the two bust point values into udtMeas and the cap
    ''' difference into gdCapDiff. A settings record is saved only for a style the target already
    ''' has and that has no settings record yet, so rows for styles missing from the target are
    ''' dropped.
    ''' </summary>
    Friend Sub LoadJALTELIX5StyleSettings()
        Dim conDB As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        Dim i As Integer = 0


        Dim pDr As DataRow
        Dim Sizes As DataTable = New DataTable
        Dim sdaSizes As SqlCeDataAdapter

        Try
            ' Every column named below must exist in StyleSettings, as with StyleOptions;
            ' otherwise the first row throws before anything is saved.
            sSQL = "SELECT * FROM StyleSettings"
            sdaSizes = New SqlCeDataAdapter(sSQL, conDB)

            sdaSizes.Fill(Sizes)

            ' With an empty table the loop never runs, and udtSetting, udtMeas and gdCapDiff stay
            ' as earlier code left them, because the resets happen only inside the loop.
            If Sizes.Rows.Count = 0 Then

            Else
                ' The loop keeps the same shape as in LoadJALTELIX5StyleRecord: i rises once at
                ' the bottom, so Sizes.Rows(i) stays on the row For Each supplied.
                For Each pDr In Sizes.Rows
                    pDr = Sizes.Rows(i)
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' udtMeas is reset too, because the BustPtVert and BustPtHorz columns are
                    ' stored there and not in udtSetting.
                    udtMeas = New Measures
                    ' gdCapDiff is not part of any structure. This explicit 0 is the value a row
                    ' with a NULL CapDiff column is left with.
                    gdCapDiff = 0

                    ' The name and garment type go into udtStyle, not udtSetting.
                    ' CheckForStyleRecord below must see this row's style, not the last one left
                    ' from LoadJALTELIX5StyleRecord.
                    If Not System.DBNull.Value.Equals(pDr("StyleName")) Then _
                        udtStyle.StyleName = CType(pDr("StyleName"), String)

                    If Not System.DBNull.Value.Equals(pDr("GarmentType")) Then _
                        udtStyle.GarmentType = CType(pDr("GarmentType"), Integer)

                    ' udtSetting starts afresh for each row, so a NULL column leaves the field
                    ' empty, as in LoadJALTELIX5StyleRecord.
                    If Not System.DBNull.Value.Equals(pDr("BustCupAdj")) Then _
                        udtSetting.BustCupAdj = CType(pDr("BustCupAdj"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FNeckDepth")) Then _
                        udtSetting.FNeckDepth = CType(pDr("FNeckDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BNeckDepth")) Then _
                        udtSetting.BNeckDepth = CType(pDr("BNeckDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NeckWidth")) Then _
                        udtSetting.NeckWidth = CType(pDr("NeckWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NeckPoint")) Then _
                        udtSetting.NeckPoint = CType(pDr("NeckPoint"), Double)

                    ' FinLength and the skirt, pants and sheath finished lengths are converted to
                    ' Integer, unlike most settings here, which are Double. If a stored value had
                    ' a fraction, CType would round it to the nearest whole number, with halves
                    ' going to the even number: 2.5 becomes 2 and 3.5 becomes 4.
                    If Not System.DBNull.Value.Equals(pDr("FinLength")) Then _
                        udtSetting.FinLength = CType(pDr("FinLength"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SktFinLength")) Then _
                    udtSetting.SktFinLength = CType(pDr("SktFinLength"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("PantsFinLength")) Then _
                    udtSetting.PantsFinLength = CType(pDr("PantsFinLength"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SheathFinLength")) Then _
                    udtSetting.SheathFinLength = CType(pDr("SheathFinLength"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("ShoulderHeight")) Then _
                        udtSetting.ShoulderHeight = CType(pDr("ShoulderHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("ShoulderLength")) Then _
                        udtSetting.ShoulderLength = CType(pDr("ShoulderLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("ShoulderPoint")) Then _
                        udtSetting.ShoulderPoint = CType(pDr("ShoulderPoint"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FYokeDepth")) Then _
                        udtSetting.FYokeDepth = CType(pDr("FYokeDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BYokeDepth")) Then _
                        udtSetting.BYokeDepth = CType(pDr("BYokeDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("ButtonWidth")) Then _
                        udtSetting.ButtonWidth = CType(pDr("ButtonWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CollarSpread")) Then _
                        udtSetting.CollarSpread = CType(pDr("CollarSpread"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CollarPoint")) Then _
                        udtSetting.CollarPoint = CType(pDr("CollarPoint"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CollarWidth")) Then _
                        udtSetting.CollarWidth = CType(pDr("CollarWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NotchDepth")) Then _
                        udtSetting.NotchDepth = CType(pDr("NotchDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NotchAngle")) Then _
                        udtSetting.NotchAngle = CType(pDr("NotchAngle"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NotchWidth")) Then _
                        udtSetting.NotchWidth = CType(pDr("NotchWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PeakDepth")) Then _
                        udtSetting.PeakDepth = CType(pDr("PeakDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LapelWidth")) Then _
                        udtSetting.LapelWidth = CType(pDr("LapelWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LapelAngle")) Then _
                        udtSetting.LapelAngle = CType(pDr("LapelAngle"), Double)

                    If Not System.DBNull.Value.Equals(pDr("NotchPoint")) Then _
                        udtSetting.NotchPoint = CType(pDr("NotchPoint"), Double)

                    ' ArmDepth is stored in ArmDropSetting.
                    If Not System.DBNull.Value.Equals(pDr("ArmDepth")) Then _
                        udtSetting.ArmDropSetting = CType(pDr("ArmDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("TummyAdj")) Then _
                    udtSetting.TummyAdj = CType(pDr("TummyAdj"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveGathers")) Then _
                    udtSetting.SleeveGathers = CType(pDr("SleeveGathers"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveHemCir")) Then _
                    udtSetting.SleeveHemCir = CType(pDr("SleeveHemCir"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveLength")) Then _
                    udtSetting.SleeveLength = CType(pDr("SleeveLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCapHeight")) Then _
                    udtSetting.SleeveCapHeight = CType(pDr("SleeveCapHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveHemWidth")) Then _
                    udtSetting.SleeveHemWidth = CType(pDr("SleeveHemWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveElbowDepth")) Then _
                    udtSetting.SleeveElbowDepth = CType(pDr("SleeveElbowDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveElbowCir")) Then _
                    udtSetting.SleeveElbowCir = CType(pDr("SleeveElbowCir"), Double)

                    ' SleeveFlare is read as an Integer, while the sleeve settings around it are
                    ' Double.
                    If Not System.DBNull.Value.Equals(pDr("SleeveFlare")) Then _
                    udtSetting.SleeveFlare = CType(pDr("SleeveFlare"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCuffWidth")) Then _
                    udtSetting.SleeveCuffWidth = CType(pDr("SleeveCuffWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCuffLength")) Then _
                    udtSetting.SleeveCuffLength = CType(pDr("SleeveCuffLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleevePleatWidth")) Then _
                    udtSetting.SleevePleatWidth = CType(pDr("SleevePleatWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCapEase")) Then _
                    udtSetting.SleeveCapEase = CType(pDr("SleeveCapEase"), Double)

                    ' CapDiff is written to the global gdCapDiff rather than to a udtSetting
                    ' field. After the loop, gdCapDiff holds the last row's value, or 0 if that
                    ' row's column was NULL.
                    If Not System.DBNull.Value.Equals(pDr("CapDiff")) Then _
                        gdCapDiff = CType(pDr("CapDiff"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CfExtension")) Then _
                        udtSetting.CfExtension = CType(pDr("CfExtension"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CbExtension")) Then _
                        udtSetting.CbExtension = CType(pDr("CbExtension"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FDartPosition")) Then _
                        udtSetting.FDartPosition = CType(pDr("FDartPosition"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BDartPosition")) Then _
                    udtSetting.BDartPosition = CType(pDr("BDartPosition"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BTorsoDartPosition")) Then _
                    udtSetting.BTorsoDartPosition = CType(pDr("BTorsoDartPosition"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LFDartLength")) Then _
                    udtSetting.LFDartLength = CType(pDr("LFDartLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LBDartLength")) Then _
                    udtSetting.LBDartLength = CType(pDr("LBDartLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("UFDartLength")) Then _
                    udtSetting.UFDartLength = CType(pDr("UFDartLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("UBDartLength")) Then _
                    udtSetting.UBDartLength = CType(pDr("UBDartLength"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BShoulderDartLength")) Then _
                    udtSetting.BShoulderDartLength = CType(pDr("BShoulderDartLength"), Double)

                    ' FShoulderDart fills ShoulderDartPos.
                    If Not System.DBNull.Value.Equals(pDr("FShoulderDart")) Then _
                    udtSetting.ShoulderDartPos = CType(pDr("FShoulderDart"), Double)

                    ' The two bust point columns go to udtMeas: BustPtVert to BustShld and
                    ' BustPtHorz to BustApex.
                    If Not System.DBNull.Value.Equals(pDr("BustPtVert")) Then _
                        udtMeas.BustShld = CType(pDr("BustPtVert"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BustPtHorz")) Then _
                        udtMeas.BustApex = CType(pDr("BustPtHorz"), Double)

                    If Not System.DBNull.Value.Equals(pDr("DartOverride")) Then _
                    udtSetting.DartOverride = CType(pDr("DartOverride"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SideArmPoint")) Then _
                    udtSetting.SideArmPoint = CType(pDr("SideArmPoint"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SideWaistPoint")) Then _
                    udtSetting.SideWaistPoint = CType(pDr("SideWaistPoint"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SideHipPoint")) Then _
                    udtSetting.SideHipPoint = CType(pDr("SideHipPoint"), Double)

                    ' SsMove is checked and SSMove is read. The names differ only in case and
                    ' resolve to the same column, as in LoadJALTELIX5StyleRecord.
                    If Not System.DBNull.Value.Equals(pDr("SsMove")) Then _
                        udtSetting.SSMove = CType(pDr("SSMove"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CfDrop")) Then _
                    udtSetting.CfDrop = CType(pDr("CfDrop"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CbDrop")) Then _
                    udtSetting.CbDrop = CType(pDr("CbDrop"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SsDrop")) Then _
                    udtSetting.SsDrop = CType(pDr("SsDrop"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PantCuffWidth")) Then _
                    udtSetting.PantCuffWidth = CType(pDr("PantCuffWidth"), Double)

                    ' PantHemCir is one of several Integer conversions placed among Double
                    ' settings, along with PantPanelWidth, PantFlare, HemFlare, FlareDepth and the
                    ' hem depths. A fractional stored value would be rounded as described for
                    ' FinLength.
                    If Not System.DBNull.Value.Equals(pDr("PantHemCir")) Then _
                        udtSetting.PantHemCir = CType(pDr("PantHemCir"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("KneeCir")) Then _
                        udtSetting.KneeCir = CType(pDr("KneeCir"), Double)

                    If Not System.DBNull.Value.Equals(pDr("KneeDepth")) Then _
                    udtSetting.KneeDepth = CType(pDr("KneeDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PantPanelWidth")) Then _
                        udtSetting.PantPanelWidth = CType(pDr("PantPanelWidth"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("PantFlare")) Then _
                        udtSetting.PantFlare = CType(pDr("PantFlare"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("SkirtYokeDepth")) Then _
                        udtSetting.BYokeDepth = CType(pDr("SkirtYokeDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SkirtGathers")) Then _
                        udtSetting.SkirtGathers = CType(pDr("SkirtGathers"), Double)

                    If Not System.DBNull.Value.Equals(pDr("HemFlare")) Then _
                        udtSetting.HemFlare = CType(pDr("HemFlare"), Integer)

                    ' Waistband fills WaistbandWidth.
                    If Not System.DBNull.Value.Equals(pDr("Waistband")) Then _
                        udtSetting.WaistbandWidth = CType(pDr("Waistband"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PleatWidth")) Then _
                        udtSetting.PleatWidth = CType(pDr("PleatWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("KickPleatHeight")) Then _
                    udtSetting.KickPleatHeight = CType(pDr("KickPleatHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("HipShape")) Then _
                        udtSetting.HipShape = CType(pDr("HipShape"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LowWaist")) Then _
                        udtSetting.LowWaist = CType(pDr("LowWaist"), Double)

                    If Not System.DBNull.Value.Equals(pDr("HipDepth")) Then _
                        udtSetting.HipDepth = CType(pDr("HipDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FlareDepth")) Then _
                        udtSetting.FlareDepth = CType(pDr("FlareDepth"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("StrapWidth")) Then _
                        udtSetting.StrapWidth = CType(pDr("StrapWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("GodetHeight")) Then _
                        udtSetting.GodetHeight = CType(pDr("GodetHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("RuffleWidth")) Then _
                        udtSetting.RuffleWidth = CType(pDr("RuffleWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("RuffleGathers")) Then _
                        udtSetting.RuffleGathers = CType(pDr("RuffleGathers"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FrontHemDepth")) Then _
                        udtSetting.FrontHemDepth = CType(pDr("FrontHemDepth"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("BackHemDepth")) Then _
                        udtSetting.BackHemDepth = CType(pDr("BackHemDepth"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("RaiseWaist")) Then _
                        udtSetting.RaiseWaist = CType(pDr("RaiseWaist"), Double)

                    If Not System.DBNull.Value.Equals(pDr("Blousing")) Then _
                        udtSetting.Blousing = CType(pDr("Blousing"), Integer)

                    ' The ease values are read as Double and copied unchanged, since no unit
                    ' conversion happens anywhere in this import.
                    If Not System.DBNull.Value.Equals(pDr("ChestEase")) Then _
                        udtSetting.ChestEase = CType(pDr("ChestEase"), Double)

                    If Not System.DBNull.Value.Equals(pDr("WaistEase")) Then _
                        udtSetting.WaistEase = CType(pDr("WaistEase"), Double)

                    If Not System.DBNull.Value.Equals(pDr("HipEase")) Then _
                        udtSetting.HipEase = CType(pDr("HipEase"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CrotchEase")) Then _
                        udtSetting.CrotchEase = CType(pDr("CrotchEase"), Double)

                    If Not System.DBNull.Value.Equals(pDr("SeamAll")) Then _
                        udtSetting.SeamAll = CType(pDr("SeamAll"), Double)

                    If Not System.DBNull.Value.Equals(pDr("HemWidth")) Then _
                        udtSetting.HemWidth = CType(pDr("HemWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FacingWidth")) Then _
                        udtSetting.FacingWidth = CType(pDr("FacingWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CfWaistDepth")) Then _
                    udtSetting.CfWaistDepth = CType(pDr("CfWaistDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CbWaistDepth")) Then _
                    udtSetting.CbWaistDepth = CType(pDr("CbWaistDepth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BraHeight")) Then _
                        udtSetting.BraHeight = CType(pDr("BraHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CrotchWidth")) Then _
                    udtSetting.CrotchWidth = CType(pDr("CrotchWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("StretchType")) Then _
                        udtSetting.StretchType = CType(pDr("StretchType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("YokeGathers")) Then _
                        udtSetting.YokeGathers = CType(pDr("YokeGathers"), Double)

                    If Not System.DBNull.Value.Equals(pDr("CollarBandWidth")) Then _
                    udtSetting.CollarBandWidth = CType(pDr("CollarBandWidth"), Double)

                    ' As in LoadJALTELIX5StyleRecord, ConvertGarmentType runs after the row is
                    ' read and before the checks.
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' Unlike AndAlso, And evaluates both checks on every row, so
                    ' CheckForStyleSettingsRecord is called even when the style is absent. Only a
                    ' row whose style exists and has no settings record is saved. For example, a
                    ' style that is present and already has settings gives True for the first
                    ' check and False for the second comparison, and nothing is written.
                    If CheckForStyleRecord() = True And CheckForStyleSettingsRecord() = False Then _
                        SaveStyleSettings()

                    i = i + 1
                Next
            End If
        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Sizes.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Imports StyleSettings2 rows into udtSetting under the same rule as LoadJALTELIX5StyleSettings. A
    ''' row is saved only for an existing style that has no StyleSettings2 record yet.
    ''' </summary>
    Friend Sub LoadJALTELIX5StyleSettings2()
        Dim conDB As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        Dim i As Integer = 0


        Dim pDr As DataRow
        Dim Sizes As DataTable = New DataTable
        Dim sdaSizes As SqlCeDataAdapter
        ' udtSettingBefore is taken once, before any row is read. After LoadJALTELIX5StyleSettings
        ' has read at least one row, it holds that procedure's last row's settings.
        Dim udtSettingBefore As NewStyleSetting = udtSetting

        Try
            sSQL = "SELECT * FROM StyleSettings2"
            sdaSizes = New SqlCeDataAdapter(sSQL, conDB)

            sdaSizes.Fill(Sizes)

            ' With no rows the loop never runs, and udtSetting is never reassigned by this
            ' procedure.
            If Sizes.Rows.Count = 0 Then

            Else
                ' The loop keeps the same shape as the others: i rises once at the bottom and
                ' stays in step with the For Each row.
                For Each pDr In Sizes.Rows
                    pDr = Sizes.Rows(i)
                    ' udtStyle is still rebuilt for each row, so the existence checks use this
                    ' row's name and garment type.
                    udtStyle = New NewStyle
                    udtSetting = udtSettingBefore

                    If Not System.DBNull.Value.Equals(pDr("StyleName")) Then _
                        udtStyle.StyleName = CType(pDr("StyleName"), String)

                    If Not System.DBNull.Value.Equals(pDr("GarmentType")) Then _
                        udtStyle.GarmentType = CType(pDr("GarmentType"), Integer)

                    ' Each row starts from udtSetting as LoadJALTELIX5StyleSettings left it, whose
                    ' bra settings are saved with these rows, so an empty column never takes the
                    ' previous row's value.
                    If Not System.DBNull.Value.Equals(pDr("FChestLevel")) Then _
                    udtSetting.FChestLevel = CType(pDr("FChestLevel"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FChestWidth")) Then _
                    udtSetting.FChestWidth = CType(pDr("FChestWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BChestLevel")) Then _
                    udtSetting.BChestLevel = CType(pDr("BChestLevel"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BChestWidth")) Then _
                    udtSetting.BChestWidth = CType(pDr("BChestWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FNeckHeight")) Then _
                    udtSetting.FNeckHeight = CType(pDr("FNeckHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FNeckWidth")) Then _
                    udtSetting.FNeckWidth = CType(pDr("FNeckWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BNeckHeight")) Then _
                    udtSetting.BNeckHeight = CType(pDr("BNeckHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BNeckWidth")) Then _
                    udtSetting.BNeckWidth = CType(pDr("BNeckWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FCrotchExt")) Then _
                    udtSetting.FCrotchExt = CType(pDr("FCrotchExt"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BCrotchExt")) Then _
                    udtSetting.BCrotchExt = CType(pDr("BCrotchExt"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FCrotchHeight")) Then _
                    udtSetting.FCrotchHeight = CType(pDr("FCrotchHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BCrotchHeight")) Then _
                    udtSetting.BCrotchHeight = CType(pDr("BCrotchHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("FCrotchWidth")) Then _
                    udtSetting.FCrotchWidth = CType(pDr("FCrotchWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("BCrotchWidth")) Then _
                    udtSetting.BCrotchWidth = CType(pDr("BCrotchWidth"), Double)

                    ' Pocket sizes are read as Double. The pocket style itself is read from
                    ' LPocket in StyleOptions and StyleText.
                    If Not System.DBNull.Value.Equals(pDr("LPocketHeight")) Then _
                    udtSetting.LPocketHeight = CType(pDr("LPocketHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("LPocketWidth")) Then _
                    udtSetting.LPocketWidth = CType(pDr("LPocketWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("UPocketHeight")) Then _
                    udtSetting.UPocketHeight = CType(pDr("UPocketHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("UPocketWidth")) Then _
                    udtSetting.UPocketWidth = CType(pDr("UPocketWidth"), Double)

                    ' UFlapHeight is assigned to UFLapHeight. Visual Basic identifiers ignore
                    ' case, so this is the same field.
                    If Not System.DBNull.Value.Equals(pDr("UFlapHeight")) Then _
                    udtSetting.UFLapHeight = CType(pDr("UFlapHeight"), Double)

                    If Not System.DBNull.Value.Equals(pDr("UFlapWidth")) Then _
                    udtSetting.UFlapWidth = CType(pDr("UFlapWidth"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PktOpen")) Then _
                    udtSetting.PktOpen = CType(pDr("PktOpen"), Double)

                    If Not System.DBNull.Value.Equals(pDr("PktDepth")) Then _
                    udtSetting.PktDepth = CType(pDr("PktDepth"), Double)

                    ' PktBag fills BagDepth.
                    If Not System.DBNull.Value.Equals(pDr("PktBag")) Then _
                    udtSetting.BagDepth = CType(pDr("PktBag"), Double)

                    ' Garment type conversion runs before the checks, in the same order as in the
                    ' other loaders.
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' And evaluates CheckForStyleSettings2Record even for a style missing from the
                    ' target, so that check is called with names the target does not have.
                    If CheckForStyleRecord() = True And CheckForStyleSettings2Record() = False Then _
                        SaveStyleSettings2()

                    i = i + 1
                Next
            End If
        Catch ex As Exception
            Dim sProcName As String = GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Sizes.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Reads StyleText rows into a fresh udtStyleText, with the style's name and garment type
    ''' placed in udtStyle. Text is saved only for a style already in the target that has no text
    ''' record yet. Every udtStyleText field is filled through a String conversion, including
    ''' columns such as UStyle and NumTiers that LoadJALTELIX5StyleRecord reads as Integer.
    ''' </summary>
    Friend Sub LoadJALTELIX5StyleText()
        Dim conDB As SqlCeConnection = New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        Dim i As Integer = 0


        Dim pDr As DataRow
        Dim Sizes As DataTable = New DataTable
        Dim sdaSizes As SqlCeDataAdapter

        Try
            ' StyleText must contain every column named below; otherwise the first row throws
            ' before anything is saved.
            sSQL = "SELECT * FROM StyleText"
            sdaSizes = New SqlCeDataAdapter(sSQL, conDB)

            sdaSizes.Fill(Sizes)

            ' An empty StyleText table means no text records are checked or saved.
            If Sizes.Rows.Count = 0 Then

            Else
                ' The loop keeps the same shape as the others: i rises once at the bottom and
                ' stays in step with the For Each row.
                For Each pDr In Sizes.Rows
                    pDr = Sizes.Rows(i)
                    udtStyle = New NewStyle
                    ' Both structures are replaced for each row, so a NULL text column leaves its
                    ' field at the NewStyleText default and never takes the previous row's text.
                    udtStyleText = New NewStyleText

                    If Not System.DBNull.Value.Equals(pDr("StyleName")) Then _
                        udtStyle.StyleName = CType(pDr("StyleName"), String)

                    If Not System.DBNull.Value.Equals(pDr("GarmentType")) Then _
                        udtStyle.GarmentType = CType(pDr("GarmentType"), Integer)

                    If Not System.DBNull.Value.Equals(pDr("UStyle")) Then _
                        udtStyleText.UStyle = CType(pDr("UStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("LStyle")) Then _
                        udtStyleText.LStyle = CType(pDr("LStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("FNeckline")) Then _
                    udtStyleText.FNeckline = CType(pDr("FNeckline"), String)

                    If Not System.DBNull.Value.Equals(pDr("BNeckline")) Then _
                    udtStyleText.BNeckline = CType(pDr("BNeckline"), String)

                    If Not System.DBNull.Value.Equals(pDr("UClosure")) Then _
                    udtStyleText.UClosure = CType(pDr("UClosure"), String)

                    If Not System.DBNull.Value.Equals(pDr("LClosure")) Then _
                    udtStyleText.LClosure = CType(pDr("LClosure"), String)

                    If Not System.DBNull.Value.Equals(pDr("FrontDarts")) Then _
                    udtStyleText.FDarts = CType(pDr("FrontDarts"), String)

                    If Not System.DBNull.Value.Equals(pDr("BackDarts")) Then _
                    udtStyleText.BDarts = CType(pDr("BackDarts"), String)

                    If Not System.DBNull.Value.Equals(pDr("LWaistline")) Then _
                    udtStyleText.LWaistline = CType(pDr("LWaistline"), String)

                    If Not System.DBNull.Value.Equals(pDr("LPocket")) Then _
                    udtStyleText.LPocket = CType(pDr("LPocket"), String)

                    If Not System.DBNull.Value.Equals(pDr("UPocket")) Then _
                    udtStyleText.UPocket = CType(pDr("UPocket"), String)

                    ' LFlap and UFlap fill LPocketFlap and UPocketFlap.
                    If Not System.DBNull.Value.Equals(pDr("LFlap")) Then _
                    udtStyleText.LPocketFlap = CType(pDr("LFlap"), String)

                    If Not System.DBNull.Value.Equals(pDr("UFlap")) Then _
                    udtStyleText.UPocketFlap = CType(pDr("UFlap"), String)

                    ' Collar fills CollarStyle. In the collar columns that follow, the source
                    ' names often differ from the field names, for example CollarShawl into
                    ' ShawlType and CollarNotchType into NotchShape.
                    If Not System.DBNull.Value.Equals(pDr("Collar")) Then _
                    udtStyleText.CollarStyle = CType(pDr("Collar"), String)

                    If Not System.DBNull.Value.Equals(pDr("CollarRollType")) Then _
                    udtStyleText.CollarRollType = CType(pDr("CollarRollType"), String)

                    ' CollarStyleline and CollarStyleLine resolve to one column, as in the style
                    ' record loader.
                    If Not System.DBNull.Value.Equals(pDr("CollarStyleline")) Then _
                    udtStyleText.CollarStyleLine = CType(pDr("CollarStyleLine"), String)

                    If Not System.DBNull.Value.Equals(pDr("CollarNotchType")) Then _
                    udtStyleText.NotchShape = CType(pDr("CollarNotchType"), String)

                    If Not System.DBNull.Value.Equals(pDr("CollarShawl")) Then _
                        udtStyleText.ShawlType = CType(pDr("CollarShawl"), String)

                    If Not System.DBNull.Value.Equals(pDr("ULength")) Then _
                    udtStyleText.ULength = CType(pDr("ULength"), String)

                    ' The length columns here are SkirtLength, SheathLength and PantLength,
                    ' without the Option suffix used in StyleOptions. They still fill the fields
                    ' ending in LenOption.
                    If Not System.DBNull.Value.Equals(pDr("SkirtLength")) Then _
                    udtStyleText.SkirtLenOption = CType(pDr("SkirtLength"), String)

                    If Not System.DBNull.Value.Equals(pDr("SheathLength")) Then _
                    udtStyleText.SheathLenOption = CType(pDr("SheathLength"), String)

                    If Not System.DBNull.Value.Equals(pDr("PantLength")) Then _
                    udtStyleText.PantLenOption = CType(pDr("PantLength"), String)

                    If Not System.DBNull.Value.Equals(pDr("FWaistStyle")) Then _
                    udtStyleText.FWaistStyle = CType(pDr("FWaistStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("BWaistStyle")) Then _
                    udtStyleText.BWaistStyle = CType(pDr("BWaistStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("FrontHemShape")) Then _
                    udtStyleText.HemShape = CType(pDr("FrontHemShape"), String)

                    If Not System.DBNull.Value.Equals(pDr("HemlineTreatment")) Then _
                    udtStyleText.HemlineTreatment = CType(pDr("HemlineTreatment"), String)

                    If Not System.DBNull.Value.Equals(pDr("HemlineSweep")) Then _
                    udtStyleText.HemlineSweep = CType(pDr("HemlineSweep"), String)

                    If Not System.DBNull.Value.Equals(pDr("GodetStyle")) Then _
                    udtStyleText.GodetStyle = CType(pDr("GodetStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("InsetPleats")) Then _
                    udtStyleText.InsetPleats = CType(pDr("InsetPleats"), String)

                    ' PantLegCut fills PantLegStyle, the field that LegCut fills from
                    ' StyleOptions.
                    If Not System.DBNull.Value.Equals(pDr("PantLegCut")) Then _
                    udtStyleText.PantLegStyle = CType(pDr("PantLegCut"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveStyle")) Then _
                    udtStyleText.SleeveStyle = CType(pDr("SleeveStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveCuff")) Then _
                    udtStyleText.SleeveCuff = CType(pDr("SleeveCuff"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveLength")) Then _
                        udtStyleText.SleeveLenOption = CType(pDr("SleeveLength"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveGodetStyle")) Then _
                    udtStyleText.SleeveGodetStyle = CType(pDr("SleeveGodetStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleevePlacket")) Then _
                    udtStyleText.SleevePlacket = CType(pDr("SleevePlacket"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveSeam")) Then _
                    udtStyleText.SleeveSeam = CType(pDr("SleeveSeam"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleevePleat")) Then _
                    udtStyleText.SleevePleat = CType(pDr("SleevePleat"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveHemShape")) Then _
                    udtStyleText.SleeveHemShape = CType(pDr("SleeveHemShape"), String)

                    If Not System.DBNull.Value.Equals(pDr("SleeveRaglanStyle")) Then _
                    udtStyleText.RaglanStyle = CType(pDr("SleeveRaglanStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("NumTiers")) Then _
                    udtStyleText.NumTiers = CType(pDr("NumTiers"), String)

                    If Not System.DBNull.Value.Equals(pDr("NumGores")) Then _
                    udtStyleText.NumGores = CType(pDr("NumGores"), String)

                    If Not System.DBNull.Value.Equals(pDr("SkirtWrapShape")) Then _
                    udtStyleText.SkirtWrapShape = CType(pDr("SkirtWrapShape"), String)

                    If Not System.DBNull.Value.Equals(pDr("SkirtFlounce")) Then _
                    udtStyleText.SkirtFlounce = CType(pDr("SkirtFlounce"), String)

                    If Not System.DBNull.Value.Equals(pDr("CrotchCut")) Then _
                    udtStyleText.CrotchCut = CType(pDr("CrotchCut"), String)

                    If Not System.DBNull.Value.Equals(pDr("PantsHemline")) Then _
                    udtStyleText.PantsHemline = CType(pDr("PantsHemline"), String)

                    If Not System.DBNull.Value.Equals(pDr("PeplumStyle")) Then _
                    udtStyleText.PeplumStyle = CType(pDr("PeplumStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("MidriffStyle")) Then _
                    udtStyleText.MidriffStyle = CType(pDr("MidriffStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("KimonoStyle")) Then _
                    udtStyleText.KimonoStyle = CType(pDr("KimonoStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("WaistFit")) Then _
                        udtStyleText.WaistFit = CType(pDr("WaistFit"), String)

                    ' Stretch fills StretchFactor.
                    If Not System.DBNull.Value.Equals(pDr("Stretch")) Then _
                        udtStyleText.StretchFactor = CType(pDr("Stretch"), String)

                    If Not System.DBNull.Value.Equals(pDr("YokeStyle")) Then _
                    udtStyleText.YokeStyle = CType(pDr("YokeStyle"), String)

                    If Not System.DBNull.Value.Equals(pDr("YokeSeam")) Then _
                    udtStyleText.YokeSeam = CType(pDr("YokeSeam"), String)

                    If Not System.DBNull.Value.Equals(pDr("InsetPanel")) Then _
                    udtStyleText.InsetPanel = CType(pDr("InsetPanel"), String)

                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' A text row whose style is not in the target is dropped. Because the operator
                    ' is And, both checks still run for that row.
                    If CheckForStyleRecord() = True And CheckForStyleTextRecord() = False Then _
                        SaveStyleText()

                    i = i + 1
                Next
            End If
        Catch ex As Exception
            ' A failure on any row ends the StyleText import at that row and is reported under
            ' this procedure's name.
            Dim sProcName As String = GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Sizes.Dispose()
        End Try


    End Sub

End Module
