' Copies one garment style from the program-wide structures (udtStyle, udtStyleText, udtSetting,
' udtMeas, udtAccess and gdCapDiff) into four SQL Server Compact tables in the database named by
' gsChartsTo: StyleOptions, StyleSettings, StyleSettings2 and StyleText. It also copies the
' style's summary documents, generated images and user photos from the gsPMPath tree into a
' per-garment-type folder under gsSystemPath. Every row is keyed by StyleName plus GarmentType;
' the four CheckFor functions report whether such a row exists, and the Update subs rewrite the
' row matching that same key. Each Save sub inserts a row holding little more than the key and
' then calls its Update partner, which fills every other column. The copy of summary files runs
' only from UpdateStyleRecord, and the Check, Save, Update and copy methods each catch their own
' exceptions and pass them to GeneralError rather than rethrowing.
Imports System.Data.SqlServerCe
Imports System.Globalization

''' <summary>
''' Holds no fields of its own; every method reads the global style structures and connection
''' string, so those globals must already describe the style being written before any of these calls
''' is made.
''' </summary>
Module modSaveStyles

	''' <summary>
	''' Check for existing style record
	''' </summary>
	''' <returns>Boolean</returns>
	Friend Function CheckForStyleRecord() As Boolean

		' ** Check for existing style record by garment type

		Dim cnn As New SqlCeConnection(gsChartsTo)
		' Runs a SELECT on StyleOptions filtered by the style name and garment type, then walks
		' the returned rows to confirm a match; the result is True only when a row equal on both
		' keys is found, and stays False for an empty result or any error.
		Dim sSql As String = ""
		Dim tbl As New DataTable
		Dim row As DataRow
		' Row index kept in step with the For Each below, so tbl.Rows(i) always names the row the
		' loop is currently on.
		Dim i As Integer = 0
		Dim bFound As Boolean = False

		Try
			' GarmentType is joined into the text as a number while StyleName goes in as the
			' @StyleName parameter, so a name with an apostrophe such as "Lady's Coat" reaches the
			' query as data.
			sSql = "SELECT * FROM StyleOptions WHERE " &
				"StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			' The adapter gets the connection still closed; Fill opens it for the read and closes
			' it again afterwards, which is why Open is never called in this function.
			Dim da As New SqlCeDataAdapter(sSql, cnn)
			AddTextParameter(da.SelectCommand, "@StyleName", udtStyle.StyleName)
			' Fill adds one DataRow per matching record; when nothing matches the table stays
			' empty, the loop body never runs and the function returns False.
			da.Fill(tbl)

			For Each row In tbl.Rows
				' Re-reads the current row by index; because i advances alongside the enumeration,
				' this is the same row the For Each already supplied.
				row = tbl.Rows(i)
				' Both sides are upper-cased, so a stored "Wrap Dress" matches a StyleName of
				' "WRAP DRESS"; a DBNull StyleName would make CStr throw, which the Catch turns
				' into a False result.
				If CStr(row.Item("StyleName")).ToUpper = udtStyle.StyleName.ToUpper Then
					' CInt converts the stored value so it can be compared with
					' udtStyle.GarmentType as an Integer; a row with the right name but another
					' type is passed over.
					If CInt(row.Item("GarmentType")) = udtStyle.GarmentType Then
						bFound = True
						' The first confirmed row settles the answer, so several rows under the
						' same key give the same True as one.
						Exit For
					End If
				End If
				' Moves the index forward together with the enumeration; the increment is skipped
				' only when Exit For leaves the loop.
				i += 1
			Next row

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Reports the failing method by its runtime name; since bFound is set True only just
			' before Exit For, an exception here always means the function returns False.
			GeneralError(sProcName, ex)
		Finally
			' Disposal sits in Finally so the table and connection are released on both the
			' success and the error path.
			tbl.Dispose()
			cnn.Dispose()
		End Try

		' True only after a row matched on name, ignoring case, and on garment type.
		Return bFound

	End Function

	''' <summary>
	''' Check for existing style settings record
	''' </summary>
	''' <returns>Boolean</returns>
	Friend Function CheckForStyleSettingsRecord() As Boolean

		' ** Check for existing style settings record by garment type

		Dim cnn As New SqlCeConnection(gsChartsTo)
		' Same lookup as CheckForStyleRecord, aimed at StyleSettings, the table written by
		' SaveStyleSettings and UpdateStyleSettings under the same name and type key.
		Dim sSql As String = ""
		Dim tbl As New DataTable
		Dim row As DataRow
		Dim i As Integer = 0
		Dim bFound As Boolean = False

		Try
			' Only the table differs from the StyleOptions check; the key columns and the way they
			' are bound are the same.
			sSql = "SELECT * FROM StyleSettings WHERE " &
				"StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			Dim da As New SqlCeDataAdapter(sSql, cnn)
			AddTextParameter(da.SelectCommand, "@StyleName", udtStyle.StyleName)
			' Fill manages the connection itself, opening and closing it around the read.
			da.Fill(tbl)

			For Each row In tbl.Rows
				row = tbl.Rows(i)
				' Case-insensitive name test on upper-cased copies; a null name in the row throws
				' and is reported, leaving the result False.
				If CStr(row.Item("StyleName")).ToUpper = udtStyle.StyleName.ToUpper Then
					If CInt(row.Item("GarmentType")) = udtStyle.GarmentType Then
						bFound = True
						Exit For
					End If
				End If
				' Index advances with the loop so tbl.Rows(i) stays on the enumerated row.
				i += 1
			Next row

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Any failure, including a missing StyleSettings table, ends here and the function
			' returns False.
			GeneralError(sProcName, ex)
		Finally
			tbl.Dispose()
			cnn.Dispose()
		End Try

		' True means a StyleSettings row for this name and type is already present.
		Return bFound

	End Function

	''' <summary>
	''' Check for existing style settings2 record
	''' </summary>
	''' <returns>Boolean</returns>
	Friend Function CheckForStyleSettings2Record() As Boolean

		' ** Check for existing style settings record by garment type

		Dim cnn As New SqlCeConnection(gsChartsTo)
		' Same lookup as the other Check functions, against StyleSettings2, which
		' SaveStyleSettings2 and UpdateStyleSettings2 write under the same key.
		Dim sSql As String = ""
		Dim tbl As New DataTable
		Dim row As DataRow
		Dim i As Integer = 0
		Dim bFound As Boolean = False

		Try
			' StyleName is bound as a parameter and GarmentType is joined as a number, as in the
			' other checks.
			sSql = "SELECT * FROM StyleSettings2 WHERE " &
				"StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			Dim da As New SqlCeDataAdapter(sSql, cnn)
			AddTextParameter(da.SelectCommand, "@StyleName", udtStyle.StyleName)
			' An empty table after Fill leaves bFound False without entering the loop body.
			da.Fill(tbl)

			For Each row In tbl.Rows
				row = tbl.Rows(i)
				' Compares upper-cased names so that stored and in-memory spellings differing only
				' in case still count as the same style.
				If CStr(row.Item("StyleName")).ToUpper = udtStyle.StyleName.ToUpper Then
					If CInt(row.Item("GarmentType")) = udtStyle.GarmentType Then
						bFound = True
						Exit For
					End If
				End If
				' Kept aligned with the For Each; no row is skipped or read twice.
				i += 1
			Next row

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' On error the name of this function is passed to GeneralError and False is returned.
			GeneralError(sProcName, ex)
		Finally
			tbl.Dispose()
			cnn.Dispose()
		End Try

		' True only when a StyleSettings2 row matched both keys.
		Return bFound

	End Function

	''' <summary>
	''' Check for existing style text record
	''' </summary>
	''' <returns>Boolean</returns>
	Friend Function CheckForStyleTextRecord() As Boolean

		' ** Check for existing style text record by garment type

		Dim cnn As New SqlCeConnection(gsChartsTo)
		' Same lookup against StyleText, the table holding the descriptive text that SaveStyleText
		' and UpdateStyleText write.
		Dim sSql As String = ""
		Dim tbl As New DataTable
		Dim row As DataRow
		Dim i As Integer = 0
		Dim bFound As Boolean = False

		Try
			' The filter uses the same name and type pair that UpdateStyleText puts in its WHERE
			' clause.
			sSql = "SELECT * FROM StyleText WHERE " &
				"StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			Dim da As New SqlCeDataAdapter(sSql, cnn)
			AddTextParameter(da.SelectCommand, "@StyleName", udtStyle.StyleName)
			' Fill opens and closes the closed connection around the read.
			da.Fill(tbl)

			For Each row In tbl.Rows
				row = tbl.Rows(i)
				' Upper-cased comparison; a DBNull name throws and is reported, giving False.
				If CStr(row.Item("StyleName")).ToUpper = udtStyle.StyleName.ToUpper Then
					If CInt(row.Item("GarmentType")) = udtStyle.GarmentType Then
						bFound = True
						Exit For
					End If
				End If
				' Index advances with the loop so tbl.Rows(i) stays on the current row.
				i += 1
			Next row

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Errors are reported under this function's name and the result stays False.
			GeneralError(sProcName, ex)
		Finally
			tbl.Dispose()
			cnn.Dispose()
		End Try

		' True only when a StyleText row matched both the name, ignoring case, and the garment
		' type.
		Return bFound

	End Function

	''' <summary>
	''' Save or update StyleOptions record
	''' </summary>
	Friend Sub SaveStyleRecord()

		' Inserts the key columns plus DateEntered, WildStyle and Active into StyleOptions, then
		' calls UpdateStyleRecord to write every remaining column for that same key.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			' Opened explicitly because ExecuteNonQuery, unlike the adapter's Fill, needs an
			' already open connection.
			cnnAccess.Open()

			' WildStyle and StyleActive are written inside single quotes as their string form,
			' while GarmentType is left unquoted as a number; the name and date go in through
			' parameters.
			sSql = "INSERT INTO StyleOptions(StyleName, GarmentType, DateEntered, WildStyle, Active) " &
				"VALUES (@StyleName, " & udtStyle.GarmentType & ", @DateEntered, '" &
				udtStyle.WildStyle & "', '" & udtStyle.StyleActive & "')"

			' The two placeholders are bound below in the order they appear in the VALUES list.
			cmdAccess.CommandText = sSql
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' DateEntered is passed through the text helper, so a value of Nothing is stored as an
			' empty string.
			AddTextParameter(cmdAccess, "@DateEntered", udtStyle.DateEntered)
			' If the insert throws, the error is reported and control still falls through, after
			' Finally, to the UpdateStyleRecord call below.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Reports under this sub's own name; the update that follows reports its own errors
			' separately.
			GeneralError(sProcName, ex)
		Finally
			' Close runs in Finally so this connection is released before UpdateStyleRecord opens
			' its own.
			cnnAccess.Close()
		End Try

		' ** Then take care of any fields that may not be saved due to the vagaries of WildStyle.
		UpdateStyleRecord()

	End Sub

	''' <summary>
	''' Save or update StyleOptions record
	''' </summary>
	Friend Sub UpdateStyleRecord()

		' Rewrites nearly every StyleOptions column for the row keyed by StyleName and
		' GarmentType; free text goes through parameters, option values are joined into the SQL,
		' and on success the style's summary files are copied.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Several columns take differently named fields: SFBoxPleat from SsBoxPleat,
			' FWaistShape and BWaistShape from FWaistStyle and BWaistStyle, LegCut from
			' PantLegStyle, LeotardStyle from BodiceStyle, CollarShawlType from ShawlType,
			' CollarNotchType from NotchShape, FrontHemShape from HemShape, FrontDarts and
			' BackDarts from FDarts and BDarts, and the LengthOption columns from the LenOption
			' fields. Quoted values are stored as text, unquoted ones as numbers. WildStyle,
			' StyleName and GarmentType are not changed here.
			sSql = "UPDATE StyleOptions SET " &
				"UStyle = " & udtStyle.UStyle & ", " &
				"LStyle = " & udtStyle.LStyle & ", " &
				"DateEntered = @DateEntered, " &
				"Active = '" & udtStyle.StyleActive & "', " &
				"Description = @Description, " &
				"FrontView = @FrontView, " &
				"BackView = @BackView, " &
				"SideView = @SideView, " &
				"Notes = @Notes, " &
				"ULength = " & udtStyle.ULength & ", " &
				"LWaist = " & udtStyle.LWaist & ", " &
				"FNeckline = " & udtStyle.FNeckline & ", " &
				"BNeckline = " & udtStyle.BNeckline & ", " &
				"UClosure = " & udtStyle.UClosure & ", " &
				"BClosure = " & udtStyle.BClosure & ", " &
				"LClosure = " & udtStyle.LClosure & ", " &
				"UYoke = " & udtStyle.UYoke & ", " &
				"LYoke = " & udtStyle.LYoke & ", " &
				"FYoke = '" & udtStyle.FYoke & "', " &
				"BYoke = '" & udtStyle.BYoke & "', " &
				"YokeSeam = " & udtStyle.YokeSeam & ", " &
				"YokeStyle = " & udtStyle.YokeStyle & ", " &
				"WaistFit = " & udtStyle.WaistFit & ", " &
				"NumFTorsoDarts = " & udtStyle.NumFTorsoDarts & ", " &
				"NumBTorsoDarts = " & udtStyle.NumBTorsoDarts & ", " &
				"NumFWaistDarts = " & udtStyle.NumFWaistDarts & ", " &
				"NumBWaistDarts = " & udtStyle.NumBWaistDarts & ", " &
				"FWaistPleats = '" & udtStyle.FWaistPleats & "', " &
				"BWaistPleats = '" & udtStyle.BWaistPleats & "', " &
				"FrontDarts = " & udtStyle.FDarts & ", " &
				"BackDarts = " & udtStyle.BDarts & ", " &
				"LDarts = " & udtStyle.LDarts & ", " &
				"CFBoxPleat = '" & udtStyle.CFBoxPleat & "', " &
				"CbBoxPleat = '" & udtStyle.CbBoxPleat & "', " &
				"SFBoxPleat = '" & udtStyle.SsBoxPleat & "', " &
				"FWaistShape = " & udtStyle.FWaistStyle & ", " &
				"BWaistShape = " & udtStyle.BWaistStyle & ", " &
				"NumPleats = " & udtStyle.NumPleats & ", " &
				"CrotchCut = " & udtStyle.CrotchCut & ", " &
				"SkortPanel = '" & udtStyle.SkortPanel & "', " &
				"LapelStyle = " & udtStyle.LapelStyle & ", " &
				"LapelShape = " & udtStyle.LapelShape & ", " &
				"CollarStyle = " & udtStyle.CollarStyle & ", " &
				"CollarStyleLine = " & udtStyle.CollarStyleLine & ", " &
				"CollarRollType = " & udtStyle.CollarRollType & ", " &
				"CollarShawlType = " & udtStyle.ShawlType & ", " &
				"CollarNotchType = " & udtStyle.NotchShape & ", " &
				"CollarBand = '" & udtStyle.CollarBand & "', " &
				"SleeveStyle = " & udtStyle.SleeveStyle & ", " &
				"SleeveCuff = " & udtStyle.SleeveCuff & ", " &
				"SleevePlacket = " & udtStyle.SleevePlacket & ", " &
				"SleeveHemShape = " & udtStyle.SleeveHemShape & ", " &
				"SleeveGodetStyle = " & udtStyle.SleeveGodetStyle & ", " &
				"SleevePleat = " & udtStyle.SleevePleat & ", " &
				"SleeveSeam = " & udtStyle.SleeveSeam & ", " &
				"SleeveRaglanStyle = " & udtStyle.RaglanStyle & ", " &
				"NumTiers = " & udtStyle.NumTiers & ", " &
				"NumGores = " & udtStyle.NumGores & ", " &
				"SkirtWrapShape = " & udtStyle.SkirtWrapShape & ", " &
				"SkirtFlounce = " & udtStyle.SkirtFlounce & ", " &
				"SkirtLengthOption = " & udtStyle.SkirtLenOption & ", " &
				"SleeveLengthOption = " & udtStyle.SleeveLenOption & ", " &
				"PantLengthOption = " & udtStyle.PantLenOption & ", " &
				"SheathLengthOption = " & udtStyle.SheathLenOption & ", " &
				"PeplumStyle = " & udtStyle.PeplumStyle & ", " &
				"BeltFront = '" & udtStyle.BeltedFront & "', " &
				"BeltBack = '" & udtStyle.BeltedBack & "', " &
				"DartStyle = " & udtStyle.DartStyle & ", " &
				"ArmholeType = " & udtStyle.ArmholeType & ", " &
				"StyleLine = " & udtStyle.Styleline & ", " &
				"CbBackStyle = " & udtStyle.CbBackStyle & ", " &
				"InsetPleats = " & udtStyle.InsetPleats & ", " &
				"Lining = " & udtStyle.Lining & ", " &
				"MidriffStyle = " & udtStyle.MidriffStyle & ", " &
				"BeltLoops = '" & udtStyle.BeltLoops & "', " &
				"KimonoStyle = " & udtStyle.KimonoStyle & ", " &
				"LPocket = " & udtStyle.LPocket & ", " &
				"FrontHemShape = " & udtStyle.HemShape & ", " &
				"HemlineSweep = " & udtStyle.HemlineSweep & ", " &
				"HemlineTreatment = " & udtStyle.HemlineTreatment & ", " &
				"GodetStyle = " & udtStyle.GodetStyle & ", " &
				"LegCut = " & udtStyle.PantLegStyle & ", " &
				"WildCut = '" & udtStyle.WildCut & "', " &
				"PantsHemline = " & udtStyle.PantsHemline & ", " &
				"TrainStyle = " & udtStyle.TrainStyle & ", " &
				"TrainWaist = " & udtStyle.TrainWaist & ", " &
				"TrainHemline = " & udtStyle.TrainHemline & ", " &
				"LeotardLegStyle = " & udtStyle.LeotardLegStyle & ", " &
				"FKickPleat = '" & udtStyle.FKickPleat & "', " &
				"BKickPleat = '" & udtStyle.BKickPleat & "', " &
				"CorsetTabs = " & udtStyle.CorsetTabs & ", " &
				"LayoutSaved = '" & udtStyle.LayoutSaved & "', " &
				"FDartShape = " & udtStyle.FDartShape & ", " &
				"BDartShape = " & udtStyle.BDartShape & ", " &
				"CasingStyle = " & udtStyle.CasingStyle & ", " &
				"LacingAdj = '" & udtStyle.LacingAdj & "', " &
				"DolmanSleeveStyle = " & udtStyle.DolmanSleeveStyle & ", " &
				"GloveStyle = " & udtStyle.GloveStyle & ", " &
				"LeotardStyle = " & udtStyle.BodiceStyle & ", " &
				"ShortDesc = @ShortDesc, " &
				"Casing = '" & udtStyle.Casing & "', " &
				"LappedShoulder = '" & udtStyle.LappedShoulder & "', " &
				"Footies = '" & udtStyle.Footies & "', " &
				"SnapCrotch = '" & udtStyle.SnapCrotch & "', " &
				"InsetPanel = " & udtStyle.InsetPanel & ", " &
				"PanelStyle = " & udtStyle.PanelStyle & ", " &
				"Ruching = '" & udtStyle.Ruching & "', " &
				"NursingStyle = '" & udtStyle.NursingStyle & "', " &
				"BraCupCut = " & udtStyle.BraCupCut & ", " &
				"NumCupSeams = " & udtStyle.NumCupSeams & ", " &
				"LowerBraBand = " & udtStyle.LowerBraBand & ", " &
				"Mastectomy = '" & udtStyle.Mastectomy & "', " &
				"BraClosure = " & udtStyle.BraClosure & ", " &
				"BraCupShape = " & udtStyle.BraCupShape & ", " &
				"UCupStyle = " & udtStyle.UCupStyle & ", " &
				"BraBackStyle = " & udtStyle.BraBackStyle & ", " &
				"PantyStyle = " & udtStyle.PantyStyle & ", " &
				"CrotchPanel = '" & udtStyle.CrotchPanel & "', " &
				"StrapStyle = " & udtStyle.StrapStyle & ", " &
				"SleeveDetachable = '" & udtStyle.SleeveDetachable & "', " &
				"PantGusset = '" & udtStyle.PantGusset & "', " &
				"SleeveGusset = '" & udtStyle.SleeveGusset & "', " &
				"KneePleat = '" & udtStyle.KneePleat & "', " &
				"ShoulderPlacket = '" & udtStyle.ShoulderPlacket & "', " &
				"Pocket1 = " & udtStyle.Pocket1 & ", " &
				"Pocket2 = " & udtStyle.Pocket2 & ", " &
				"Pocket3 = " & udtStyle.Pocket3 & ", " &
				"Pocket4 = " & udtStyle.Pocket4 & ", " &
				"Pocket5 = " & udtStyle.Pocket5 & ", " &
				"Pocket6 = " & udtStyle.Pocket6 & ", " &
				"Pocket7 = " & udtStyle.Pocket7 & ", " &
				"Pocket8 = " & udtStyle.Pocket8 &
				" WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			' The statement holds eight placeholders, all bound below before execution.
			cmdAccess.CommandText = sSql
			' Parameters are added in the same order their placeholders appear in the statement,
			' ending with @StyleName, which is used only in the WHERE clause.
			AddTextParameter(cmdAccess, "@DateEntered", udtStyle.DateEntered)
			AddTextParameter(cmdAccess, "@Description", udtStyle.Description)
			AddTextParameter(cmdAccess, "@FrontView", udtStyle.FrontView)
			AddTextParameter(cmdAccess, "@BackView", udtStyle.BackView)
			AddTextParameter(cmdAccess, "@SideView", udtStyle.SideView)
			AddTextParameter(cmdAccess, "@Notes", udtStyle.Notes)
			' ShortDesc sits late in the SET list, so it is bound after Notes to keep that order.
			AddTextParameter(cmdAccess, "@ShortDesc", udtStyle.ShortDesc)
			' Binds the key used by the WHERE clause; GarmentType, the other half of the key, is
			' already in the text.
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' An update that matches no row completes without error, so the file copy below still
			' runs in that case.
			cmdAccess.ExecuteNonQuery()

			' Reached only when the update did not throw; an exception jumps straight to the Catch
			' and no files are copied.
			SaveSummariesImages()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' One report covers both a failed update and an error escaping SaveSummariesImages,
			' though that sub catches its own.
			GeneralError(sProcName, ex)
		Finally
			' Closing in Finally frees the connection whether or not the update or the copy
			' succeeded.
			cnnAccess.Close()
		End Try

	End Sub

	''' <summary>
	''' Save or update StyleSettings record
	''' </summary>
	Friend Sub SaveStyleSettings()

		' Creates the StyleSettings row with only its two key columns; every measurement column is
		' then set by UpdateStyleSettings.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Only the key is inserted, so the row's other columns hold whatever the table
			' supplies for unspecified columns until the update runs.
			sSql = "INSERT INTO StyleSettings(StyleName, GarmentType) " &
				"VALUES (@StyleName, " & udtStyle.GarmentType & ")"

			cmdAccess.CommandText = sSql
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' @StyleName is the only parameter; GarmentType is already part of the text.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		Finally
			' Released in Finally so UpdateStyleSettings can open its own connection.
			cnnAccess.Close()
		End Try

		' Runs after the Try block whether or not the insert succeeded.
		UpdateStyleSettings()

	End Sub

	''' <summary>
	''' Save or update StyleSettings record
	''' </summary>
	Friend Sub UpdateStyleSettings()

		' Writes all measurement, ease and dart values to the StyleSettings row, each converted
		' with InvariantCulture. On a machine whose culture writes 1.25 as "1,25", a plain
		' conversion would produce "NeckWidth = 1,25", which SQL reads as two items; the invariant
		' form keeps "NeckWidth = 1.25".
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Three columns come from outside udtSetting: CapDiff from gdCapDiff, BustPtVert from
			' udtMeas.BustShld and BustPtHorz from udtMeas.BustApex. ArmDepth takes
			' ArmDropSetting, Waistband takes WaistbandWidth and PantyStretch takes
			' PantyStretchType; every other column shares its field's name.
			sSql = "UPDATE StyleSettings SET " &
				"FNeckDepth = " & udtSetting.FNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BNeckDepth = " & udtSetting.BNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"NeckWidth = " & udtSetting.NeckWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"NeckSplit = " & udtSetting.NeckSplit.ToString(CultureInfo.InvariantCulture) & ", " &
				"NeckPoint = " & udtSetting.NeckPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"FinLength = " & udtSetting.FinLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"SheathFinLength = " & udtSetting.SheathFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShirtFinLength = " & udtSetting.ShirtFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantsFinLength = " & udtSetting.PantsFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"SktFinLength = " & udtSetting.SktFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShoulderHeight = " & udtSetting.ShoulderHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShoulderPoint = " & udtSetting.ShoulderPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShoulderLength = " & udtSetting.ShoulderLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"CollarPoint = " & udtSetting.CollarPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"CollarSpread = " & udtSetting.CollarSpread.ToString(CultureInfo.InvariantCulture) & ", " &
				"CollarWidth = " & udtSetting.CollarWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"CollarBandWidth = " & udtSetting.CollarBandWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"CollarBandHeight = " & udtSetting.CollarBandHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"NotchWidth = " & udtSetting.NotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"NotchDepth = " & udtSetting.NotchDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"NotchAngle = " & udtSetting.NotchAngle.ToString(CultureInfo.InvariantCulture) & ", " &
				"PeakDepth = " & udtSetting.PeakDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"LapelWidth = " & udtSetting.LapelWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"LapelAngle = " & udtSetting.LapelAngle.ToString(CultureInfo.InvariantCulture) & ", " &
				"NotchPoint = " & udtSetting.NotchPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveGathers = " & udtSetting.SleeveGathers.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveHemCir = " & udtSetting.SleeveHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveLength = " & udtSetting.SleeveLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveCapHeight = " & udtSetting.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveHemWidth = " & udtSetting.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveElbowDepth = " & udtSetting.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveElbowCir = " & udtSetting.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleevePleatWidth = " & udtSetting.SleevePleatWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveCapEase = " & udtSetting.SleeveCapEase.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveFlare = " & udtSetting.SleeveFlare.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveCuffWidth = " & udtSetting.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"SleeveCuffLength = " & udtSetting.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"CapDiff = " & gdCapDiff.ToString(CultureInfo.InvariantCulture) & ", " &
				"FDartPosition = " & udtSetting.FDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
				"BDartPosition = " & udtSetting.BDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
				"FTorsoDartPosition = " & udtSetting.FTorsoDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
				"BTorsoDartPosition = " & udtSetting.BTorsoDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
				"LFDartLength = " & udtSetting.LFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"LBDartLength = " & udtSetting.LBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"UFDartLength = " & udtSetting.UFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"UBDartLength = " & udtSetting.UBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"BustPtVert = " & udtMeas.BustShld.ToString(CultureInfo.InvariantCulture) & ", " &
				"BustPtHorz = " & udtMeas.BustApex.ToString(CultureInfo.InvariantCulture) & ", " &
				"BShoulderDartLength = " & udtSetting.BShoulderDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShoulderDartPos = " & udtSetting.ShoulderDartPos.ToString(CultureInfo.InvariantCulture) & ", " &
				"DartOverride = " & udtSetting.DartOverride.ToString(CultureInfo.InvariantCulture) & ", " &
				"BustCupAdj = " & udtSetting.BustCupAdj.ToString(CultureInfo.InvariantCulture) & ", " &
				"SideArmPoint = " & udtSetting.SideArmPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"SideWaistPoint = " & udtSetting.SideWaistPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"SideHipPoint = " & udtSetting.SideHipPoint.ToString(CultureInfo.InvariantCulture) & ", " &
				"ArmDepth = " & udtSetting.ArmDropSetting.ToString(CultureInfo.InvariantCulture) & ", " &
				"TummyAdj = " & udtSetting.TummyAdj.ToString(CultureInfo.InvariantCulture) & ", " &
				"RaiseWaist = " & udtSetting.RaiseWaist.ToString(CultureInfo.InvariantCulture) & ", " &
				"Blousing = " & udtSetting.Blousing.ToString(CultureInfo.InvariantCulture) & ", " &
				"ButtonWidth = " & udtSetting.ButtonWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"SSMove = " & udtSetting.SSMove.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantHemMove = " & udtSetting.PantHemMove.ToString(CultureInfo.InvariantCulture) & ", " &
				"CfDrop = " & udtSetting.CfDrop.ToString(CultureInfo.InvariantCulture) & ", " &
				"CbDrop = " & udtSetting.CbDrop.ToString(CultureInfo.InvariantCulture) & ", " &
				"SsDrop = " & udtSetting.SsDrop.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantCuffWidth = " & udtSetting.PantCuffWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"KneeCir = " & udtSetting.KneeCir.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantPanelWidth = " & udtSetting.PantPanelWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantFlare = " & udtSetting.PantFlare.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantHemCir = " & udtSetting.PantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
				"KneeDepth = " & udtSetting.KneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"ShortsInseamLength = " & udtSetting.ShortsInseamLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"SkirtGathers = " & udtSetting.SkirtGathers.ToString(CultureInfo.InvariantCulture) & ", " &
				"HemFlare = " & udtSetting.HemFlare.ToString(CultureInfo.InvariantCulture) & ", " &
				"Waistband = " & udtSetting.WaistbandWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"PleatWidth = " & udtSetting.PleatWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"KickPleatHeight = " & udtSetting.KickPleatHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BeltWidth = " & udtSetting.BeltWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"LowWaist = " & udtSetting.LowWaist.ToString(CultureInfo.InvariantCulture) & ", " &
				"HipShape = " & udtSetting.HipShape.ToString(CultureInfo.InvariantCulture) & ", " &
				"HipDepth = " & udtSetting.HipDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FlareDepth = " & udtSetting.FlareDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"StrapWidth = " & udtSetting.StrapWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"GodetHeight = " & udtSetting.GodetHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"GodetWidth = " & udtSetting.GodetWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"RuffleWidth = " & udtSetting.RuffleWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"RuffleGathers = " & udtSetting.RuffleGathers.ToString(CultureInfo.InvariantCulture) & ", " &
				"CrotchWidth = " & udtSetting.CrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FrontHemDepth = " & udtSetting.FrontHemDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"CfExtension = " & udtSetting.CfExtension.ToString(CultureInfo.InvariantCulture) & ", " &
				"CbExtension = " & udtSetting.CbExtension.ToString(CultureInfo.InvariantCulture) & ", " &
				"ChestEase = " & udtSetting.ChestEase.ToString(CultureInfo.InvariantCulture) & ", " &
				"WaistEase = " & udtSetting.WaistEase.ToString(CultureInfo.InvariantCulture) & ", " &
				"HipEase = " & udtSetting.HipEase.ToString(CultureInfo.InvariantCulture) & ", " &
				"CrotchEase = " & udtSetting.CrotchEase.ToString(CultureInfo.InvariantCulture) & ", " &
				"SeamAll = " & udtSetting.SeamAll.ToString(CultureInfo.InvariantCulture) & ", " &
				"HemWidth = " & udtSetting.HemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FacingWidth = " & udtSetting.FacingWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"CfWaistDepth = " & udtSetting.CfWaistDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"CbWaistDepth = " & udtSetting.CbWaistDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FYokeDepth = " & udtSetting.FYokeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BYokeDepth = " & udtSetting.BYokeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"YokeGathers = " & udtSetting.YokeGathers.ToString(CultureInfo.InvariantCulture) & ", " &
				"LYokeDepth = " & udtSetting.LYokeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"TrainLength = " & udtSetting.TrainLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"StretchType = " & udtSetting.StretchType.ToString(CultureInfo.InvariantCulture) & ", " &
				"PantyStretch = " & udtSetting.PantyStretchType.ToString(CultureInfo.InvariantCulture) & ", " &
				"FootLength = " & udtSetting.FootLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"CfLength = " & udtSetting.CfLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"DartWidth = " & udtSetting.DartWidth.ToString(CultureInfo.InvariantCulture) &
				" WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			' Every value except the style name is already literal text in the statement.
			cmdAccess.CommandText = sSql
			' Binds the name half of the key; GarmentType supplies the other half in the WHERE
			' text.
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' Zero matched rows, for example when the insert failed, is not an error and leaves
			' the table unchanged.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Failures are reported under this sub's name and not rethrown to SaveStyleSettings.
			GeneralError(sProcName, ex)
		Finally
			' Finally closes the connection on both paths.
			cnnAccess.Close()
		End Try

	End Sub

	''' <summary>
	''' Save or update StyleSettings2 record
	''' </summary>
	Friend Sub SaveStyleSettings2()

		' Same two-step pattern as SaveStyleSettings, applied to StyleSettings2: insert the key,
		' then fill the row through UpdateStyleSettings2.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Only StyleName and GarmentType are written here; all sizes come from the update.
			sSql = "INSERT INTO StyleSettings2(StyleName, GarmentType) " &
				"VALUES (@StyleName, " & udtStyle.GarmentType & ")"

			cmdAccess.CommandText = sSql
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' Executes against the connection opened above, which Finally closes.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		Finally
			cnnAccess.Close()
		End Try

		' Called after the Try block, so it runs even when the insert failed.
		UpdateStyleSettings2()

	End Sub

	''' <summary>
	''' Save or update StyleSettings2 record
	''' </summary>
	Friend Sub UpdateStyleSettings2()

		' Fills the StyleSettings2 row: chest, neck, crotch, pocket, bra and strap values come
		' from udtSetting, while the eight A columns come from udtAccess. PktBag takes
		' udtSetting.BagDepth.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Each value is converted with InvariantCulture so decimals keep a period separator
			' whatever the machine's culture, as in UpdateStyleSettings.
			sSql = "UPDATE StyleSettings2 SET " &
				"FChestLevel = " & udtSetting.FChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
				"FChestWidth = " & udtSetting.FChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BChestLevel = " & udtSetting.BChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
				"BChestWidth = " & udtSetting.BChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FNeckHeight = " & udtSetting.FNeckHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"FNeckWidth = " & udtSetting.FNeckWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BNeckHeight = " & udtSetting.BNeckHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BNeckWidth = " & udtSetting.BNeckWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FCrotchHeight = " & udtSetting.FCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BCrotchHeight = " & udtSetting.BCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"FCrotchWidth = " & udtSetting.FCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BCrotchWidth = " & udtSetting.BCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"FCrotchExt = " & udtSetting.FCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
				"BCrotchExt = " & udtSetting.BCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
				"LPocketHeight = " & udtSetting.LPocketHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"LPocketWidth = " & udtSetting.LPocketWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktOpen = " & udtSetting.PktOpen.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktDepth = " & udtSetting.PktDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktBag = " & udtSetting.BagDepth.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight1 = " & udtSetting.PktHeight1.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth1 = " & udtSetting.PktWidth1.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight2 = " & udtSetting.PktHeight2.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth2 = " & udtSetting.PktWidth2.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight3 = " & udtSetting.PktHeight3.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth3 = " & udtSetting.PktWidth3.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight4 = " & udtSetting.PktHeight4.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth4 = " & udtSetting.PktWidth4.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight5 = " & udtSetting.PktHeight5.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth5 = " & udtSetting.PktWidth5.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight6 = " & udtSetting.PktHeight6.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth6 = " & udtSetting.PktWidth6.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight7 = " & udtSetting.PktHeight7.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth7 = " & udtSetting.PktWidth7.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktHeight8 = " & udtSetting.PktHeight8.ToString(CultureInfo.InvariantCulture) & ", " &
				"PktWidth8 = " & udtSetting.PktWidth8.ToString(CultureInfo.InvariantCulture) & ", " &
				"AHeight = " & udtAccess.Height.ToString(CultureInfo.InvariantCulture) & ", " &
				"ALength = " & udtAccess.Length.ToString(CultureInfo.InvariantCulture) & ", " &
				"AWidth = " & udtAccess.Width.ToString(CultureInfo.InvariantCulture) & ", " &
				"ADiameter = " & udtAccess.Diameter.ToString(CultureInfo.InvariantCulture) & ", " &
				"ADepth = " & udtAccess.Depth.ToString(CultureInfo.InvariantCulture) & ", " &
				"ACircum = " & udtAccess.Circum.ToString(CultureInfo.InvariantCulture) & ", " &
				"AOpenHeight = " & udtAccess.OpenHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"AOpenWidth = " & udtAccess.OpenWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraStretchType0 = " & udtSetting.BraStretchType0.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraStretchType1 = " & udtSetting.BraStretchType1.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraStretchType2 = " & udtSetting.BraStretchType2.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraStretchType3 = " & udtSetting.BraStretchType3.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraStretchType4 = " & udtSetting.BraStretchType4.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraHeight = " & udtSetting.BraHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraCfWidth = " & udtSetting.BraCfWidth.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraCfHeight = " & udtSetting.BraCfHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraCbHeight = " & udtSetting.BraCbHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraBand = " & udtSetting.BraBand.ToString(CultureInfo.InvariantCulture) & ", " &
				"BraUnderarmHeight = " & udtSetting.BraUnderarmHeight.ToString(CultureInfo.InvariantCulture) & ", " &
				"FStrapOffset = " & udtSetting.FStrapOffset.ToString(CultureInfo.InvariantCulture) & ", " &
				"BStrapOffset = " & udtSetting.BStrapOffset.ToString(CultureInfo.InvariantCulture) & ", " &
				"FStrapLength = " & udtSetting.FStrapLength.ToString(CultureInfo.InvariantCulture) & ", " &
				"BStrapLength = " & udtSetting.BStrapLength.ToString(CultureInfo.InvariantCulture) &
				" WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			' As with the other settings update, only the key is parameterized.
			cmdAccess.CommandText = sSql
			' Binds the style name for the WHERE clause; GarmentType is already in the text.
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' No matching row means no change and no exception.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Reported under this sub's name; nothing is rethrown to SaveStyleSettings2.
			GeneralError(sProcName, ex)
		Finally
			cnnAccess.Close()
		End Try

	End Sub

	''' <summary>
	''' Save or update StyleText record
	''' </summary>
	Friend Sub SaveStyleText()

		' Inserts the StyleText row with its key and the UStyle and LStyle text, then calls
		' UpdateStyleText to write all the descriptive columns.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Unlike the other inserts this one also writes UStyle and LStyle, which
			' UpdateStyleText then writes again with the same values.
			sSql = "INSERT INTO StyleText(StyleName, GarmentType, UStyle, LStyle) " &
				"VALUES (@StyleName, " & udtStyle.GarmentType & ", @UStyle, @LStyle)"

			cmdAccess.CommandText = sSql
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' Text values from udtStyleText go through parameters; Nothing becomes an empty
			' string.
			AddTextParameter(cmdAccess, "@UStyle", udtStyleText.UStyle)
			AddTextParameter(cmdAccess, "@LStyle", udtStyleText.LStyle)
			' A failure is reported below, and the update call still follows.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		Finally
			' Closed in Finally before UpdateStyleText opens its own connection.
			cnnAccess.Close()
		End Try

		' Runs after the Try block regardless of the insert's outcome.
		UpdateStyleText()

	End Sub

	''' <summary>
	''' Save or update StyleText record
	''' </summary>
	Friend Sub UpdateStyleText()

		' Writes every StyleText column through a parameter, so quotes or commas in the
		' descriptive text are passed as data; only GarmentType is joined into the SQL.
		Dim cnnAccess As New SqlCeConnection(gsChartsTo)
		Dim cmdAccess As New SqlCeCommand
		Dim sSql As String = Nothing

		Try

			cmdAccess.Connection = cnnAccess
			cnnAccess.Open()

			' Several columns take differently named fields: FrontDarts and BackDarts from FDarts
			' and BDarts, Collar from CollarStyle, CollarNotchType from NotchShape, CollarShawl
			' from ShawlType, the SkirtLength, SheathLength, PantLength and SleeveLength columns
			' from the LenOption fields, Stretch from StretchFactor, LeotardStyle from
			' BodiceStyle, PantLegCut from PantLegStyle, SleeveRaglanStyle from RaglanStyle and
			' FrontHemShape from HemShape.
			sSql = "UPDATE StyleText SET " &
				"UStyle = @UStyle, " &
				"LStyle = @LStyle, " &
				"FNeckline = @FNeckline, " &
				"BNeckline = @BNeckline, " &
				"UClosure = @UClosure, " &
				"BClosure = @BClosure, " &
				"LClosure = @LClosure, " &
				"FrontDarts = @FrontDarts, " &
				"BackDarts = @BackDarts, " &
				"LWaistline = @LWaistline, " &
				"LDarts = @LDarts, " &
				"DartStyle = @DartStyle, " &
				"FDartShape = @FDartShape, " &
				"BDartShape = @BDartShape, " &
				"LPocket = @LPocket, " &
				"Pocket1 = @Pocket1, " &
				"Pocket2 = @Pocket2, " &
				"Pocket3 = @Pocket3, " &
				"Pocket4 = @Pocket4, " &
				"Pocket5 = @Pocket5, " &
				"Pocket6 = @Pocket6, " &
				"Pocket7 = @Pocket7, " &
				"Pocket8 = @Pocket8, " &
				"LapelStyle = @LapelStyle, " &
				"LapelShape = @LapelShape, " &
				"Collar = @Collar, " &
				"CollarRollType = @CollarRollType, " &
				"CollarStyleLine = @CollarStyleLine, " &
				"CollarNotchType = @CollarNotchType, " &
				"CollarShawl = @CollarShawl, " &
				"ULength = @ULength, " &
				"SkirtLength = @SkirtLength, " &
				"SheathLength = @SheathLength, " &
				"PantLength = @PantLength, " &
				"HemlineTreatment = @HemlineTreatment, " &
				"HemlineSweep = @HemlineSweep, " &
				"FrontHemShape = @FrontHemShape, " &
				"GodetStyle = @GodetStyle, " &
				"InsetPleats = @InsetPleats, " &
				"PantLegCut = @PantLegCut, " &
				"UYoke = @UYoke, " &
				"LYoke = @LYoke, " &
				"YokeStyle = @YokeStyle, " &
				"YokeSeam = @YokeSeam, " &
				"SleeveStyle = @SleeveStyle, " &
				"SleeveCuff = @SleeveCuff, " &
				"SleeveLength = @SleeveLength, " &
				"SleeveGodetStyle = @SleeveGodetStyle, " &
				"SleevePlacket = @SleevePlacket, " &
				"SleeveRaglanStyle = @SleeveRaglanStyle, " &
				"SleeveSeam = @SleeveSeam, " &
				"SleevePleat = @SleevePleat, " &
				"SleeveHemShape = @SleeveHemShape, " &
				"NumTiers = @NumTiers, " &
				"NumGores = @NumGores, " &
				"SkirtWrapShape = @SkirtWrapShape, " &
				"SkirtFlounce = @SkirtFlounce, " &
				"CbBackStyle = @CbBackStyle, " &
				"PeplumStyle = @PeplumStyle, " &
				"Lining = @Lining, " &
				"MidriffStyle = @MidriffStyle, " &
				"KimonoStyle = @KimonoStyle, " &
				"CrotchCut = @CrotchCut, " &
				"PantsHemline = @PantsHemline, " &
				"LeotardLegStyle = @LeotardLegStyle, " &
				"WaistFit = @WaistFit, " &
				"TrainStyle = @TrainStyle, " &
				"TrainWaist = @TrainWaist, " &
				"TrainHemline = @TrainHemline, " &
				"Stretch = @Stretch, " &
				"BraCupCut = @BraCupCut, " &
				"NumCupSeams = @NumCupSeams, " &
				"LowerBraBand = @LowerBraBand, " &
				"BraClosure = @BraClosure, " &
				"BraCupShape = @BraCupShape, " &
				"UCupStyle = @UCupStyle, " &
				"BraBackStyle = @BraBackStyle, " &
				"StrapStyle = @StrapStyle, " &
				"LeotardStyle = @LeotardStyle, " &
				"PanelStyle = @PanelStyle, " &
				"InsetPanel = @InsetPanel, " &
				"PantyStretch = @PantyStretch, " &
				"PantyStyle = @PantyStyle, " &
				"CorsetTabs = @CorsetTabs, " &
				"Styleline = @Styleline, " &
				"BraStretch0 = @BraStretch0, " &
				"BraStretch1 = @BraStretch1, " &
				"BraStretch2 = @BraStretch2, " &
				"BraStretch3 = @BraStretch3, " &
				"BraStretch4 = @BraStretch4 " &
				"WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType

			' Every placeholder in the statement is bound below before execution.
			cmdAccess.CommandText = sSql
			' Bindings follow the same order as the SET list, so a new column needs its parameter
			' added at the matching position.
			AddTextParameter(cmdAccess, "@UStyle", udtStyleText.UStyle)
			AddTextParameter(cmdAccess, "@LStyle", udtStyleText.LStyle)
			AddTextParameter(cmdAccess, "@FNeckline", udtStyleText.FNeckline)
			AddTextParameter(cmdAccess, "@BNeckline", udtStyleText.BNeckline)
			AddTextParameter(cmdAccess, "@UClosure", udtStyleText.UClosure)
			AddTextParameter(cmdAccess, "@BClosure", udtStyleText.BClosure)
			AddTextParameter(cmdAccess, "@LClosure", udtStyleText.LClosure)
			AddTextParameter(cmdAccess, "@FrontDarts", udtStyleText.FDarts)
			AddTextParameter(cmdAccess, "@BackDarts", udtStyleText.BDarts)
			AddTextParameter(cmdAccess, "@LWaistline", udtStyleText.LWaistline)
			AddTextParameter(cmdAccess, "@LDarts", udtStyleText.LDarts)
			AddTextParameter(cmdAccess, "@DartStyle", udtStyleText.DartStyle)
			AddTextParameter(cmdAccess, "@FDartShape", udtStyleText.FDartShape)
			AddTextParameter(cmdAccess, "@BDartShape", udtStyleText.BDartShape)
			AddTextParameter(cmdAccess, "@LPocket", udtStyleText.LPocket)
			AddTextParameter(cmdAccess, "@Pocket1", udtStyleText.Pocket1)
			AddTextParameter(cmdAccess, "@Pocket2", udtStyleText.Pocket2)
			AddTextParameter(cmdAccess, "@Pocket3", udtStyleText.Pocket3)
			AddTextParameter(cmdAccess, "@Pocket4", udtStyleText.Pocket4)
			AddTextParameter(cmdAccess, "@Pocket5", udtStyleText.Pocket5)
			AddTextParameter(cmdAccess, "@Pocket6", udtStyleText.Pocket6)
			AddTextParameter(cmdAccess, "@Pocket7", udtStyleText.Pocket7)
			AddTextParameter(cmdAccess, "@Pocket8", udtStyleText.Pocket8)
			AddTextParameter(cmdAccess, "@LapelStyle", udtStyleText.LapelStyle)
			AddTextParameter(cmdAccess, "@LapelShape", udtStyleText.LapelShape)
			' The Collar column is filled from the CollarStyle text field.
			AddTextParameter(cmdAccess, "@Collar", udtStyleText.CollarStyle)
			AddTextParameter(cmdAccess, "@CollarRollType", udtStyleText.CollarRollType)
			AddTextParameter(cmdAccess, "@CollarStyleLine", udtStyleText.CollarStyleLine)
			AddTextParameter(cmdAccess, "@CollarNotchType", udtStyleText.NotchShape)
			AddTextParameter(cmdAccess, "@CollarShawl", udtStyleText.ShawlType)
			AddTextParameter(cmdAccess, "@ULength", udtStyleText.ULength)
			' Each length column takes the matching LenOption text field.
			AddTextParameter(cmdAccess, "@SkirtLength", udtStyleText.SkirtLenOption)
			AddTextParameter(cmdAccess, "@SheathLength", udtStyleText.SheathLenOption)
			AddTextParameter(cmdAccess, "@PantLength", udtStyleText.PantLenOption)
			AddTextParameter(cmdAccess, "@HemlineTreatment", udtStyleText.HemlineTreatment)
			AddTextParameter(cmdAccess, "@HemlineSweep", udtStyleText.HemlineSweep)
			AddTextParameter(cmdAccess, "@FrontHemShape", udtStyleText.HemShape)
			AddTextParameter(cmdAccess, "@GodetStyle", udtStyleText.GodetStyle)
			AddTextParameter(cmdAccess, "@InsetPleats", udtStyleText.InsetPleats)
			AddTextParameter(cmdAccess, "@PantLegCut", udtStyleText.PantLegStyle)
			AddTextParameter(cmdAccess, "@UYoke", udtStyleText.UYoke)
			AddTextParameter(cmdAccess, "@LYoke", udtStyleText.LYoke)
			AddTextParameter(cmdAccess, "@YokeStyle", udtStyleText.YokeStyle)
			AddTextParameter(cmdAccess, "@YokeSeam", udtStyleText.YokeSeam)
			AddTextParameter(cmdAccess, "@SleeveStyle", udtStyleText.SleeveStyle)
			AddTextParameter(cmdAccess, "@SleeveCuff", udtStyleText.SleeveCuff)
			AddTextParameter(cmdAccess, "@SleeveLength", udtStyleText.SleeveLenOption)
			AddTextParameter(cmdAccess, "@SleeveGodetStyle", udtStyleText.SleeveGodetStyle)
			AddTextParameter(cmdAccess, "@SleevePlacket", udtStyleText.SleevePlacket)
			AddTextParameter(cmdAccess, "@SleeveRaglanStyle", udtStyleText.RaglanStyle)
			AddTextParameter(cmdAccess, "@SleeveSeam", udtStyleText.SleeveSeam)
			AddTextParameter(cmdAccess, "@SleevePleat", udtStyleText.SleevePleat)
			AddTextParameter(cmdAccess, "@SleeveHemShape", udtStyleText.SleeveHemShape)
			AddTextParameter(cmdAccess, "@NumTiers", udtStyleText.NumTiers)
			AddTextParameter(cmdAccess, "@NumGores", udtStyleText.NumGores)
			AddTextParameter(cmdAccess, "@SkirtWrapShape", udtStyleText.SkirtWrapShape)
			AddTextParameter(cmdAccess, "@SkirtFlounce", udtStyleText.SkirtFlounce)
			AddTextParameter(cmdAccess, "@CbBackStyle", udtStyleText.CbBackStyle)
			AddTextParameter(cmdAccess, "@PeplumStyle", udtStyleText.PeplumStyle)
			AddTextParameter(cmdAccess, "@Lining", udtStyleText.Lining)
			AddTextParameter(cmdAccess, "@MidriffStyle", udtStyleText.MidriffStyle)
			AddTextParameter(cmdAccess, "@KimonoStyle", udtStyleText.KimonoStyle)
			AddTextParameter(cmdAccess, "@CrotchCut", udtStyleText.CrotchCut)
			AddTextParameter(cmdAccess, "@PantsHemline", udtStyleText.PantsHemline)
			AddTextParameter(cmdAccess, "@LeotardLegStyle", udtStyleText.LeotardLegStyle)
			AddTextParameter(cmdAccess, "@WaistFit", udtStyleText.WaistFit)
			AddTextParameter(cmdAccess, "@TrainStyle", udtStyleText.TrainStyle)
			AddTextParameter(cmdAccess, "@TrainWaist", udtStyleText.TrainWaist)
			AddTextParameter(cmdAccess, "@TrainHemline", udtStyleText.TrainHemline)
			' The Stretch column receives StretchFactor.
			AddTextParameter(cmdAccess, "@Stretch", udtStyleText.StretchFactor)
			AddTextParameter(cmdAccess, "@BraCupCut", udtStyleText.BraCupCut)
			AddTextParameter(cmdAccess, "@NumCupSeams", udtStyleText.NumCupSeams)
			AddTextParameter(cmdAccess, "@LowerBraBand", udtStyleText.LowerBraBand)
			AddTextParameter(cmdAccess, "@BraClosure", udtStyleText.BraClosure)
			AddTextParameter(cmdAccess, "@BraCupShape", udtStyleText.BraCupShape)
			AddTextParameter(cmdAccess, "@UCupStyle", udtStyleText.UCupStyle)
			AddTextParameter(cmdAccess, "@BraBackStyle", udtStyleText.BraBackStyle)
			AddTextParameter(cmdAccess, "@StrapStyle", udtStyleText.StrapStyle)
			' The LeotardStyle column receives BodiceStyle text, the same pairing
			' UpdateStyleRecord uses for its numeric value.
			AddTextParameter(cmdAccess, "@LeotardStyle", udtStyleText.BodiceStyle)
			AddTextParameter(cmdAccess, "@PanelStyle", udtStyleText.PanelStyle)
			AddTextParameter(cmdAccess, "@InsetPanel", udtStyleText.InsetPanel)
			AddTextParameter(cmdAccess, "@PantyStretch", udtStyleText.PantyStretch)
			AddTextParameter(cmdAccess, "@PantyStyle", udtStyleText.PantyStyle)
			AddTextParameter(cmdAccess, "@CorsetTabs", udtStyleText.CorsetTabs)
			AddTextParameter(cmdAccess, "@Styleline", udtStyleText.Styleline)
			AddTextParameter(cmdAccess, "@BraStretch0", udtStyleText.BraStretch0)
			AddTextParameter(cmdAccess, "@BraStretch1", udtStyleText.BraStretch1)
			AddTextParameter(cmdAccess, "@BraStretch2", udtStyleText.BraStretch2)
			AddTextParameter(cmdAccess, "@BraStretch3", udtStyleText.BraStretch3)
			AddTextParameter(cmdAccess, "@BraStretch4", udtStyleText.BraStretch4)
			' @StyleName is bound last, matching its place in the WHERE clause at the end of the
			' statement.
			AddTextParameter(cmdAccess, "@StyleName", udtStyle.StyleName)
			' Updates the single row for this name and type; no match leaves StyleText unchanged
			' without an error.
			cmdAccess.ExecuteNonQuery()

		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			' Errors are reported under this sub's name and not rethrown to SaveStyleText.
			GeneralError(sProcName, ex)
		Finally
			cnnAccess.Close()
		End Try

	End Sub

	''' <summary>
	''' Copies the style's summary documents, generated front and back images, and user photos from
	''' the flat gsPMPath Summaries folders into per-garment-type folders under gsSystemPath,
	''' overwriting any file already there; a file is copied only if it exists at the source.
	''' </summary>
	Friend Sub SaveSummariesImages()

		Dim sImage As String = ""
		Dim sPathPM As String = ""
		Dim sPathPM70 As String = ""
		' Evaluated before the Try, so an exception from GetGarmentTypeForSave propagates to the
		' caller instead of reaching GeneralError.
		Dim sType As String = GetGarmentTypeForSave(udtStyle.GarmentType)
		Dim sFile As String = ""

		Try

			' ** Copy the Summaries.
			sPathPM = gsPMPath & "\Summaries\"
			' The source folder is shared by all types while the destination is split by type; if
			' sType were "Dress", summaries would land in gsSystemPath & "\Summaries\Dress\".
			sPathPM70 = gsSystemPath & "\Summaries\" & sType & "\"

			' The three formats are checked separately, so a style with only an .rtf summary still
			' has that one file copied.
			sFile = udtStyle.StyleName & ".docx"
			If IO.File.Exists(sPathPM & sFile) = True Then
				' The True argument overwrites an existing destination file.
				My.Computer.FileSystem.CopyFile(sPathPM & sFile, sPathPM70 & sFile, True)
			End If

			' Same name-plus-extension rule as the .docx file.
			sFile = udtStyle.StyleName & ".rtf"
			If IO.File.Exists(sPathPM & sFile) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & sFile, sPathPM70 & sFile, True)
			End If

			' A missing .pdf is simply skipped.
			sFile = udtStyle.StyleName & ".pdf"
			If IO.File.Exists(sPathPM & sFile) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & sFile, sPathPM70 & sFile, True)
			End If

			' ** And the Images.
			sPathPM = gsPMPath & "\Summaries\Images\"
			' Generated images use a separate Images folder on both sides.
			sPathPM70 = gsSystemPath & "\Summaries\" & sType & "\Images\"

			' Image names derive from the style name; a style named "Wrap" gives Wrap_Front.png
			' and Wrap_Back.png.
			sImage = udtStyle.StyleName & "_Front.png"
			If IO.File.Exists(sPathPM & sImage) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & sImage, sPathPM70 & sImage, True)
			End If

			If udtStyle.GarmentType <> 9 Then   ' ** No Back image for garment type 9.

				' Reached for every garment type except 9.
				sImage = udtStyle.StyleName & "_Back.png"
				If IO.File.Exists(sPathPM & sImage) = True Then
					My.Computer.FileSystem.CopyFile(sPathPM & sImage, sPathPM70 & sImage, True)
				End If

			End If

			' ** Now take care of the User-specified Photos.

			sPathPM = gsPMPath & "\Summaries\Photos\"
			' Photo names in FrontView, BackView and SideView are joined directly to the Photos
			' folder, so they must be bare file names; the same names are used at the destination.
			sPathPM70 = gsSystemPath & "\Summaries\" & sType & "\Photos\"

			' An empty name skips the copy, as does a name whose file is absent from the source
			' folder.
			If udtStyle.FrontView <> "" And IO.File.Exists(sPathPM & udtStyle.FrontView) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & udtStyle.FrontView, sPathPM70 & udtStyle.FrontView, True)
			End If

			' Back photo, handled the same way as the front photo.
			If udtStyle.BackView <> "" And IO.File.Exists(sPathPM & udtStyle.BackView) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & udtStyle.BackView, sPathPM70 & udtStyle.BackView, True)
			End If

			' Side photo, handled the same way.
			If udtStyle.SideView <> "" And IO.File.Exists(sPathPM & udtStyle.SideView) = True Then
				My.Computer.FileSystem.CopyFile(sPathPM & udtStyle.SideView, sPathPM70 & udtStyle.SideView, True)
			End If

		Catch ex As Exception
			' Any failed copy stops the remaining copies; files copied before it stay in place.
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try

	End Sub

	''' <summary>
	''' Add a text value as a command parameter
	''' </summary>
	Private Sub AddTextParameter(ByVal cmd As SqlCeCommand, ByVal sName As String, ByVal sValue As String)

		' If(sValue, "") replaces Nothing with an empty string, so a Notes value of Nothing is
		' stored as "". Every text value written by this module passes through this helper.
		cmd.Parameters.AddWithValue(sName, If(sValue, ""))

	End Sub

End Module
