' Copies garment style data from an older chart database, reached through the connection string
' gsChartsFrom, into the current program's records. Four routines each read one source table in
' full: StyleOptions, StyleSettings, StyleSettings2 and StyleText. For each row they fill the
' shared udtStyle and, where needed, udtSetting or udtStyleText from the non-null columns, then
' call check and save routines that are given no row data as arguments. LoadPMV5StyleRecord
' creates the style records and attaches front and back photos found under the Summaries\Photos
' folder of gsPMPath. The other three save their data only for styles that already have a style
' record, so LoadPMV5StyleRecord has to run first, and existing records are left as they are,
' except photo records, which are updated. An exception ends the routine that raised it, and the
' routine passes it to GeneralError without rethrowing it.
Imports System.Data.Common
Imports System.Data.SqlServerCe
Imports PMUpgradeWizard70.modGlobals
Imports PMUpgradeWizard70.modPhotos
Imports PMUpgradeWizard70.modSaveStyles
Imports PMUpgradeWizard70.modStructures
Imports PMUpgradeWizard70.modUtilties
Imports PMUpgradeWizard70.modErrorCodes
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Reflection

''' <summary>
''' The routines below share nothing among themselves except udtStyle, udtSetting, udtStyleText and
''' gdCapDiff, which are declared outside this module and are rewritten row by row, so any routine
''' called in between sees the last row written.
''' </summary>
Module modImportPMV5Styles
    Private bRecordExists As Boolean
    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' Each routine declares its own local strSQL, which hides this field inside that routine, so
    ''' none of them reads or changes it.
    ''' </summary>
    Private strSQL As String
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    Private sNodeText As String = ""

    ''' <summary>
    ''' Reads every StyleOptions row into udtStyle, saves a style record for names not yet present,
    ''' then saves or updates front and back photo records for view files that exist on disk. The
    ''' other import routines depend on the records this one creates, so it must run before them.
    ''' </summary>
    Friend Sub LoadPMV5StyleRecord()
        ' The connection is never opened here. DataAdapter.Fill opens a closed connection for the
        ' query and closes it again afterwards.
        Dim cnn As New SqlCeConnection(gsChartsFrom)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim y As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            'Get the records from the Settings DB
            strSQL = "SELECT * FROM StyleOptions"
            da = New SqlCeDataAdapter(strSQL, cnn)
            ' The whole table is loaded into memory before any row is processed, so rows saved
            ' during the loop cannot change what is read.
            da.Fill(dt)

            ' With zero rows the loop is skipped, nothing is saved and no error is raised.
            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    ' y is advanced once per pass at the end of the loop, so it always equals the
                    ' loop's position, and dt.Rows(y) is the same row that For Each just produced.
                    dr = dt.Rows(y)
                    ' A new udtStyle for every row means a null column leaves that field at its
                    ' default rather than the value from the row before.
                    udtStyle = New NewStyle

                    'Assign the values to the User Defined Type
                    If Not DBNull.Value.Equals(dr.Item("StyleName")) Then udtStyle.StyleName = dr.Item("StyleName")
                    ' Each value comes from the row as an Object and is converted implicitly to
                    ' the field's type. A value that cannot convert throws, the Catch ends the
                    ' loop, rows already saved stay saved and later rows are not read.
                    If Not DBNull.Value.Equals(dr.Item("GarmentType")) Then udtStyle.GarmentType = dr.Item("GarmentType")

                    ' DateEntered is carried over from the source row, so the imported style keeps
                    ' its original entry date rather than the date of the import.
                    If Not DBNull.Value.Equals(dr.Item("DateEntered")) Then udtStyle.DateEntered = dr.Item("DateEntered")
                    If Not DBNull.Value.Equals(dr.Item("WildStyle")) Then udtStyle.WildStyle = dr.Item("WildStyle")
                    If Not DBNull.Value.Equals(dr.Item("Active")) Then udtStyle.StyleActive = dr.Item("Active")
                    If Not DBNull.Value.Equals(dr.Item("UStyle")) Then udtStyle.UStyle = dr.Item("UStyle")
                    If Not DBNull.Value.Equals(dr.Item("LStyle")) Then udtStyle.LStyle = dr.Item("LStyle")
                    If Not DBNull.Value.Equals(dr.Item("PantyStyle")) Then udtStyle.PantyStyle = dr.Item("PantyStyle")
                    If Not DBNull.Value.Equals(dr.Item("ULength")) Then udtStyle.ULength = dr.Item("ULength")
                    If Not DBNull.Value.Equals(dr.Item("LWaist")) Then udtStyle.LWaist = dr.Item("LWaist")
                    If Not DBNull.Value.Equals(dr.Item("FNeckline")) Then udtStyle.FNeckline = dr.Item("FNeckline")
                    If Not DBNull.Value.Equals(dr.Item("BNeckline")) Then udtStyle.BNeckline = dr.Item("BNeckline")
                    If Not DBNull.Value.Equals(dr.Item("UClosure")) Then udtStyle.UClosure = dr.Item("UClosure")
                    If Not DBNull.Value.Equals(dr.Item("LClosure")) Then udtStyle.LClosure = dr.Item("LClosure")
                    ' Several source columns and target fields have different names, such as
                    ' FrontDarts to FDarts and FWaistShape to FWaistStyle. A change to either side
                    ' has to keep the pairing in step.
                    If Not DBNull.Value.Equals(dr.Item("FrontDarts")) Then udtStyle.FDarts = dr.Item("FrontDarts")
                    If Not DBNull.Value.Equals(dr.Item("BackDarts")) Then udtStyle.BDarts = dr.Item("BackDarts")
                    If Not DBNull.Value.Equals(dr.Item("LDarts")) Then udtStyle.LDarts = dr.Item("LDarts")
                    If Not DBNull.Value.Equals(dr.Item("FWaistShape")) Then udtStyle.FWaistStyle = dr.Item("FWaistShape")
                    If Not DBNull.Value.Equals(dr.Item("BWaistShape")) Then udtStyle.BWaistStyle = dr.Item("BWaistShape")
                    If Not DBNull.Value.Equals(dr.Item("CrotchCut")) Then udtStyle.CrotchCut = dr.Item("CrotchCut")
                    If Not DBNull.Value.Equals(dr.Item("CollarStyle")) Then udtStyle.CollarStyle = dr.Item("CollarStyle")
                    ' DataRow lookups by column name fall back to a case-insensitive match, so
                    ' "CollarStyleline" and "CollarStyleLine" find the same column.
                    If Not DBNull.Value.Equals(dr.Item("CollarStyleline")) Then udtStyle.CollarStyleLine = dr.Item("CollarStyleLine")
                    ' The collar shawl and notch columns feed ShawlType and NotchShape, not fields
                    ' named after the columns.
                    If Not DBNull.Value.Equals(dr.Item("CollarShawlType")) Then udtStyle.ShawlType = dr.Item("CollarShawlType")
                    If Not DBNull.Value.Equals(dr.Item("CollarNotchType")) Then udtStyle.NotchShape = dr.Item("CollarNotchType")
                    If Not DBNull.Value.Equals(dr.Item("CollarRollType")) Then udtStyle.CollarRollType = dr.Item("CollarRollType")
                    If Not DBNull.Value.Equals(dr.Item("SleeveStyle")) Then udtStyle.SleeveStyle = dr.Item("SleeveStyle")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCuff")) Then udtStyle.SleeveCuff = dr.Item("SleeveCuff")
                    If Not DBNull.Value.Equals(dr.Item("SleevePlacket")) Then udtStyle.SleevePlacket = dr.Item("SleevePlacket")
                    If Not DBNull.Value.Equals(dr.Item("SleeveHemShape")) Then udtStyle.SleeveHemShape = dr.Item("SleeveHemShape")
                    If Not DBNull.Value.Equals(dr.Item("SleeveGodetStyle")) Then udtStyle.SleeveGodetStyle = dr.Item("SleeveGodetStyle")
                    If Not DBNull.Value.Equals(dr.Item("SleevePleat")) Then udtStyle.SleevePleat = dr.Item("SleevePleat")
                    If Not DBNull.Value.Equals(dr.Item("SleeveSeam")) Then udtStyle.SleeveSeam = dr.Item("SleeveSeam")
                    If Not DBNull.Value.Equals(dr.Item("SleeveRaglanStyle")) Then udtStyle.RaglanStyle = dr.Item("SleeveRaglanStyle")
                    ' The four length-option columns map to fields ending in LenOption rather than
                    ' LengthOption.
                    If Not DBNull.Value.Equals(dr.Item("SleeveLengthOption")) Then udtStyle.SleeveLenOption = dr.Item("SleeveLengthOption")
                    If Not DBNull.Value.Equals(dr.Item("SkirtLengthOption")) Then udtStyle.SkirtLenOption = dr.Item("SkirtLengthOption")
                    If Not DBNull.Value.Equals(dr.Item("SheathLengthOption")) Then udtStyle.SheathLenOption = dr.Item("SheathLengthOption")
                    If Not DBNull.Value.Equals(dr.Item("PantLengthOption")) Then udtStyle.PantLenOption = dr.Item("PantLengthOption")
                    If Not DBNull.Value.Equals(dr.Item("ArmholeType")) Then udtStyle.ArmholeType = dr.Item("ArmholeType")
                    If Not DBNull.Value.Equals(dr.Item("Styleline")) Then udtStyle.Styleline = dr.Item("Styleline")
                    If Not DBNull.Value.Equals(dr.Item("CbBackStyle")) Then udtStyle.CbBackStyle = dr.Item("CbBackStyle")
                    If Not DBNull.Value.Equals(dr.Item("KimonoStyle")) Then udtStyle.KimonoStyle = dr.Item("KimonoStyle")
                    If Not DBNull.Value.Equals(dr.Item("LPocket")) Then udtStyle.LPocket = dr.Item("LPocket")
                    If Not DBNull.Value.Equals(dr.Item("HemlineSweep")) Then udtStyle.HemlineSweep = dr.Item("HemlineSweep")
                    If Not DBNull.Value.Equals(dr.Item("HemlineTreatment")) Then udtStyle.HemlineTreatment = dr.Item("HemlineTreatment")
                    If Not DBNull.Value.Equals(dr.Item("LeotardLegStyle")) Then udtStyle.LeotardLegStyle = dr.Item("LeotardLegStyle")

                    ' FrontHemShape fills the general HemShape field, and the LegCut column two
                    ' lines below fills PantLegStyle.
                    If Not DBNull.Value.Equals(dr.Item("FrontHemShape")) Then udtStyle.HemShape = dr.Item("FrontHemShape")
                    If Not DBNull.Value.Equals(dr.Item("GodetStyle")) Then udtStyle.GodetStyle = dr.Item("GodetStyle")

                    If Not DBNull.Value.Equals(dr.Item("LegCut")) Then udtStyle.PantLegStyle = dr.Item("LegCut")
                    If Not DBNull.Value.Equals(dr.Item("WildCut")) Then udtStyle.WildCut = dr.Item("WildCut")
                    If Not DBNull.Value.Equals(dr.Item("PantsHemline")) Then udtStyle.PantsHemline = dr.Item("PantsHemline")
                    ' FrontView and BackView hold file names relative to the Summaries\Photos
                    ' folder. The photo step below uses them only when they are non-empty and the
                    ' file exists.
                    If Not DBNull.Value.Equals(dr.Item("FrontView")) Then udtStyle.FrontView = dr.Item("FrontView")
                    If Not DBNull.Value.Equals(dr.Item("BackView")) Then udtStyle.BackView = dr.Item("BackView")
                    If Not DBNull.Value.Equals(dr.Item("Notes")) Then udtStyle.Notes = dr.Item("Notes")
                    If Not DBNull.Value.Equals(dr.Item("Description")) Then udtStyle.Description = dr.Item("Description")
                    If Not DBNull.Value.Equals(dr.Item("CollarBand")) Then udtStyle.CollarBand = dr.Item("CollarBand")
                    If Not DBNull.Value.Equals(dr.Item("WaistFit")) Then udtStyle.WaistFit = dr.Item("WaistFit")
                    If Not DBNull.Value.Equals(dr.Item("NursingStyle")) Then udtStyle.NursingStyle = dr.Item("NursingStyle")
                    If Not DBNull.Value.Equals(dr.Item("BraCupCut")) Then udtStyle.BraCupCut = dr.Item("BraCupCut")
                    If Not DBNull.Value.Equals(dr.Item("NumCupSeams")) Then udtStyle.NumCupSeams = dr.Item("NumCupSeams")
                    If Not DBNull.Value.Equals(dr.Item("LowerBraBand")) Then udtStyle.LowerBraBand = dr.Item("LowerBraBand")
                    If Not DBNull.Value.Equals(dr.Item("Mastectomy")) Then udtStyle.Mastectomy = dr.Item("Mastectomy")
                    If Not DBNull.Value.Equals(dr.Item("BraClosure")) Then udtStyle.BraClosure = dr.Item("BraClosure")
                    If Not DBNull.Value.Equals(dr.Item("BraCupShape")) Then udtStyle.BraCupShape = dr.Item("BraCupShape")
                    If Not DBNull.Value.Equals(dr.Item("UCupStyle")) Then udtStyle.UCupStyle = dr.Item("UCupStyle")
                    If Not DBNull.Value.Equals(dr.Item("BraBackStyle")) Then udtStyle.BraBackStyle = dr.Item("BraBackStyle")
                    If Not DBNull.Value.Equals(dr.Item("StrapStyle")) Then udtStyle.StrapStyle = dr.Item("StrapStyle")
                    If Not DBNull.Value.Equals(dr.Item("Casing")) Then udtStyle.Casing = dr.Item("Casing")
                    If Not DBNull.Value.Equals(dr.Item("PantyStyle")) Then udtStyle.PantyStyle = dr.Item("PantyStyle")
                    ' The source LeotardStyle column is stored in BodiceStyle, not in a field
                    ' named LeotardStyle.
                    If Not DBNull.Value.Equals(dr.Item("LeotardStyle")) Then udtStyle.BodiceStyle = dr.Item("LeotardStyle")

                    'New 11/11/2001
                    If Not DBNull.Value.Equals(dr.Item("CrotchPanel")) Then udtStyle.CrotchPanel = dr.Item("CrotchPanel")

                    'FOLLOWING METHOD CAN BE FOUND IN modUtilities
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    'FOLLOWING TWO(2) METHODS CAN BE FOUND IN modSaveStyles
                    If CheckForStyleRecord() = False Then SaveStyleRecord()

                    'See if there's a photo for the style and save or update it if there is.
                    Dim spath As String = gsPMPath & "\" & "Summaries\Photos\"

                    'If the style has a front view and the photo file exists
                    If udtStyle.FrontView <> "" Then
                        ' A view file that is missing skips the photo step silently. No error is
                        ' raised and the style record is still kept.
                        If System.IO.File.Exists(spath & udtStyle.FrontView) Then
                            'If there is no photo record, save one - otherwise update the record
                            If CheckForStylePhotos() = False Then
                                'FOLLOWING METHOD ARE IN modPhotos
                                SaveStylePhotos(1)
                            Else
                                ' When a photo record already exists, it is updated rather than
                                ' duplicated, so a repeated import refreshes the front view from
                                ' the file.
                                UpdateStylePhotos(1)
                            End If
                        End If
                    End If

                    'If the style has a back view and the photo file exists
                    If udtStyle.BackView <> "" Then
                        ' The check runs again rather than reusing the front-view result, so it
                        ' reflects any photo record the front-view branch has just saved.
                        If System.IO.File.Exists(spath & udtStyle.BackView) Then
                            'If there is no photo record, save one - otherwise update the record
                            If CheckForStylePhotos() = False Then
                                'FOLLOWING METHOD ARE IN modPhotos
                                SaveStylePhotos(2)
                            Else
                                ' Index 2 marks the back view, as index 1 marked the front view in
                                ' the branch above.
                                UpdateStylePhotos(2)
                            End If
                        End If
                    End If

                    ' Keeps y equal to the index of the next row that For Each will return.
                    y = y + 1
                Next
            End If
        Catch ex As Exception
            ' The routine's own name, taken by reflection, goes to GeneralError with the
            ' exception. The Catch does not rethrow, so the caller carries on after a failed
            ' import.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The table is disposed whether the loop finished or failed. The connection and
            ' adapter are left as they are.
            dt.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads every StyleSettings row into udtSetting, along with the CapDiff value held in
    ''' gdCapDiff. It saves a settings record only for a style that already exists and has no
    ''' settings record, so rows for styles missing from the StyleOptions import are dropped.
    ''' </summary>
    Friend Sub LoadPMV5StyleSettings()
        Dim cnn As New SqlCeConnection(gsChartsFrom)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim y As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            'Get the records from the Settings DB
            strSQL = "SELECT * FROM StyleSettings"
            da = New SqlCeDataAdapter(strSQL, cnn)
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(y)
                    ' udtStyle is rebuilt here only to carry the StyleName and GarmentType that
                    ' the existence checks and the save need.
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' Reset for every row, so a row whose CapDiff is null is saved with 0 rather
                    ' than the previous row's value.
                    gdCapDiff = 0

                    'Assign the values to the User Defined Type
                    If Not DBNull.Value.Equals(dr.Item("StyleName")) Then udtStyle.StyleName = dr.Item("StyleName")
                    If Not DBNull.Value.Equals(dr.Item("GarmentType")) Then udtStyle.GarmentType = dr.Item("GarmentType")

                    ' udtSetting starts afresh for each row, so a null column leaves its field
                    ' empty.
                    If Not DBNull.Value.Equals(dr.Item("FNeckDepth")) Then udtSetting.FNeckDepth = dr.Item("FNeckDepth")
                    If Not DBNull.Value.Equals(dr.Item("BNeckDepth")) Then udtSetting.BNeckDepth = dr.Item("BNeckDepth")
                    If Not DBNull.Value.Equals(dr.Item("NeckWidth")) Then udtSetting.NeckWidth = dr.Item("NeckWidth")
                    If Not DBNull.Value.Equals(dr.Item("NeckPoint")) Then udtSetting.NeckPoint = dr.Item("NeckPoint")
                    If Not DBNull.Value.Equals(dr.Item("FinLength")) Then udtSetting.FinLength = dr.Item("FinLength")
                    If Not DBNull.Value.Equals(dr.Item("SktFinLength")) Then udtSetting.SktFinLength = dr.Item("SktFinLength")
                    If Not DBNull.Value.Equals(dr.Item("PantsFinLength")) Then udtSetting.PantsFinLength = dr.Item("PantsFinLength")
                    If Not DBNull.Value.Equals(dr.Item("SheathFinLength")) Then udtSetting.SheathFinLength = dr.Item("SheathFinLength")
                    If Not DBNull.Value.Equals(dr.Item("ShoulderHeight")) Then udtSetting.ShoulderHeight = dr.Item("ShoulderHeight")
                    If Not DBNull.Value.Equals(dr.Item("ShoulderLength")) Then udtSetting.ShoulderLength = dr.Item("ShoulderLength")
                    If Not DBNull.Value.Equals(dr.Item("ShoulderPoint")) Then udtSetting.ShoulderPoint = dr.Item("ShoulderPoint")
                    If Not DBNull.Value.Equals(dr.Item("LYokeDepth")) Then udtSetting.LYokeDepth = dr.Item("LYokeDepth")
                    If Not DBNull.Value.Equals(dr.Item("ButtonWidth")) Then udtSetting.ButtonWidth = dr.Item("ButtonWidth")
                    If Not DBNull.Value.Equals(dr.Item("CollarSpread")) Then udtSetting.CollarSpread = dr.Item("CollarSpread")
                    If Not DBNull.Value.Equals(dr.Item("CollarPoint")) Then udtSetting.CollarPoint = dr.Item("CollarPoint")
                    If Not DBNull.Value.Equals(dr.Item("CollarWidth")) Then udtSetting.CollarWidth = dr.Item("CollarWidth")
                    If Not DBNull.Value.Equals(dr.Item("NotchDepth")) Then udtSetting.NotchDepth = dr.Item("NotchDepth")
                    If Not DBNull.Value.Equals(dr.Item("NotchAngle")) Then udtSetting.NotchAngle = dr.Item("NotchAngle")
                    If Not DBNull.Value.Equals(dr.Item("NotchWidth")) Then udtSetting.NotchWidth = dr.Item("NotchWidth")
                    If Not DBNull.Value.Equals(dr.Item("PeakDepth")) Then udtSetting.PeakDepth = dr.Item("PeakDepth")
                    If Not DBNull.Value.Equals(dr.Item("LapelWidth")) Then udtSetting.LapelWidth = dr.Item("LapelWidth")
                    If Not DBNull.Value.Equals(dr.Item("LapelAngle")) Then udtSetting.LapelAngle = dr.Item("LapelAngle")
                    If Not DBNull.Value.Equals(dr.Item("NotchPoint")) Then udtSetting.NotchPoint = dr.Item("NotchPoint")
                    ' The ArmDepth column is stored in ArmDropSetting, one of several renamed
                    ' pairs in this block, along with BTorsoDartPos, Waistband and the stretch
                    ' columns below.
                    If Not DBNull.Value.Equals(dr.Item("ArmDepth")) Then udtSetting.ArmDropSetting = dr.Item("ArmDepth")
                    If Not DBNull.Value.Equals(dr.Item("SleeveGathers")) Then udtSetting.SleeveGathers = dr.Item("SleeveGathers")
                    If Not DBNull.Value.Equals(dr.Item("SleeveHemCir")) Then udtSetting.SleeveHemCir = dr.Item("SleeveHemCir")
                    If Not DBNull.Value.Equals(dr.Item("SleeveLength")) Then udtSetting.SleeveLength = dr.Item("SleeveLength")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCapHeight")) Then udtSetting.SleeveCapHeight = dr.Item("SleeveCapHeight")
                    If Not DBNull.Value.Equals(dr.Item("SleeveHemWidth")) Then udtSetting.SleeveHemWidth = dr.Item("SleeveHemWidth")
                    If Not DBNull.Value.Equals(dr.Item("SleeveElbowDepth")) Then udtSetting.SleeveElbowDepth = dr.Item("SleeveElbowDepth")
                    If Not DBNull.Value.Equals(dr.Item("SleeveElbowCir")) Then udtSetting.SleeveElbowCir = dr.Item("SleeveElbowCir")
                    If Not DBNull.Value.Equals(dr.Item("SleeveFlare")) Then udtSetting.SleeveFlare = dr.Item("SleeveFlare")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCuffWidth")) Then udtSetting.SleeveCuffWidth = dr.Item("SleeveCuffWidth")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCuffLength")) Then udtSetting.SleeveCuffLength = dr.Item("SleeveCuffLength")
                    If Not DBNull.Value.Equals(dr.Item("SleevePleatWidth")) Then udtSetting.SleevePleatWidth = dr.Item("SleevePleatWidth")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCapEase")) Then udtSetting.SleeveCapEase = dr.Item("SleeveCapEase")
                    ' CapDiff is the one value not stored in udtSetting. It lands in the shared
                    ' gdCapDiff.
                    If Not DBNull.Value.Equals(dr.Item("CapDiff")) Then gdCapDiff = dr.Item("CapDiff")
                    If Not DBNull.Value.Equals(dr.Item("CfExtension")) Then udtSetting.CfExtension = dr.Item("CfExtension")
                    If Not DBNull.Value.Equals(dr.Item("CbExtension")) Then udtSetting.CbExtension = dr.Item("CbExtension")
                    If Not DBNull.Value.Equals(dr.Item("DartOverride")) Then udtSetting.DartOverride = dr.Item("DartOverride")
                    If Not DBNull.Value.Equals(dr.Item("LFDartLength")) Then udtSetting.LFDartLength = dr.Item("LFDartLength")
                    If Not DBNull.Value.Equals(dr.Item("LBDartLength")) Then udtSetting.LBDartLength = dr.Item("LBDartLength")
                    If Not DBNull.Value.Equals(dr.Item("UFDartLength")) Then udtSetting.UFDartLength = dr.Item("UFDartLength")
                    If Not DBNull.Value.Equals(dr.Item("UBDartLength")) Then udtSetting.UBDartLength = dr.Item("UBDartLength")
                    ' The source's abbreviated BTorsoDartPos becomes the spelled-out
                    ' BTorsoDartPosition, while ShoulderDartPos on the next line keeps its short
                    ' name.
                    If Not DBNull.Value.Equals(dr.Item("BTorsoDartPos")) Then udtSetting.BTorsoDartPosition = dr.Item("BTorsoDartPos")
                    If Not DBNull.Value.Equals(dr.Item("ShoulderDartPos")) Then udtSetting.ShoulderDartPos = dr.Item("ShoulderDartPos")
                    If Not DBNull.Value.Equals(dr.Item("FDartPosition")) Then udtSetting.FDartPosition = dr.Item("FDartPosition")
                    If Not DBNull.Value.Equals(dr.Item("BDartPosition")) Then udtSetting.BDartPosition = dr.Item("BDartPosition")
                    If Not DBNull.Value.Equals(dr.Item("SideArmPoint")) Then udtSetting.SideArmPoint = dr.Item("SideArmPoint")
                    If Not DBNull.Value.Equals(dr.Item("SideWaistPoint")) Then udtSetting.SideWaistPoint = dr.Item("SideWaistPoint")
                    If Not DBNull.Value.Equals(dr.Item("SideHipPoint")) Then udtSetting.SideHipPoint = dr.Item("SideHipPoint")
                    ' The check uses "SsMove" and the read uses "SSMove". Both resolve to the same
                    ' column because name lookups fall back to ignoring case.
                    If Not DBNull.Value.Equals(dr.Item("SsMove")) Then udtSetting.SSMove = dr.Item("SSMove")
                    If Not DBNull.Value.Equals(dr.Item("CfDrop")) Then udtSetting.CfDrop = dr.Item("CfDrop")
                    If Not DBNull.Value.Equals(dr.Item("CbDrop")) Then udtSetting.CbDrop = dr.Item("CbDrop")
                    If Not DBNull.Value.Equals(dr.Item("SsDrop")) Then udtSetting.SsDrop = dr.Item("SsDrop")
                    If Not DBNull.Value.Equals(dr.Item("PantCuffWidth")) Then udtSetting.PantCuffWidth = dr.Item("PantCuffWidth")
                    If Not DBNull.Value.Equals(dr.Item("PantHemCir")) Then udtSetting.PantHemCir = dr.Item("PantHemCir")
                    If Not DBNull.Value.Equals(dr.Item("KneeCir")) Then udtSetting.KneeCir = dr.Item("KneeCir")
                    If Not DBNull.Value.Equals(dr.Item("KneeDepth")) Then udtSetting.KneeDepth = dr.Item("KneeDepth")
                    If Not DBNull.Value.Equals(dr.Item("PantPanelWidth")) Then udtSetting.PantPanelWidth = dr.Item("PantPanelWidth")
                    If Not DBNull.Value.Equals(dr.Item("PantFlare")) Then udtSetting.PantFlare = dr.Item("PantFlare")
                    If Not DBNull.Value.Equals(dr.Item("HemFlare")) Then udtSetting.HemFlare = dr.Item("HemFlare")
                    ' The Waistband column holds a width and is stored in WaistbandWidth.
                    If Not DBNull.Value.Equals(dr.Item("Waistband")) Then udtSetting.WaistbandWidth = dr.Item("Waistband")
                    If Not DBNull.Value.Equals(dr.Item("HipShape")) Then udtSetting.HipShape = dr.Item("HipShape")
                    If Not DBNull.Value.Equals(dr.Item("LowWaist")) Then udtSetting.LowWaist = dr.Item("LowWaist")
                    If Not DBNull.Value.Equals(dr.Item("HipDepth")) Then udtSetting.HipDepth = dr.Item("HipDepth")
                    If Not DBNull.Value.Equals(dr.Item("StrapWidth")) Then udtSetting.StrapWidth = dr.Item("StrapWidth")
                    If Not DBNull.Value.Equals(dr.Item("GodetHeight")) Then udtSetting.GodetHeight = dr.Item("GodetHeight")
                    If Not DBNull.Value.Equals(dr.Item("RuffleWidth")) Then udtSetting.RuffleWidth = dr.Item("RuffleWidth")
                    If Not DBNull.Value.Equals(dr.Item("RuffleGathers")) Then udtSetting.RuffleGathers = dr.Item("RuffleGathers")
                    If Not DBNull.Value.Equals(dr.Item("FrontHemDepth")) Then udtSetting.FrontHemDepth = dr.Item("FrontHemDepth")

                    'New added back in
                    If Not DBNull.Value.Equals(dr.Item("RaiseWaist")) Then udtSetting.RaiseWaist = dr.Item("RaiseWaist")

                    If Not DBNull.Value.Equals(dr.Item("ChestEase")) Then udtSetting.ChestEase = dr.Item("ChestEase")
                    If Not DBNull.Value.Equals(dr.Item("WaistEase")) Then udtSetting.WaistEase = dr.Item("WaistEase")
                    If Not DBNull.Value.Equals(dr.Item("HipEase")) Then udtSetting.HipEase = dr.Item("HipEase")
                    If Not DBNull.Value.Equals(dr.Item("CrotchEase")) Then udtSetting.CrotchEase = dr.Item("CrotchEase")
                    If Not DBNull.Value.Equals(dr.Item("SeamAll")) Then udtSetting.SeamAll = dr.Item("SeamAll")
                    If Not DBNull.Value.Equals(dr.Item("HemWidth")) Then udtSetting.HemWidth = dr.Item("HemWidth")
                    If Not DBNull.Value.Equals(dr.Item("CfWaistDepth")) Then udtSetting.CfWaistDepth = dr.Item("CfWaistDepth")
                    If Not DBNull.Value.Equals(dr.Item("CbWaistDepth")) Then udtSetting.CbWaistDepth = dr.Item("CbWaistDepth")
                    If Not DBNull.Value.Equals(dr.Item("CrotchWidth")) Then udtSetting.CrotchWidth = dr.Item("CrotchWidth")
                    If Not DBNull.Value.Equals(dr.Item("StretchType")) Then udtSetting.StretchType = dr.Item("StretchType")
                    If Not DBNull.Value.Equals(dr.Item("CollarBandWidth")) Then udtSetting.CollarBandWidth = dr.Item("CollarBandWidth")
                    ' The panty and bra stretch columns drop the "Type" suffix that their target
                    ' fields carry, for example BraStretch0 to BraStretchType0.
                    If Not DBNull.Value.Equals(dr.Item("PantyStretch")) Then udtSetting.PantyStretchType = dr.Item("PantyStretch")
                    If Not DBNull.Value.Equals(dr.Item("BraStretch0")) Then udtSetting.BraStretchType0 = dr.Item("BraStretch0")

                    ' The five bra stretch columns, numbered 0 to 4, map one-to-one onto
                    ' BraStretchType0 through BraStretchType4.
                    If Not DBNull.Value.Equals(dr.Item("BraStretch1")) Then udtSetting.BraStretchType1 = dr.Item("BraStretch1")
                    If Not DBNull.Value.Equals(dr.Item("BraStretch2")) Then udtSetting.BraStretchType2 = dr.Item("BraStretch2")
                    If Not DBNull.Value.Equals(dr.Item("BraStretch3")) Then udtSetting.BraStretchType3 = dr.Item("BraStretch3")
                    If Not DBNull.Value.Equals(dr.Item("BraStretch4")) Then udtSetting.BraStretchType4 = dr.Item("BraStretch4")

                    If Not DBNull.Value.Equals(dr.Item("BraHeight")) Then udtSetting.BraHeight = dr.Item("BraHeight")
                    If Not DBNull.Value.Equals(dr.Item("BraCfWidth")) Then udtSetting.BraCfWidth = dr.Item("BraCfWidth")
                    If Not DBNull.Value.Equals(dr.Item("BraCfHeight")) Then udtSetting.BraCfHeight = dr.Item("BraCfHeight")
                    If Not DBNull.Value.Equals(dr.Item("BraCbHeight")) Then udtSetting.BraCbHeight = dr.Item("BraCbHeight")
                    If Not DBNull.Value.Equals(dr.Item("BraBand")) Then udtSetting.BraBand = dr.Item("BraBand")
                    If Not DBNull.Value.Equals(dr.Item("BraUnderarmHeight")) Then udtSetting.BraUnderarmHeight = dr.Item("BraUnderarmHeight")

                    'New bra settings
                    If Not DBNull.Value.Equals(dr.Item("FStrapOffset")) Then udtSetting.FStrapOffset = dr.Item("FStrapOffset")
                    ' These strap offsets are the last settings read from the row. Any
                    ' StyleSettings column not listed in this block is not imported.
                    If Not DBNull.Value.Equals(dr.Item("BStrapOffset")) Then udtSetting.BStrapOffset = dr.Item("BStrapOffset")

                    'FOLLOWING METHOD CAN BE FOUND IN modUtilties
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    'Check to make sure the Style record is there first and we haven't already saved this record previously
                    'so we aren't duplicating records (i.e. if the user converts the same Chart batch over again)
                    If CheckForStyleRecord() = True And CheckForStyleSettingsRecord() = False Then
                        'FOLLOWING METHOD CAN BE FOUND IN modSaveStyles
                        SaveStyleSettings()
                    End If

                    ' Keeps y equal to the For Each position, as in the routine above.
                    y = y + 1
                Next dr
            End If
        Catch ex As Exception
            ' Ends the import at the first failing row. Rows already saved remain, and
            ' GeneralError is given this routine's name.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Runs on both the normal and the error path.
            dt.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Imports StyleSettings2 rows, a second group of pattern settings, into udtSetting. Each row
    ''' starts from udtSetting as LoadPMV5StyleSettings left it, as the bra settings read there are
    ''' saved with these rows, so null columns never keep the previous row's values. A row is saved
    ''' only when the style exists and has no StyleSettings2 record yet, and both checks always run
    ''' because the condition uses And.
    ''' </summary>
    Friend Sub LoadPMV5StyleSettings2()
        Dim cnn As New SqlCeConnection(gsChartsFrom)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim y As Integer = 0
        Dim da As SqlCeDataAdapter
        ' Captured once, before the first row, from whatever udtSetting holds when this routine is
        ' called. No database value is involved.
        Dim udtSettingBefore As NewStyleSetting = udtSetting

        Try
            'Get the records from the Settings DB
            strSQL = "SELECT * FROM StyleSettings2"
            da = New SqlCeDataAdapter(strSQL, cnn)
            ' Reads all StyleSettings2 rows in one query, through the same connection string as
            ' the other imports.
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(y)
                    udtStyle = New NewStyle
                    udtSetting = udtSettingBefore

                    'Assign the values to the User Defined Type
                    If Not DBNull.Value.Equals(dr.Item("StyleName")) Then udtStyle.StyleName = dr.Item("StyleName")
                    If Not DBNull.Value.Equals(dr.Item("GarmentType")) Then udtStyle.GarmentType = dr.Item("GarmentType")

                    ' The chest and neck levels and widths are read per side: an F column for the
                    ' front and a B column for the back.
                    If Not DBNull.Value.Equals(dr.Item("FChestLevel")) Then udtSetting.FChestLevel = dr.Item("FChestLevel")
                    If Not DBNull.Value.Equals(dr.Item("FChestWidth")) Then udtSetting.FChestWidth = dr.Item("FChestWidth")
                    If Not DBNull.Value.Equals(dr.Item("BChestLevel")) Then udtSetting.BChestLevel = dr.Item("BChestLevel")
                    If Not DBNull.Value.Equals(dr.Item("BChestWidth")) Then udtSetting.BChestWidth = dr.Item("BChestWidth")
                    If Not DBNull.Value.Equals(dr.Item("FNeckHeight")) Then udtSetting.FNeckHeight = dr.Item("FNeckHeight")
                    If Not DBNull.Value.Equals(dr.Item("FNeckWidth")) Then udtSetting.FNeckWidth = dr.Item("FNeckWidth")
                    If Not DBNull.Value.Equals(dr.Item("BNeckHeight")) Then udtSetting.BNeckHeight = dr.Item("BNeckHeight")
                    If Not DBNull.Value.Equals(dr.Item("BNeckWidth")) Then udtSetting.BNeckWidth = dr.Item("BNeckWidth")
                    ' The crotch extension, height and width values also come in front and back
                    ' pairs.
                    If Not DBNull.Value.Equals(dr.Item("FCrotchExt")) Then udtSetting.FCrotchExt = dr.Item("FCrotchExt")
                    If Not DBNull.Value.Equals(dr.Item("BCrotchExt")) Then udtSetting.BCrotchExt = dr.Item("BCrotchExt")
                    If Not DBNull.Value.Equals(dr.Item("FCrotchHeight")) Then udtSetting.FCrotchHeight = dr.Item("FCrotchHeight")
                    If Not DBNull.Value.Equals(dr.Item("BCrotchHeight")) Then udtSetting.BCrotchHeight = dr.Item("BCrotchHeight")
                    If Not DBNull.Value.Equals(dr.Item("FCrotchWidth")) Then udtSetting.FCrotchWidth = dr.Item("FCrotchWidth")
                    If Not DBNull.Value.Equals(dr.Item("BCrotchWidth")) Then udtSetting.BCrotchWidth = dr.Item("BCrotchWidth")
                    ' The lower and upper pocket sizes map to fields of the same names. The flap
                    ' columns that follow do too, apart from the letter case in UFLapHeight.
                    If Not DBNull.Value.Equals(dr.Item("LPocketHeight")) Then udtSetting.LPocketHeight = dr.Item("LPocketHeight")
                    If Not DBNull.Value.Equals(dr.Item("LPocketWidth")) Then udtSetting.LPocketWidth = dr.Item("LPocketWidth")
                    If Not DBNull.Value.Equals(dr.Item("UPocketHeight")) Then udtSetting.UPocketHeight = dr.Item("UPocketHeight")
                    If Not DBNull.Value.Equals(dr.Item("UPocketWidth")) Then udtSetting.UPocketWidth = dr.Item("UPocketWidth")
                    If Not DBNull.Value.Equals(dr.Item("UFlapHeight")) Then udtSetting.UFLapHeight = dr.Item("UFlapHeight")
                    If Not DBNull.Value.Equals(dr.Item("UFlapWidth")) Then udtSetting.UFlapWidth = dr.Item("UFlapWidth")
                    If Not DBNull.Value.Equals(dr.Item("PktOpen")) Then udtSetting.PktOpen = dr.Item("PktOpen")
                    If Not DBNull.Value.Equals(dr.Item("PktDepth")) Then udtSetting.PktDepth = dr.Item("PktDepth")
                    ' The PktBag column is stored in BagDepth.
                    If Not DBNull.Value.Equals(dr.Item("PktBag")) Then udtSetting.BagDepth = dr.Item("PktBag")

                    'FOLLOWING METHOD CAN BE FOUND IN modUtilties
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    'Check to make sure the Style record is there first and we haven't already saved this record previously
                    'so we aren't duplicating records (i.e. if the user converts the same Chart batch over again)
                    If CheckForStyleRecord() = True And CheckForStyleSettings2Record() = False Then
                        'FOLLOWING METHOD CAN BE FOUND IN modSaveStyles
                        SaveStyleSettings2()
                    End If

                    ' Keeps y in step with the For Each position.
                    y = y + 1
                Next dr
            End If
        Catch ex As Exception
            ' A failure in any row stops the rest of this table and is passed to GeneralError
            ' under this routine's name.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Imports StyleText rows, the descriptive texts, into udtStyleText. A row is saved only when
    ''' its style record exists and no text record does yet. Null columns leave their text empty,
    ''' since udtStyleText starts afresh for each row.
    ''' </summary>
    Friend Sub LoadPMV5StyleText()
        Dim cnn As New SqlCeConnection(gsChartsFrom)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim y As Integer = 0
        Dim da As SqlCeDataAdapter

        Try
            'Get the records from the Settings DB
            strSQL = "SELECT * FROM StyleText"
            da = New SqlCeDataAdapter(strSQL, cnn)
            ' The query returns all columns, so every column name read below must exist in
            ' StyleText, or the lookup throws and the Catch ends the import.
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                For Each dr In dt.Rows
                    dr = dt.Rows(y)
                    udtStyle = New NewStyle
                    ' udtStyle here carries only the name and garment type for the checks. The
                    ' text values all go into udtStyleText.
                    udtStyleText = New NewStyleText

                    'Assign the values to the User Defined Type
                    If Not DBNull.Value.Equals(dr.Item("StyleName")) Then udtStyle.StyleName = dr.Item("StyleName")
                    If Not DBNull.Value.Equals(dr.Item("GarmentType")) Then udtStyle.GarmentType = dr.Item("GarmentType")
                    'StyleText record settings
                    If Not DBNull.Value.Equals(dr.Item("UStyle")) Then udtStyleText.UStyle = dr.Item("UStyle")
                    If Not DBNull.Value.Equals(dr.Item("LStyle")) Then udtStyleText.LStyle = dr.Item("LStyle")
                    If Not DBNull.Value.Equals(dr.Item("PantyStyle")) Then udtStyleText.PantyStyle = dr.Item("PantyStyle")
                    If Not DBNull.Value.Equals(dr.Item("FNeckline")) Then udtStyleText.FNeckline = dr.Item("FNeckline")
                    If Not DBNull.Value.Equals(dr.Item("BNeckline")) Then udtStyleText.BNeckline = dr.Item("BNeckline")
                    If Not DBNull.Value.Equals(dr.Item("UClosure")) Then udtStyleText.UClosure = dr.Item("UClosure")
                    If Not DBNull.Value.Equals(dr.Item("LClosure")) Then udtStyleText.LClosure = dr.Item("LClosure")
                    ' FrontDarts and BackDarts map to FDarts and BDarts, as they do in the
                    ' StyleOptions import.
                    If Not DBNull.Value.Equals(dr.Item("FrontDarts")) Then udtStyleText.FDarts = dr.Item("FrontDarts")
                    If Not DBNull.Value.Equals(dr.Item("BackDarts")) Then udtStyleText.BDarts = dr.Item("BackDarts")
                    If Not DBNull.Value.Equals(dr.Item("LWaistline")) Then udtStyleText.LWaistline = dr.Item("LWaistline")
                    If Not DBNull.Value.Equals(dr.Item("LDarts")) Then udtStyleText.LDarts = dr.Item("LDarts")
                    If Not DBNull.Value.Equals(dr.Item("DartStyle")) Then udtStyleText.DartStyle = dr.Item("DartStyle")
                    If Not DBNull.Value.Equals(dr.Item("FDartShape")) Then udtStyleText.FDartShape = dr.Item("FDartShape")
                    If Not DBNull.Value.Equals(dr.Item("BDartShape")) Then udtStyleText.BDartShape = dr.Item("BDartShape")
                    If Not DBNull.Value.Equals(dr.Item("WaistDart")) Then udtStyleText.WaistDart = dr.Item("WaistDart")
                    If Not DBNull.Value.Equals(dr.Item("LPocket")) Then udtStyleText.LPocket = dr.Item("LPocket")
                    If Not DBNull.Value.Equals(dr.Item("UPocket")) Then udtStyleText.UPocket = dr.Item("UPocket")
                    ' The flap columns LFlap and UFlap become LPocketFlap and UPocketFlap, and
                    ' Collar on the next line becomes CollarStyle.
                    If Not DBNull.Value.Equals(dr.Item("LFlap")) Then udtStyleText.LPocketFlap = dr.Item("LFlap")
                    If Not DBNull.Value.Equals(dr.Item("UFlap")) Then udtStyleText.UPocketFlap = dr.Item("UFlap")
                    If Not DBNull.Value.Equals(dr.Item("Collar")) Then udtStyleText.CollarStyle = dr.Item("Collar")
                    If Not DBNull.Value.Equals(dr.Item("CollarRollType")) Then udtStyleText.CollarRollType = dr.Item("CollarRollType")
                    ' The check spells "CollarStyleline" and the read spells "CollarStyleLine".
                    ' Both find the same column because the lookup falls back to ignoring case.
                    If Not DBNull.Value.Equals(dr.Item("CollarStyleline")) Then udtStyleText.CollarStyleLine = dr.Item("CollarStyleLine")
                    If Not DBNull.Value.Equals(dr.Item("CollarNotchType")) Then udtStyleText.NotchShape = dr.Item("CollarNotchType")
                    If Not DBNull.Value.Equals(dr.Item("CollarShawl")) Then udtStyleText.ShawlType = dr.Item("CollarShawl")
                    If Not DBNull.Value.Equals(dr.Item("ULength")) Then udtStyleText.ULength = dr.Item("ULength")
                    ' The length columns here lack the "Option" suffix used in StyleOptions and
                    ' are mapped to the LenOption fields.
                    If Not DBNull.Value.Equals(dr.Item("SkirtLength")) Then udtStyleText.SkirtLenOption = dr.Item("SkirtLength")
                    If Not DBNull.Value.Equals(dr.Item("SheathLength")) Then udtStyleText.SheathLenOption = dr.Item("SheathLength")
                    If Not DBNull.Value.Equals(dr.Item("PantLength")) Then udtStyleText.PantLenOption = dr.Item("PantLength")
                    If Not DBNull.Value.Equals(dr.Item("FrontHemShape")) Then udtStyleText.HemShape = dr.Item("FrontHemShape")
                    If Not DBNull.Value.Equals(dr.Item("HemlineTreatment")) Then udtStyleText.HemlineTreatment = dr.Item("HemlineTreatment")
                    If Not DBNull.Value.Equals(dr.Item("HemlineSweep")) Then udtStyleText.HemlineSweep = dr.Item("HemlineSweep")
                    If Not DBNull.Value.Equals(dr.Item("GodetStyle")) Then udtStyleText.GodetStyle = dr.Item("GodetStyle")
                    If Not DBNull.Value.Equals(dr.Item("InsetPleats")) Then udtStyleText.InsetPleats = dr.Item("InsetPleats")
                    If Not DBNull.Value.Equals(dr.Item("PantLegCut")) Then udtStyleText.PantLegStyle = dr.Item("PantLegCut")
                    If Not DBNull.Value.Equals(dr.Item("SleeveStyle")) Then udtStyleText.SleeveStyle = dr.Item("SleeveStyle")
                    If Not DBNull.Value.Equals(dr.Item("SleeveCuff")) Then udtStyleText.SleeveCuff = dr.Item("SleeveCuff")
                    If Not DBNull.Value.Equals(dr.Item("SleeveLength")) Then udtStyleText.SleeveLenOption = dr.Item("SleeveLength")
                    If Not DBNull.Value.Equals(dr.Item("SleeveGodetStyle")) Then udtStyleText.SleeveGodetStyle = dr.Item("SleeveGodetStyle")
                    If Not DBNull.Value.Equals(dr.Item("SleevePlacket")) Then udtStyleText.SleevePlacket = dr.Item("SleevePlacket")
                    If Not DBNull.Value.Equals(dr.Item("SleeveSeam")) Then udtStyleText.SleeveSeam = dr.Item("SleeveSeam")
                    If Not DBNull.Value.Equals(dr.Item("SleevePleat")) Then udtStyleText.SleevePleat = dr.Item("SleevePleat")
                    If Not DBNull.Value.Equals(dr.Item("SleeveHemShape")) Then udtStyleText.SleeveHemShape = dr.Item("SleeveHemShape")
                    If Not DBNull.Value.Equals(dr.Item("SleeveRaglanStyle")) Then udtStyleText.RaglanStyle = dr.Item("SleeveRaglanStyle")
                    If Not DBNull.Value.Equals(dr.Item("CrotchCut")) Then udtStyleText.CrotchCut = dr.Item("CrotchCut")
                    If Not DBNull.Value.Equals(dr.Item("PantsHemline")) Then udtStyleText.PantsHemline = dr.Item("PantsHemline")
                    If Not DBNull.Value.Equals(dr.Item("CbBackStyle")) Then udtStyleText.CbBackStyle = dr.Item("CbBackStyle")
                    If Not DBNull.Value.Equals(dr.Item("KimonoStyle")) Then udtStyleText.KimonoStyle = dr.Item("KimonoStyle")
                    If Not DBNull.Value.Equals(dr.Item("LeotardLegStyle")) Then udtStyleText.LeotardLegStyle = dr.Item("LeotardLegStyle")
                    ' Silhouette and LeotardStyle, further down, both write
                    ' udtStyleText.LeotardStyle. When both are non-null, LeotardStyle is assigned
                    ' last and wins. When LeotardStyle is null, the Silhouette value stays.
                    If Not DBNull.Value.Equals(dr.Item("Silhouette")) Then udtStyleText.LeotardStyle = dr.Item("Silhouette")
                    If Not DBNull.Value.Equals(dr.Item("WaistFit")) Then udtStyleText.WaistFit = dr.Item("WaistFit")
                    ' The Stretch column is stored in StretchFactor.
                    If Not DBNull.Value.Equals(dr.Item("Stretch")) Then udtStyleText.StretchFactor = dr.Item("Stretch")
                    If Not DBNull.Value.Equals(dr.Item("BraCupCut")) Then udtStyleText.BraCupCut = dr.Item("BraCupCut")
                    If Not DBNull.Value.Equals(dr.Item("NumCupSeams")) Then udtStyleText.NumCupSeams = dr.Item("NumCupSeams")
                    If Not DBNull.Value.Equals(dr.Item("LowerBraBand")) Then udtStyleText.LowerBraBand = dr.Item("LowerBraBand")
                    If Not DBNull.Value.Equals(dr.Item("BraClosure")) Then udtStyleText.BraClosure = dr.Item("BraClosure")
                    If Not DBNull.Value.Equals(dr.Item("BraCupShape")) Then udtStyleText.BraCupShape = dr.Item("BraCupShape")
                    If Not DBNull.Value.Equals(dr.Item("UCupStyle")) Then udtStyleText.UCupStyle = dr.Item("UCupStyle")
                    If Not DBNull.Value.Equals(dr.Item("BraBackStyle")) Then udtStyleText.BraBackStyle = dr.Item("BraBackStyle")
                    If Not DBNull.Value.Equals(dr.Item("PantyStyle")) Then udtStyleText.PantyStyle = dr.Item("PantyStyle")
                    If Not DBNull.Value.Equals(dr.Item("LeotardStyle")) Then udtStyleText.LeotardStyle = dr.Item("LeotardStyle")

                    'FOLLOWING METHOD CAN BE FOUND IN modUtilties
                    Call ConvertGarmentType(udtStyle.GarmentType)

                    'Check to make sure the Style record is there first and we haven't already saved this record previously
                    'so we aren't duplicating records (i.e. if the user converts the same Chart batch over again)
                    If CheckForStyleRecord() = True And CheckForStyleTextRecord() = False Then
                        'FOLLOWING METHOD CAN BE FOUND IN modSaveStyles
                        SaveStyleText()
                    End If

                    ' Keeps y equal to the For Each position so that dt.Rows(y) matches the
                    ' current row.
                    y = y + 1
                Next dr
            End If
        Catch ex As Exception
            ' Stops the remaining StyleText rows on the first error and passes the exception to
            ' GeneralError under this routine's name.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The table is disposed on both the normal and the error path.
            dt.Dispose()
        End Try
    End Sub


End Module
