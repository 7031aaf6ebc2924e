' Copies garment style data from a SQL Server Compact database, opened with the connection string
' in gsChartsFrom, into the program's own style records. Each of the four routines reads one
' source table: StyleOptions, StyleSettings, StyleSettings2 and StyleText. Each routine fills a
' DataTable with every row and copies each non-null column into the shared variables udtStyle and,
' where used, udtSetting or udtStyleText. It then passes the garment type to ConvertGarmentType
' and calls check and save routines that take no arguments, so those shared variables must be
' fully set before each call. LoadPMT5StyleRecord is the only routine here that calls
' SaveStyleRecord. The other three save a row only when CheckForStyleRecord returns True, so their
' rows depend on style records already being present. Any exception ends the current routine's
' loop and goes to GeneralError, and rows saved before it stay in place.
Imports System.Data.SqlServerCe
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Reflection

Module modImportPMT5Styles

	Dim bRecordExists As Boolean
	Dim sMsg As String
	Dim iResponse As Integer
	Dim strSQL As String
	Dim sNodeText As String = ""
	Dim Nodx As TreeNode
	Dim RootNode As TreeNode

		''' <summary>
		''' Imports StyleOptions rows as style records, then handles each row's front and back photo
		''' files. For each row it builds a fresh udtStyle and saves it only if CheckForStyleRecord
		''' returns False, so a style that check already finds is left as it is, not updated. The
		''' photo step then runs whether or not the style was saved, so photos can be added or
		''' updated for a style that already existed.
		''' </summary>
		Friend Sub LoadPMT5StyleRecord()

			' The connection is not opened here. SqlCeDataAdapter.Fill opens a closed connection
			' for the query and closes it again when it is done.
			Dim PmT5Cn As New SqlCeConnection(gsChartsFrom)
			Dim StrSelect As String = ""
			Dim PmT5Rs As New DataTable
			Dim Row As DataRow
			Dim i As Integer = 0
			Dim daChart As SqlCeDataAdapter

			Try

				' SELECT * brings back every column, and the loop reads them by name, so the
				' column order in the source table does not matter.
				StrSelect = "SELECT * FROM StyleOptions"

				daChart = New SqlCeDataAdapter(StrSelect, PmT5Cn)
				daChart.Fill(PmT5Rs)

				' An empty table ends the routine with nothing saved and no error reported. The
				' Finally block still runs on this Exit Sub and disposes the table.
				If PmT5Rs.Rows.Count = 0 Then Exit Sub

				For Each Row In PmT5Rs.Rows

					' i starts at 0 and rises by one at the bottom of each pass, so Rows(i) is the
					' same row For Each has just supplied. On the third pass i is 2, and Rows(2)
					' is the current row. Without the increment at the bottom, every pass would
					' reread the first row.
					Row = PmT5Rs.Rows(i)
					' A new NewStyle for each row keeps the previous row's values out of this one.
					' Without it, a null column would leave the last row's value in the field
					' instead of leaving it empty, and that stale value would be saved with this
					' style.
					udtStyle = New NewStyle

					' Each field is written only when its column is not DBNull. A null column
					' leaves the field empty. Every column named here must exist in the table.
					' A missing column throws, and the catch below then ends the import for every
					' remaining row. A value that can't be converted to the field's type does the
					' same.
					If Not (DBNull.Value.Equals(Row.Item("StyleName"))) Then udtStyle.StyleName = Row.Item("StyleName")
					If Not (DBNull.Value.Equals(Row.Item("GarmentType"))) Then udtStyle.GarmentType = Row.Item("GarmentType")
					If Not (DBNull.Value.Equals(Row.Item("DateEntered"))) Then udtStyle.DateEntered = Row.Item("DateEntered")
					If Not (DBNull.Value.Equals(Row.Item("WildStyle"))) Then udtStyle.WildStyle = Row.Item("WildStyle")
					If Not (DBNull.Value.Equals(Row.Item("Active"))) Then udtStyle.StyleActive = Row.Item("Active")

					If Not (DBNull.Value.Equals(Row.Item("UStyle"))) Then udtStyle.UStyle = Row.Item("UStyle")
					If Not (DBNull.Value.Equals(Row.Item("LStyle"))) Then udtStyle.LStyle = Row.Item("LStyle")
					If Not (DBNull.Value.Equals(Row.Item("ULength"))) Then udtStyle.ULength = Row.Item("ULength")
					If Not (DBNull.Value.Equals(Row.Item("LWaist"))) Then udtStyle.LWaist = Row.Item("LWaist")
					If Not (DBNull.Value.Equals(Row.Item("FNeckline"))) Then udtStyle.FNeckline = Row.Item("FNeckline")
					If Not (DBNull.Value.Equals(Row.Item("BNeckline"))) Then udtStyle.BNeckline = Row.Item("BNeckline")
					If Not (DBNull.Value.Equals(Row.Item("UClosure"))) Then udtStyle.UClosure = Row.Item("UClosure")
					If Not (DBNull.Value.Equals(Row.Item("LClosure"))) Then udtStyle.LClosure = Row.Item("LClosure")
					If Not (DBNull.Value.Equals(Row.Item("NumFWaistDarts"))) Then udtStyle.NumFWaistDarts = Row.Item("NumFWaistDarts")
					If Not (DBNull.Value.Equals(Row.Item("NumBWaistDarts"))) Then udtStyle.NumBWaistDarts = Row.Item("NumBWaistDarts")
					If Not (DBNull.Value.Equals(Row.Item("NumFTorsoDarts"))) Then udtStyle.NumFTorsoDarts = Row.Item("NumFTorsoDarts")
					If Not (DBNull.Value.Equals(Row.Item("NumBTorsoDarts"))) Then udtStyle.NumBTorsoDarts = Row.Item("NumBTorsoDarts")
					' Column and field names differ here: FrontDarts goes into FDarts and
					' BackDarts into BDarts. Renaming either side means changing both the column
					' strings and the field on that line.
					If Not (DBNull.Value.Equals(Row.Item("FrontDarts"))) Then udtStyle.FDarts = Row.Item("FrontDarts")
					If Not (DBNull.Value.Equals(Row.Item("BackDarts"))) Then udtStyle.BDarts = Row.Item("BackDarts")
					If Not (DBNull.Value.Equals(Row.Item("LDarts"))) Then udtStyle.LDarts = Row.Item("LDarts")
					' The null test and the read spell the column name with different letter case,
					' here and for CollarStyleline below. DataRow lookup by name falls back to a
					' case-insensitive match when there is no exact one, so both calls find the
					' same column.
					If Not (DBNull.Value.Equals(Row.Item("CfBoxPleat"))) Then udtStyle.CFBoxPleat = Row.Item("CFBoxPleat")
					If Not (DBNull.Value.Equals(Row.Item("CbBoxPleat"))) Then udtStyle.CbBoxPleat = Row.Item("CbBoxPleat")
					If Not (DBNull.Value.Equals(Row.Item("CrotchCut"))) Then udtStyle.CrotchCut = Row.Item("CrotchCut")
					If Not (DBNull.Value.Equals(Row.Item("CollarStyle"))) Then udtStyle.CollarStyle = Row.Item("CollarStyle")
					If Not (DBNull.Value.Equals(Row.Item("CollarStyleline"))) Then udtStyle.CollarStyleLine = Row.Item("CollarStyleLine")
					' CollarShawlType is stored as ShawlType and CollarNotchType as NotchShape.
					' The text import further down fills fields of the same names from differently
					' named columns.
					If Not (DBNull.Value.Equals(Row.Item("CollarShawlType"))) Then udtStyle.ShawlType = Row.Item("CollarShawlType")
					If Not (DBNull.Value.Equals(Row.Item("CollarNotchType"))) Then udtStyle.NotchShape = Row.Item("CollarNotchType")
					If Not (DBNull.Value.Equals(Row.Item("CollarRollType"))) Then udtStyle.CollarRollType = Row.Item("CollarRollType")
					If Not (DBNull.Value.Equals(Row.Item("SleeveStyle"))) Then udtStyle.SleeveStyle = Row.Item("SleeveStyle")
					If Not (DBNull.Value.Equals(Row.Item("SleeveCuff"))) Then udtStyle.SleeveCuff = Row.Item("SleeveCuff")
					If Not (DBNull.Value.Equals(Row.Item("SleevePlacket"))) Then udtStyle.SleevePlacket = Row.Item("SleevePlacket")
					If Not (DBNull.Value.Equals(Row.Item("SleeveHemShape"))) Then udtStyle.SleeveHemShape = Row.Item("SleeveHemShape")
					If Not (DBNull.Value.Equals(Row.Item("SleeveSeam"))) Then udtStyle.SleeveSeam = Row.Item("SleeveSeam")
					' SleeveRaglanStyle goes into RaglanStyle, and the three length-option columns
					' go into the shorter LenOption fields.
					If Not (DBNull.Value.Equals(Row.Item("SleeveRaglanStyle"))) Then udtStyle.RaglanStyle = Row.Item("SleeveRaglanStyle")
					If Not (DBNull.Value.Equals(Row.Item("SleeveLengthOption"))) Then udtStyle.SleeveLenOption = Row.Item("SleeveLengthOption")
					If Not (DBNull.Value.Equals(Row.Item("SheathLengthOption"))) Then udtStyle.SheathLenOption = Row.Item("SheathLengthOption")
					If Not (DBNull.Value.Equals(Row.Item("PantLengthOption"))) Then udtStyle.PantLenOption = Row.Item("PantLengthOption")
					If Not (DBNull.Value.Equals(Row.Item("PeplumStyle"))) Then udtStyle.PeplumStyle = Row.Item("PeplumStyle")
					' BeltFront and BeltBack land in BeltedFront and BeltedBack.
					If Not (DBNull.Value.Equals(Row.Item("BeltFront"))) Then udtStyle.BeltedFront = Row.Item("BeltFront")
					If Not (DBNull.Value.Equals(Row.Item("BeltBack"))) Then udtStyle.BeltedBack = Row.Item("BeltBack")
					If Not (DBNull.Value.Equals(Row.Item("ArmholeType"))) Then udtStyle.ArmholeType = Row.Item("ArmholeType")

					If Not (DBNull.Value.Equals(Row.Item("WaistFit"))) Then udtStyle.WaistFit = Row.Item("WaistFit")
					If Not (DBNull.Value.Equals(Row.Item("Styleline"))) Then udtStyle.Styleline = Row.Item("Styleline")
					If Not (DBNull.Value.Equals(Row.Item("CbBackStyle"))) Then udtStyle.CbBackStyle = Row.Item("CbBackStyle")
					If Not (DBNull.Value.Equals(Row.Item("NumPleats"))) Then udtStyle.NumPleats = Row.Item("NumPleats")
					If Not (DBNull.Value.Equals(Row.Item("Lining"))) Then udtStyle.Lining = Row.Item("Lining")
					If Not (DBNull.Value.Equals(Row.Item("MidriffStyle"))) Then udtStyle.MidriffStyle = Row.Item("MidriffStyle")
					If Not (DBNull.Value.Equals(Row.Item("BeltLoops"))) Then udtStyle.BeltLoops = Row.Item("BeltLoops")
					If Not (DBNull.Value.Equals(Row.Item("KimonoStyle"))) Then udtStyle.KimonoStyle = Row.Item("KimonoStyle")
					If Not (DBNull.Value.Equals(Row.Item("LPocket"))) Then udtStyle.LPocket = Row.Item("LPocket")
					If Not (DBNull.Value.Equals(Row.Item("HemlineSweep"))) Then udtStyle.HemlineSweep = Row.Item("HemlineSweep")
					If Not (DBNull.Value.Equals(Row.Item("HemlineTreatment"))) Then udtStyle.HemlineTreatment = Row.Item("HemlineTreatment")
					If Not (DBNull.Value.Equals(Row.Item("LeotardLegStyle"))) Then udtStyle.LeotardLegStyle = Row.Item("LeotardLegStyle")
					If Not (DBNull.Value.Equals(Row.Item("BKickPleat"))) Then udtStyle.BKickPleat = Row.Item("BKickPleat")
					' FrontHemShape is stored as HemShape and LegCut as PantLegStyle.
					If Not (DBNull.Value.Equals(Row.Item("FrontHemShape"))) Then udtStyle.HemShape = Row.Item("FrontHemShape")
					If Not (DBNull.Value.Equals(Row.Item("LegCut"))) Then udtStyle.PantLegStyle = Row.Item("LegCut")
					If Not (DBNull.Value.Equals(Row.Item("WildCut"))) Then udtStyle.WildCut = Row.Item("WildCut")
					If Not (DBNull.Value.Equals(Row.Item("PantsHemline"))) Then udtStyle.PantsHemline = Row.Item("PantsHemline")
					' FrontView and BackView are read as file names, not image data. The photo
					' step below joins each one to the photos folder and looks for that file on
					' disk.
					If Not (DBNull.Value.Equals(Row.Item("FrontView"))) Then udtStyle.FrontView = Row.Item("FrontView")
					If Not (DBNull.Value.Equals(Row.Item("BackView"))) Then udtStyle.BackView = Row.Item("BackView")
					If Not (DBNull.Value.Equals(Row.Item("Notes"))) Then udtStyle.Notes = Row.Item("Notes")
					If Not (DBNull.Value.Equals(Row.Item("Description"))) Then udtStyle.Description = Row.Item("Description")
					If Not (DBNull.Value.Equals(Row.Item("FYoke"))) Then udtStyle.FYoke = Row.Item("FYoke")
					If Not (DBNull.Value.Equals(Row.Item("BYoke"))) Then udtStyle.BYoke = Row.Item("BYoke")
					If Not (DBNull.Value.Equals(Row.Item("YokeStyle"))) Then udtStyle.YokeStyle = Row.Item("YokeStyle")
					If Not (DBNull.Value.Equals(Row.Item("YokeSeam"))) Then udtStyle.YokeSeam = Row.Item("YokeSeam")
					If Not (DBNull.Value.Equals(Row.Item("CollarBand"))) Then udtStyle.CollarBand = Row.Item("CollarBand")
					If Not (DBNull.Value.Equals(Row.Item("WaistFit"))) Then udtStyle.WaistFit = Row.Item("WaistFit")

					' Runs once per row, after GarmentType is read and before the record check and
					' save.
					Call ConvertGarmentType(udtStyle.GarmentType)

					' When CheckForStyleRecord returns True, this routine writes none of the row's
					' options anywhere, though the photo step below can still save or update its
					' photos.
					If CheckForStyleRecord() = False Then SaveStyleRecord()

                    ' For a FrontView value of front1.jpg, the file tested is gsPMPath followed by
                    ' \Summaries\Photos\front1.jpg. The trailing backslash here is what separates
                    ' the folder from the file name, because the view value is joined straight
                    ' onto it.
                    Dim Path As String = gsPMPath & "\Summaries\Photos\"

					' A view left empty skips the photo step for that side, whether its column was
					' null or held an empty string. VB string comparison treats an unset string as
					' equal to "".
					If udtStyle.FrontView <> "" Then
						' File.Exists returns False rather than throwing when it cannot find or
						' check a path. A missing file or a bad name therefore only skips this
						' side's photo, and the row and the loop carry on.
						If File.Exists(Path & udtStyle.FrontView) Then
							' The argument picks the side: 1 for the front view here and 2 for the
							' back view below. CheckForStylePhotos decides between a new photo
							' entry and an update of an existing one.
							If Not (CheckForStylePhotos()) Then
								SaveStylePhotos(1)
							Else
								UpdateStylePhotos(1)
							End If
						End If
					End If

					If udtStyle.BackView <> "" Then
						If File.Exists(Path & udtStyle.BackView) Then
							' CheckForStylePhotos is called again here rather than reusing the
							' earlier answer. Its answer for the back view is therefore taken
							' after any front-view save or update has already run.
							If Not (CheckForStylePhotos()) Then
								SaveStylePhotos(2)
							Else
								UpdateStylePhotos(2)
							End If
						End If
					End If

					i = i + 1

                Next Row

			Catch ex As Exception
				' A failure on any row lands here. The error goes to GeneralError with this
				' routine's name and the remaining rows are not read. Styles and photos saved for
				' earlier rows stay saved.
				GeneralError(MethodBase.GetCurrentMethod.Name, ex)
			Finally
				' The DataTable is disposed on every way out of the routine: a finished loop, the
				' empty-table exit, or an error.
				PmT5Rs.Dispose()
			End Try

		End Sub

        ''' <summary>
        ''' Imports StyleSettings rows into udtSetting and saves them with SaveStyleSettings. A row
        ''' is saved only when CheckForStyleRecord returns True and CheckForStyleSettingsRecord
        ''' returns False. Settings whose style is not found are therefore dropped, and settings
        ''' that already exist are not overwritten. CapDiff is the one column that goes into the
        ''' shared gdCapDiff instead of a field of udtSetting.
        ''' </summary>
        Friend Sub LoadPMT5StyleSettings()

            ' As in the options import, Fill opens and closes this connection itself.
            Dim PmT5Cn As New SqlCeConnection(gsChartsFrom)
            Dim StrSelect As String = ""
            Dim PmT5Rs As New DataTable
            Dim Row As DataRow
            Dim i As Integer = 0
            Dim daChart As SqlCeDataAdapter

            Try

                StrSelect = "SELECT * FROM StyleSettings"

                daChart = New SqlCeDataAdapter(StrSelect, PmT5Cn)
                daChart.Fill(PmT5Rs)

                ' An empty StyleSettings table exits with nothing saved. The Finally block still
                ' disposes the table.
                If PmT5Rs.Rows.Count = 0 Then Exit Sub

                For Each Row In PmT5Rs.Rows

                    ' Rows(i) names the row the loop already holds, and the increment at the
                    ' bottom keeps i in step.
                    Row = PmT5Rs.Rows(i)
                    ' udtStyle, udtSetting and gdCapDiff are all reset at the start of each row,
                    ' so no value read from one row can reach the next row's checks or save.
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    gdCapDiff = 0

                    ' Only StyleName and GarmentType are read into udtStyle. Its other fields stay
                    ' empty, so the check and save calls below see a style holding just these two
                    ' values.
                    If Not (DBNull.Value.Equals(Row.Item("StyleName"))) Then udtStyle.StyleName = Row.Item("StyleName")
                    If Not (DBNull.Value.Equals(Row.Item("GarmentType"))) Then udtStyle.GarmentType = Row.Item("GarmentType")

                    ' Same DBNull rule as the options import: a null column leaves the field
                    ' empty.
                    If Not (DBNull.Value.Equals(Row.Item("FNeckDepth"))) Then udtSetting.FNeckDepth = Row.Item("FNeckDepth")
                    If Not (DBNull.Value.Equals(Row.Item("BNeckDepth"))) Then udtSetting.BNeckDepth = Row.Item("BNeckDepth")
                    If Not (DBNull.Value.Equals(Row.Item("NeckWidth"))) Then udtSetting.NeckWidth = Row.Item("NeckWidth")
                    If Not (DBNull.Value.Equals(Row.Item("NeckPoint"))) Then udtSetting.NeckPoint = Row.Item("NeckPoint")
                    If Not (DBNull.Value.Equals(Row.Item("FinLength"))) Then udtSetting.FinLength = Row.Item("FinLength")
                    If Not (DBNull.Value.Equals(Row.Item("PantsFinLength"))) Then udtSetting.PantsFinLength = Row.Item("PantsFinLength")
                    If Not (DBNull.Value.Equals(Row.Item("ShirtFinLength"))) Then udtSetting.ShirtFinLength = Row.Item("ShirtFinLength")
                    If Not (DBNull.Value.Equals(Row.Item("ShoulderHeight"))) Then udtSetting.ShoulderHeight = Row.Item("ShoulderHeight")
                    If Not (DBNull.Value.Equals(Row.Item("ShoulderPoint"))) Then udtSetting.ShoulderPoint = Row.Item("ShoulderPoint")
                    If Not (DBNull.Value.Equals(Row.Item("ShoulderLength"))) Then udtSetting.ShoulderLength = Row.Item("ShoulderLength")

                    If Not (DBNull.Value.Equals(Row.Item("FYokeDepth"))) Then udtSetting.FYokeDepth = Row.Item("FYokeDepth")
                    If Not (DBNull.Value.Equals(Row.Item("BYokeDepth"))) Then udtSetting.BYokeDepth = Row.Item("BYokeDepth")

                    If Not (DBNull.Value.Equals(Row.Item("ButtonWidth"))) Then udtSetting.ButtonWidth = Row.Item("ButtonWidth")

                    If Not (DBNull.Value.Equals(Row.Item("CollarBandWidth"))) Then udtSetting.CollarBandWidth = Row.Item("CollarBandWidth")
                    If Not (DBNull.Value.Equals(Row.Item("CollarBandHeight"))) Then udtSetting.CollarBandHeight = Row.Item("CollarBandHeight")
                    If Not (DBNull.Value.Equals(Row.Item("CollarSpread"))) Then udtSetting.CollarSpread = Row.Item("CollarSpread")
                    If Not (DBNull.Value.Equals(Row.Item("CollarPoint"))) Then udtSetting.CollarPoint = Row.Item("CollarPoint")
                    If Not (DBNull.Value.Equals(Row.Item("CollarWidth"))) Then udtSetting.CollarWidth = Row.Item("CollarWidth")

                    If Not (DBNull.Value.Equals(Row.Item("NotchDepth"))) Then udtSetting.NotchDepth = Row.Item("NotchDepth")
                    If Not (DBNull.Value.Equals(Row.Item("NotchAngle"))) Then udtSetting.NotchAngle = Row.Item("NotchAngle")
                    If Not (DBNull.Value.Equals(Row.Item("NotchWidth"))) Then udtSetting.NotchWidth = Row.Item("NotchWidth")
                    If Not (DBNull.Value.Equals(Row.Item("PeakDepth"))) Then udtSetting.PeakDepth = Row.Item("PeakDepth")
                    If Not (DBNull.Value.Equals(Row.Item("LapelWidth"))) Then udtSetting.LapelWidth = Row.Item("LapelWidth")
                    If Not (DBNull.Value.Equals(Row.Item("LapelAngle"))) Then udtSetting.LapelAngle = Row.Item("LapelAngle")
                    If Not (DBNull.Value.Equals(Row.Item("NotchPoint"))) Then udtSetting.NotchPoint = Row.Item("NotchPoint")

                    ' ArmDepth is stored as ArmDropSetting. Further down, FShoulderDart becomes
                    ' ShoulderDartPos, Waistband becomes WaistbandWidth and BellyAdj becomes
                    ' TummyAdj. Renaming either side means changing both the column strings and
                    ' the field on that line.
                    If Not (DBNull.Value.Equals(Row.Item("ArmDepth"))) Then udtSetting.ArmDropSetting = Row.Item("ArmDepth")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveGathers"))) Then udtSetting.SleeveGathers = Row.Item("SleeveGathers")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveHemCir"))) Then udtSetting.SleeveHemCir = Row.Item("SleeveHemCir")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveLength"))) Then udtSetting.SleeveLength = Row.Item("SleeveLength")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveCapHeight"))) Then udtSetting.SleeveCapHeight = Row.Item("SleeveCapHeight")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveHemWidth"))) Then udtSetting.SleeveHemWidth = Row.Item("SleeveHemWidth")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveElbowDepth"))) Then udtSetting.SleeveElbowDepth = Row.Item("SleeveElbowDepth")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveElbowCir"))) Then udtSetting.SleeveElbowCir = Row.Item("SleeveElbowCir")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveFlare"))) Then udtSetting.SleeveFlare = Row.Item("SleeveFlare")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveCuffWidth"))) Then udtSetting.SleeveCuffWidth = Row.Item("SleeveCuffWidth")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveCuffLength"))) Then udtSetting.SleeveCuffLength = Row.Item("SleeveCuffLength")
                    If Not (DBNull.Value.Equals(Row.Item("SleevePleatWidth"))) Then udtSetting.SleevePleatWidth = Row.Item("SleevePleatWidth")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveCapEase"))) Then udtSetting.SleeveCapEase = Row.Item("SleeveCapEase")
                    ' CapDiff is the only column in this routine written to a shared variable
                    ' rather than to udtSetting. Without the reset to 0 at the top of the pass, a
                    ' row whose CapDiff is null would carry the previous row's figure into its
                    ' save. With the reset, gdCapDiff is 0 when SaveStyleSettings is called for
                    ' that row.
                    If Not (DBNull.Value.Equals(Row.Item("CapDiff"))) Then gdCapDiff = Row.Item("CapDiff")
                    If Not (DBNull.Value.Equals(Row.Item("CfExtension"))) Then udtSetting.CfExtension = Row.Item("CfExtension")
                    If Not (DBNull.Value.Equals(Row.Item("CbExtension"))) Then udtSetting.CbExtension = Row.Item("CbExtension")

                    If Not (DBNull.Value.Equals(Row.Item("FDartPosition"))) Then udtSetting.FDartPosition = Row.Item("FDartPosition")
                    If Not (DBNull.Value.Equals(Row.Item("BDartPosition"))) Then udtSetting.BDartPosition = Row.Item("BDartPosition")
                    If Not (DBNull.Value.Equals(Row.Item("FTorsoDartPosition"))) Then udtSetting.FTorsoDartPosition = Row.Item("FTorsoDartPosition")
                    If Not (DBNull.Value.Equals(Row.Item("BTorsoDartPosition"))) Then udtSetting.BTorsoDartPosition = Row.Item("BTorsoDartPosition")
                    If Not (DBNull.Value.Equals(Row.Item("LFDartLength"))) Then udtSetting.LFDartLength = Row.Item("LFDartLength")
                    If Not (DBNull.Value.Equals(Row.Item("LBDartLength"))) Then udtSetting.LBDartLength = Row.Item("LBDartLength")
                    If Not (DBNull.Value.Equals(Row.Item("UFDartLength"))) Then udtSetting.UFDartLength = Row.Item("UFDartLength")
                    If Not (DBNull.Value.Equals(Row.Item("UBDartLength"))) Then udtSetting.UBDartLength = Row.Item("UBDartLength")
                    If Not (DBNull.Value.Equals(Row.Item("BShoulderDartLength"))) Then udtSetting.BShoulderDartLength = Row.Item("BShoulderDartLength")
                    If Not (DBNull.Value.Equals(Row.Item("FShoulderDart"))) Then udtSetting.ShoulderDartPos = Row.Item("FShoulderDart")

                    If Not (DBNull.Value.Equals(Row.Item("SideArmPoint"))) Then udtSetting.SideArmPoint = Row.Item("SideArmPoint")
                    If Not (DBNull.Value.Equals(Row.Item("SsMove"))) Then udtSetting.SSMove = Row.Item("SSMove")
                    If Not (DBNull.Value.Equals(Row.Item("CfDrop"))) Then udtSetting.CfDrop = Row.Item("CfDrop")
                    If Not (DBNull.Value.Equals(Row.Item("CbDrop"))) Then udtSetting.CbDrop = Row.Item("CbDrop")
                    If Not (DBNull.Value.Equals(Row.Item("SsDrop"))) Then udtSetting.SsDrop = Row.Item("SsDrop")
                    If Not (DBNull.Value.Equals(Row.Item("PantCuffWidth"))) Then udtSetting.PantCuffWidth = Row.Item("PantCuffWidth")
                    If Not (DBNull.Value.Equals(Row.Item("PantHemCir"))) Then udtSetting.PantHemCir = Row.Item("PantHemCir")

                    If Not (DBNull.Value.Equals(Row.Item("KneeCir"))) Then udtSetting.KneeCir = Row.Item("KneeCir")
                    If Not (DBNull.Value.Equals(Row.Item("KneeDepth"))) Then udtSetting.KneeDepth = Row.Item("KneeDepth")
                    If Not (DBNull.Value.Equals(Row.Item("PantPanelWidth"))) Then udtSetting.PantPanelWidth = Row.Item("PantPanelWidth")
                    If Not (DBNull.Value.Equals(Row.Item("PantFlare"))) Then udtSetting.PantFlare = Row.Item("PantFlare")
                    If Not (DBNull.Value.Equals(Row.Item("HemFlare"))) Then udtSetting.HemFlare = Row.Item("HemFlare")
                    If Not (DBNull.Value.Equals(Row.Item("Waistband"))) Then udtSetting.WaistbandWidth = Row.Item("Waistband")
                    If Not (DBNull.Value.Equals(Row.Item("PleatWidth"))) Then udtSetting.PleatWidth = Row.Item("PleatWidth")

                    If Not (DBNull.Value.Equals(Row.Item("KickPleatHeight"))) Then udtSetting.KickPleatHeight = Row.Item("KickPleatHeight")
                    If Not (DBNull.Value.Equals(Row.Item("HipShape"))) Then udtSetting.HipShape = Row.Item("HipShape")
                    If Not (DBNull.Value.Equals(Row.Item("LowWaist"))) Then udtSetting.LowWaist = Row.Item("LowWaist")
                    If Not (DBNull.Value.Equals(Row.Item("HipDepth"))) Then udtSetting.HipDepth = Row.Item("HipDepth")
                    If Not (DBNull.Value.Equals(Row.Item("StrapWidth"))) Then udtSetting.StrapWidth = Row.Item("StrapWidth")
                    If Not (DBNull.Value.Equals(Row.Item("RuffleWidth"))) Then udtSetting.RuffleWidth = Row.Item("RuffleWidth")
                    If Not (DBNull.Value.Equals(Row.Item("FrontHemDepth"))) Then udtSetting.FrontHemDepth = Row.Item("FrontHemDepth")

                    If Not (DBNull.Value.Equals(Row.Item("RaiseWaist"))) Then udtSetting.RaiseWaist = Row.Item("RaiseWaist")
                    If Not (DBNull.Value.Equals(Row.Item("Blousing"))) Then udtSetting.Blousing = Row.Item("Blousing")
                    If Not (DBNull.Value.Equals(Row.Item("ChestEase"))) Then udtSetting.ChestEase = Row.Item("ChestEase")
                    If Not (DBNull.Value.Equals(Row.Item("WaistEase"))) Then udtSetting.WaistEase = Row.Item("WaistEase")
                    If Not (DBNull.Value.Equals(Row.Item("HipEase"))) Then udtSetting.HipEase = Row.Item("HipEase")
                    If Not (DBNull.Value.Equals(Row.Item("CrotchEase"))) Then udtSetting.CrotchEase = Row.Item("CrotchEase")
                    If Not (DBNull.Value.Equals(Row.Item("SeamAll"))) Then udtSetting.SeamAll = Row.Item("SeamAll")
                    If Not (DBNull.Value.Equals(Row.Item("HemWidth"))) Then udtSetting.HemWidth = Row.Item("HemWidth")
                    If Not (DBNull.Value.Equals(Row.Item("FacingWidth"))) Then udtSetting.FacingWidth = Row.Item("FacingWidth")
                    If Not (DBNull.Value.Equals(Row.Item("CrotchWidth"))) Then udtSetting.CrotchWidth = Row.Item("CrotchWidth")
                    If Not (DBNull.Value.Equals(Row.Item("StretchType"))) Then udtSetting.StretchType = Row.Item("StretchType")
                    If Not (DBNull.Value.Equals(Row.Item("BellyAdj"))) Then udtSetting.TummyAdj = Row.Item("BellyAdj")

					Call ConvertGarmentType(udtStyle.GarmentType)

                    ' VB's And does not short-circuit, so both checks are called on every row,
                    ' even when CheckForStyleRecord has already returned False. A row whose style
                    ' is not found saves nothing. A row whose style exists and already has
                    ' settings also saves nothing. Only a found style without settings reaches
                    ' SaveStyleSettings.
                    If CheckForStyleRecord() = True And CheckForStyleSettingsRecord() = False Then SaveStyleSettings()

                    i = i + 1
                Next Row

            Catch ex As Exception
                ' A failure on any row ends this import at that row. Settings saved for earlier
                ' rows stay saved, and the rows after it are not read.
                GeneralError(MethodBase.GetCurrentMethod.Name, ex)
            Finally
                PmT5Rs.Dispose()
            End Try

        End Sub

        ''' <summary>
        ''' Imports StyleSettings2 rows into a fresh udtSetting and saves them with
        ''' SaveStyleSettings2. It uses the same gate as the first settings table, but tests for an
        ''' existing record with CheckForStyleSettings2Record. Each row starts from a new
        ''' NewStyleSetting, so values from the StyleSettings import cannot reach this table's saves
        ''' through udtSetting.
        ''' </summary>
        Friend Sub LoadPMT5StyleSettings2()

            Dim PmT5Cn As New SqlCeConnection(gsChartsFrom)
            Dim StrSelect As String = ""
            Dim PmT5Rs As New DataTable
            Dim Row As DataRow
            Dim i As Integer = 0
            Dim daChart As SqlCeDataAdapter

            Try

				StrSelect = "SELECT * FROM StyleSettings2"

                daChart = New SqlCeDataAdapter(StrSelect, PmT5Cn)
                daChart.Fill(PmT5Rs)

                If PmT5Rs.Rows.Count = 0 Then Exit Sub

                For Each Row In PmT5Rs.Rows

                    Row = PmT5Rs.Rows(i)
                    udtStyle = New NewStyle
                    ' This routine neither reads nor resets gdCapDiff, so gdCapDiff keeps whatever
                    ' value it held before the call.
                    udtSetting = New NewStyleSetting

                    ' As in the first settings import, udtStyle carries only the style name and
                    ' garment type into the checks below.
                    If Not (DBNull.Value.Equals(Row.Item("StyleName"))) Then udtStyle.StyleName = Row.Item("StyleName")
                    If Not (DBNull.Value.Equals(Row.Item("GarmentType"))) Then udtStyle.GarmentType = Row.Item("GarmentType")

                    If Not (DBNull.Value.Equals(Row.Item("FChestLevel"))) Then udtSetting.FChestLevel = Row.Item("FChestLevel")
                    If Not (DBNull.Value.Equals(Row.Item("FChestWidth"))) Then udtSetting.FChestWidth = Row.Item("FChestWidth")
                    If Not (DBNull.Value.Equals(Row.Item("BChestLevel"))) Then udtSetting.BChestLevel = Row.Item("BChestLevel")
                    If Not (DBNull.Value.Equals(Row.Item("BChestWidth"))) Then udtSetting.BChestWidth = Row.Item("BChestWidth")

                    If Not (DBNull.Value.Equals(Row.Item("FNeckHeight"))) Then udtSetting.FNeckHeight = Row.Item("FNeckHeight")
                    If Not (DBNull.Value.Equals(Row.Item("FNeckWidth"))) Then udtSetting.FNeckWidth = Row.Item("FNeckWidth")
                    If Not (DBNull.Value.Equals(Row.Item("BNeckHeight"))) Then udtSetting.BNeckHeight = Row.Item("BNeckHeight")
                    If Not (DBNull.Value.Equals(Row.Item("BNeckWidth"))) Then udtSetting.BNeckWidth = Row.Item("BNeckWidth")

                    If Not (DBNull.Value.Equals(Row.Item("FCrotchExt"))) Then udtSetting.FCrotchExt = Row.Item("FCrotchExt")
                    If Not (DBNull.Value.Equals(Row.Item("BCrotchExt"))) Then udtSetting.BCrotchExt = Row.Item("BCrotchExt")
                    If Not (DBNull.Value.Equals(Row.Item("FCrotchHeight"))) Then udtSetting.FCrotchHeight = Row.Item("FCrotchHeight")
                    If Not (DBNull.Value.Equals(Row.Item("BCrotchHeight"))) Then udtSetting.BCrotchHeight = Row.Item("BCrotchHeight")
                    If Not (DBNull.Value.Equals(Row.Item("FCrotchWidth"))) Then udtSetting.FCrotchWidth = Row.Item("FCrotchWidth")
                    If Not (DBNull.Value.Equals(Row.Item("BCrotchWidth"))) Then udtSetting.BCrotchWidth = Row.Item("BCrotchWidth")

                    If Not (DBNull.Value.Equals(Row.Item("LPocketHeight"))) Then udtSetting.LPocketHeight = Row.Item("LPocketHeight")
                    If Not (DBNull.Value.Equals(Row.Item("LPocketWidth"))) Then udtSetting.LPocketWidth = Row.Item("LPocketWidth")
                    If Not (DBNull.Value.Equals(Row.Item("UPocketHeight"))) Then udtSetting.UPocketHeight = Row.Item("UPocketHeight")
                    If Not (DBNull.Value.Equals(Row.Item("UPocketWidth"))) Then udtSetting.UPocketWidth = Row.Item("UPocketWidth")
                    ' UFlapHeight is stored in the field spelled UFLapHeight, and PktBag further
                    ' down is stored as BagDepth. A rename on either side has to change both the
                    ' column strings and the field.
                    If Not (DBNull.Value.Equals(Row.Item("UFlapHeight"))) Then udtSetting.UFLapHeight = Row.Item("UFlapHeight")
                    If Not (DBNull.Value.Equals(Row.Item("UFlapWidth"))) Then udtSetting.UFlapWidth = Row.Item("UFlapWidth")
                    If Not (DBNull.Value.Equals(Row.Item("PktOpen"))) Then udtSetting.PktOpen = Row.Item("PktOpen")
                    If Not (DBNull.Value.Equals(Row.Item("PktDepth"))) Then udtSetting.PktDepth = Row.Item("PktDepth")
                    If Not (DBNull.Value.Equals(Row.Item("PktBag"))) Then udtSetting.BagDepth = Row.Item("PktBag")

                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' Both checks run on every row because And evaluates both sides. Only a style
                    ' that CheckForStyleRecord finds and that has no record by
                    ' CheckForStyleSettings2Record is saved.
                    If CheckForStyleRecord() = True And CheckForStyleSettings2Record() = False Then SaveStyleSettings2()

                    i = i + 1
                Next
            Catch ex As Exception
                ' An error here stops the remaining StyleSettings2 rows, and the rows already
                ' saved stay saved.
                GeneralError(MethodBase.GetCurrentMethod.Name, ex)
            Finally
                PmT5Rs.Dispose()
            End Try

        End Sub

        ''' <summary>
        ''' Imports StyleText rows into a fresh udtStyleText and saves them with SaveStyleText. It
        ''' uses the same gate as the settings imports: CheckForStyleRecord must find the style and
        ''' CheckForStyleTextRecord must report no existing text. Many columns share their names
        ''' with StyleOptions columns, but here they go into udtStyleText, while udtStyle gets only
        ''' the name and garment type.
        ''' </summary>
        Friend Sub LoadPMT5StyleText()

            Dim PmT5Cn As New SqlCeConnection(gsChartsFrom)
            Dim StrSelect As String = ""
            Dim PmT5Rs As New DataTable
            Dim Row As DataRow
            Dim i As Integer = 0
            Dim daChart As SqlCeDataAdapter

            Try

                StrSelect = "SELECT * FROM StyleText"

                daChart = New SqlCeDataAdapter(StrSelect, PmT5Cn)
                daChart.Fill(PmT5Rs)

                If PmT5Rs.Rows.Count = 0 Then Exit Sub

                For Each Row In PmT5Rs.Rows

                    ' Rows(i) is again the loop's current row, with i kept in step by the
                    ' increment at the bottom.
                    Row = PmT5Rs.Rows(i)
                    ' Both records are replaced on each row, so a null text column leaves that
                    ' field empty rather than holding the previous row's text.
                    udtStyle = New NewStyle
                    udtStyleText = New NewStyleText

                    ' After this routine, udtStyle holds the last text row's name and garment
                    ' type.
                    If Not (DBNull.Value.Equals(Row.Item("StyleName"))) Then udtStyle.StyleName = Row.Item("StyleName")
                    If Not (DBNull.Value.Equals(Row.Item("GarmentType"))) Then udtStyle.GarmentType = Row.Item("GarmentType")

                    If Not (DBNull.Value.Equals(Row.Item("UStyle"))) Then udtStyleText.UStyle = Row.Item("UStyle")
                    If Not (DBNull.Value.Equals(Row.Item("LStyle"))) Then udtStyleText.LStyle = Row.Item("LStyle")
                    If Not (DBNull.Value.Equals(Row.Item("FNeckline"))) Then udtStyleText.FNeckline = Row.Item("FNeckline")
                    If Not (DBNull.Value.Equals(Row.Item("BNeckline"))) Then udtStyleText.BNeckline = Row.Item("BNeckline")
                    If Not (DBNull.Value.Equals(Row.Item("UClosure"))) Then udtStyleText.UClosure = Row.Item("UClosure")
                    If Not (DBNull.Value.Equals(Row.Item("LClosure"))) Then udtStyleText.LClosure = Row.Item("LClosure")
                    If Not (DBNull.Value.Equals(Row.Item("FrontDarts"))) Then udtStyleText.FDarts = Row.Item("FrontDarts")
                    If Not (DBNull.Value.Equals(Row.Item("BackDarts"))) Then udtStyleText.BDarts = Row.Item("BackDarts")
                    If Not (DBNull.Value.Equals(Row.Item("LWaistline"))) Then udtStyleText.LWaistline = Row.Item("LWaistline")
                    If Not (DBNull.Value.Equals(Row.Item("LDarts"))) Then udtStyleText.LDarts = Row.Item("LDarts")
                    If Not (DBNull.Value.Equals(Row.Item("LPocket"))) Then udtStyleText.LPocket = Row.Item("LPocket")
                    If Not (DBNull.Value.Equals(Row.Item("UPocket"))) Then udtStyleText.UPocket = Row.Item("UPocket")
                    If Not (DBNull.Value.Equals(Row.Item("LFlap"))) Then udtStyleText.LPocketFlap = Row.Item("LFlap")
                    If Not (DBNull.Value.Equals(Row.Item("UFlap"))) Then udtStyleText.UPocketFlap = Row.Item("UFlap")
                    ' Several text columns carry shorter names than their option counterparts.
                    ' Collar goes into CollarStyle and CollarShawl into ShawlType. SheathLength
                    ' and PantLength go into the LenOption fields below, PantLegCut into
                    ' PantLegStyle and Stretch into StretchFactor.
                    If Not (DBNull.Value.Equals(Row.Item("Collar"))) Then udtStyleText.CollarStyle = Row.Item("Collar")
                    If Not (DBNull.Value.Equals(Row.Item("CollarRollType"))) Then udtStyleText.CollarRollType = Row.Item("CollarRollType")
                    If Not (DBNull.Value.Equals(Row.Item("CollarStyleline"))) Then udtStyleText.CollarStyleLine = Row.Item("CollarStyleLine")
                    If Not (DBNull.Value.Equals(Row.Item("CollarNotchType"))) Then udtStyleText.NotchShape = Row.Item("CollarNotchType")
                    If Not (DBNull.Value.Equals(Row.Item("CollarShawl"))) Then udtStyleText.ShawlType = Row.Item("CollarShawl")
                    If Not (DBNull.Value.Equals(Row.Item("ULength"))) Then udtStyleText.ULength = Row.Item("ULength")
                    If Not (DBNull.Value.Equals(Row.Item("SheathLength"))) Then udtStyleText.SheathLenOption = Row.Item("SheathLength")
                    If Not (DBNull.Value.Equals(Row.Item("PantLength"))) Then udtStyleText.PantLenOption = Row.Item("PantLength")
                    If Not (DBNull.Value.Equals(Row.Item("FrontHemShape"))) Then udtStyleText.HemShape = Row.Item("FrontHemShape")
                    If Not (DBNull.Value.Equals(Row.Item("HemlineTreatment"))) Then udtStyleText.HemlineTreatment = Row.Item("HemlineTreatment")
                    If Not (DBNull.Value.Equals(Row.Item("HemlineSweep"))) Then udtStyleText.HemlineSweep = Row.Item("HemlineSweep")
                    If Not (DBNull.Value.Equals(Row.Item("PantLegCut"))) Then udtStyleText.PantLegStyle = Row.Item("PantLegCut")
                    If Not (DBNull.Value.Equals(Row.Item("WaistFit"))) Then udtStyleText.WaistFit = Row.Item("WaistFit")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveStyle"))) Then udtStyleText.SleeveStyle = Row.Item("SleeveStyle")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveCuff"))) Then udtStyleText.SleeveCuff = Row.Item("SleeveCuff")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveLength"))) Then udtStyleText.SleeveLenOption = Row.Item("SleeveLength")
                    If Not (DBNull.Value.Equals(Row.Item("SleevePlacket"))) Then udtStyleText.SleevePlacket = Row.Item("SleevePlacket")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveSeam"))) Then udtStyleText.SleeveSeam = Row.Item("SleeveSeam")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveHemShape"))) Then udtStyleText.SleeveHemShape = Row.Item("SleeveHemShape")
                    If Not (DBNull.Value.Equals(Row.Item("SleeveRaglanStyle"))) Then udtStyleText.RaglanStyle = Row.Item("SleeveRaglanStyle")
                    If Not (DBNull.Value.Equals(Row.Item("CrotchCut"))) Then udtStyleText.CrotchCut = Row.Item("CrotchCut")

                    If Not (DBNull.Value.Equals(Row.Item("PantsHemline"))) Then udtStyleText.PantsHemline = Row.Item("PantsHemline")
                    If Not (DBNull.Value.Equals(Row.Item("CbBackStyle"))) Then udtStyleText.CbBackStyle = Row.Item("CbBackStyle")
                    If Not (DBNull.Value.Equals(Row.Item("PeplumStyle"))) Then udtStyleText.PeplumStyle = Row.Item("PeplumStyle")
                    If Not (DBNull.Value.Equals(Row.Item("Lining"))) Then udtStyleText.Lining = Row.Item("Lining")
                    If Not (DBNull.Value.Equals(Row.Item("MidriffStyle"))) Then udtStyleText.MidriffStyle = Row.Item("MidriffStyle")
                    If Not (DBNull.Value.Equals(Row.Item("KimonoStyle"))) Then udtStyleText.KimonoStyle = Row.Item("KimonoStyle")
                    If Not (DBNull.Value.Equals(Row.Item("LeotardLegStyle"))) Then udtStyleText.LeotardLegStyle = Row.Item("LeotardLegStyle")
                    If Not (DBNull.Value.Equals(Row.Item("WaistFit"))) Then udtStyleText.WaistFit = Row.Item("WaistFit")
                    If Not (DBNull.Value.Equals(Row.Item("Stretch"))) Then udtStyleText.StretchFactor = Row.Item("Stretch")
                    If Not (DBNull.Value.Equals(Row.Item("YokeStyle"))) Then udtStyleText.YokeStyle = Row.Item("YokeStyle")
                    If Not (DBNull.Value.Equals(Row.Item("YokeSeam"))) Then udtStyleText.YokeSeam = Row.Item("YokeSeam")

                    Call ConvertGarmentType(udtStyle.GarmentType)

                    ' And does not short-circuit, so both checks run on every row. Only a found
                    ' style without a text record reaches SaveStyleText, and this routine does not
                    ' update an existing text record.
                    If CheckForStyleRecord() = True And CheckForStyleTextRecord() = False Then SaveStyleText()

                    i = i + 1
                Next Row

            Catch ex As Exception
                ' A failure on any row stops the text import there, and the rows saved before it
                ' remain.
                GeneralError(MethodBase.GetCurrentMethod.Name, ex)
            Finally
                ' The table is disposed after a finished loop, after the empty-table Exit Sub, and
                ' after an error.
                PmT5Rs.Dispose()

            End Try
        End Sub

    End Module
