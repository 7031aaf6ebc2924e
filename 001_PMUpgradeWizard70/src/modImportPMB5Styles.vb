Imports System.Data
Imports System.Data.SqlServerCe

''' <summary>
''' Imports garment styles from the old database named by gsChartsFrom. All three routines fill the
''' shared records udtStyle, udtSetting, udtMeas and udtStyleText one row at a time. The Check and
''' Save calls take no row data as arguments, so a row reaches them only through those records, and
''' each field must be assigned before the call.
''' </summary>
Module modImportPMB5Styles

    ''' <summary>
    ''' Reads every row of the old StyleOptions table into udtStyle. It saves each style to the new
    ''' store when the style is missing there, then carries over its front and back photos if the
    ''' files exist. It must run before LoadPMB5StyleSettings and LoadPMB5StyleText, which save only
    ''' for styles already present.
    ''' </summary>
    Friend Sub LoadPMB5StyleRecord()
        ' gsChartsFrom is the connection string of the old database. Every read in this routine
        ' comes from it.
        Dim cnt70 As New SqlCeConnection(gsChartsFrom)
        ' sSql starts empty and is assigned inside the Try, so the Catch sees an empty string if
        ' anything fails before the query text is set.
        Dim sSql As String = ""
        ' dt70 is created before the Try so that the Finally block can dispose it on every path,
        ' even when Fill throws before any row is loaded.
        Dim dt70 As New DataTable
        ' da70 gets its value only inside the Try. It is built from the query text and the
        ' connection, with no parameters and nothing taken from user input.
        Dim da70 As SqlCeDataAdapter
        ' dr70 is both the For Each control variable and the target of the indexed reassignment
        ' below. Each pass therefore ends up holding Rows(idx), which is the same row the
        ' enumerator has just produced.
        Dim dr70 As DataRow
        ' idx is zero-based to match DataTable.Rows positions. With a three-row table it takes the
        ' values 0, 1 and 2 during the loop and reaches 3 only after the last pass, when it is no
        ' longer read.
        Dim idx As Integer = 0

        ' The Try spans the fill, the whole row loop and every save, so a single failure anywhere
        ' stops all later rows.
        Try
            ' Every column read below is looked up by name, so each one must exist in the old
            ' StyleOptions table, or the read throws and the import stops.
            sSql = "SELECT * FROM StyleOptions"

            ' SELECT * brings back every column in table order. The reads below go by name, so
            ' column order does not matter, and any extra columns in the old table are fetched but
            ' never read.
            da70 = New SqlCeDataAdapter(sSql, cnt70)

            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so cnt70 is never opened explicitly here.
            Call da70.Fill(dt70)

            ' An empty table skips the loop entirely, so nothing is checked, saved or
            ' photographed.
            If dt70.Rows.Count = 0 Then
            Else
                ' Rows are visited in the order the DataTable holds them, which is the order Fill
                ' returned them. No sort is applied here, so the same style can be checked and
                ' saved in a different order from one run to the next only if the old table
                ' returns rows differently.
                For Each dr70 In dt70.Rows
                    ' idx advances once per pass, so Rows(idx) is the same row For Each has just
                    ' supplied. The two must stay in step, or rows would be read out of order or
                    ' past the end of the table.
                    dr70 = dt70.Rows(idx)
                    ' New replaces the whole shared record, so no value from the previous row or
                    ' from code run before the import survives into this row. Any field not
                    ' assigned below keeps whatever default NewStyle gives it.
                    udtStyle = New NewStyle

                    ' Each field is overwritten only when its column is not null. A null column
                    ' leaves the field empty, as udtStyle starts afresh for each row.
                    If Not DBNull.Value.Equals(dr70.Item("StyleName")) Then _
                        udtStyle.StyleName = dr70.Item("StyleName")

                    ' Item returns Object, so each assignment relies on an implicit conversion to
                    ' the target field's type. A value that cannot convert throws there, and the
                    ' Catch ends the import at this row.
                    If Not DBNull.Value.Equals(dr70.Item("GarmentType")) Then _
                        udtStyle.GarmentType = dr70.Item("GarmentType")

                    ' DateEntered is copied as whatever the old column holds, converted to the
                    ' field's type on assignment. No reformatting or range check is applied.
                    If Not DBNull.Value.Equals(dr70.Item("DateEntered")) Then _
                        udtStyle.DateEntered = dr70.Item("DateEntered")

                    If Not DBNull.Value.Equals(dr70.Item("WildStyle")) Then _
                        udtStyle.WildStyle = dr70.Item("WildStyle")

                    ' The old Active column lands in StyleActive; this rename comes before the
                    ' group of renamed columns listed further down.
                    If Not DBNull.Value.Equals(dr70.Item("Active")) Then _
                        udtStyle.StyleActive = dr70.Item("Active")

                    If Not DBNull.Value.Equals(dr70.Item("UStyle")) Then _
                        udtStyle.UStyle = dr70.Item("UStyle")

                    If Not DBNull.Value.Equals(dr70.Item("LStyle")) Then _
                        udtStyle.LStyle = dr70.Item("LStyle")

                    ' The Then keyword sits on the continued line here, and in the LWaist read
                    ' below it. Each is still a single-line If, so only this one assignment
                    ' depends on the null test, exactly as in the other reads.
                    If Not DBNull.Value.Equals(dr70.Item("ULength")) _
                    Then udtStyle.ULength = dr70.Item("ULength")

                    If Not DBNull.Value.Equals(dr70.Item("LWaist")) _
                        Then udtStyle.LWaist = dr70.Item("LWaist")

                    If Not DBNull.Value.Equals(dr70.Item("FNeckline")) Then _
                        udtStyle.FNeckline = dr70.Item("FNeckline")

                    If Not DBNull.Value.Equals(dr70.Item("BNeckline")) Then _
                        udtStyle.BNeckline = dr70.Item("BNeckline")

                    If Not DBNull.Value.Equals(dr70.Item("UClosure")) Then _
                        udtStyle.UClosure = dr70.Item("UClosure")

                    If Not DBNull.Value.Equals(dr70.Item("LClosure")) Then _
                        udtStyle.LClosure = dr70.Item("LClosure")

                    If Not DBNull.Value.Equals(dr70.Item("UYoke")) Then _
                        udtStyle.UYoke = dr70.Item("UYoke")

                    If Not DBNull.Value.Equals(dr70.Item("LYoke")) Then _
                        udtStyle.LYoke = dr70.Item("LYoke")

                    ' The four dart-count columns are copied as they stand. No range or sign check
                    ' is applied, unlike the yoke fields that are corrected after all reads.
                    If Not DBNull.Value.Equals(dr70.Item("NumFWaistDarts")) Then _
                        udtStyle.NumFWaistDarts = dr70.Item("NumFWaistDarts")

                    If Not DBNull.Value.Equals(dr70.Item("NumBWaistDarts")) Then _
                        udtStyle.NumBWaistDarts = dr70.Item("NumBWaistDarts")

                    If Not DBNull.Value.Equals(dr70.Item("NumFTorsoDarts")) Then _
                        udtStyle.NumFTorsoDarts = dr70.Item("NumFTorsoDarts")

                    If Not DBNull.Value.Equals(dr70.Item("NumBTorsoDarts")) Then _
                        udtStyle.NumBTorsoDarts = dr70.Item("NumBTorsoDarts")

                    If Not DBNull.Value.Equals(dr70.Item("FWaistPleats")) Then _
                        udtStyle.FWaistPleats = dr70.Item("FWaistPleats")

                    If Not DBNull.Value.Equals(dr70.Item("BWaistPleats")) Then _
                        udtStyle.BWaistPleats = dr70.Item("BWaistPleats")

                    ' From here on, some old columns land in fields with different names:
                    ' FrontDarts into FDarts, SFBoxPleat into SsBoxPleat, FWaistShape into
                    ' FWaistStyle, LegCut into PantLegStyle. Keep each pair together when renaming
                    ' either side.
                    If Not DBNull.Value.Equals(dr70.Item("FrontDarts")) Then _
                        udtStyle.FDarts = dr70.Item("FrontDarts")

                    ' BackDarts is renamed to BDarts as well, following the same pattern as
                    ' FrontDarts into FDarts just above.
                    If Not DBNull.Value.Equals(dr70.Item("BackDarts")) Then _
                        udtStyle.BDarts = dr70.Item("BackDarts")

                    If Not DBNull.Value.Equals(dr70.Item("LDarts")) Then _
                        udtStyle.LDarts = dr70.Item("LDarts")

                    If Not DBNull.Value.Equals(dr70.Item("SFBoxPleat")) Then _
                        udtStyle.SsBoxPleat = dr70.Item("SFBoxPleat")

                    ' The null check names CfBoxPleat while the read names CFBoxPleat. DataRow
                    ' column lookup falls back to a case-insensitive match, so both reach the same
                    ' column. The same holds for CollarStyleline and SsMove further down.
                    If Not DBNull.Value.Equals(dr70.Item("CfBoxPleat")) Then _
                        udtStyle.CFBoxPleat = dr70.Item("CFBoxPleat")

                    If Not DBNull.Value.Equals(dr70.Item("CbBoxPleat")) Then _
                        udtStyle.CbBoxPleat = dr70.Item("CbBoxPleat")

                    If Not DBNull.Value.Equals(dr70.Item("FWaistShape")) Then _
                        udtStyle.FWaistStyle = dr70.Item("FWaistShape")

                    ' BWaistShape fills BWaistStyle, the back counterpart of the FWaistShape
                    ' rename above.
                    If Not DBNull.Value.Equals(dr70.Item("BWaistShape")) Then _
                        udtStyle.BWaistStyle = dr70.Item("BWaistShape")

                    If Not DBNull.Value.Equals(dr70.Item("CrotchCut")) Then _
                        udtStyle.CrotchCut = dr70.Item("CrotchCut")

                    If Not DBNull.Value.Equals(dr70.Item("SkortPanel")) Then _
                        udtStyle.SkortPanel = dr70.Item("SkortPanel")

                    If Not DBNull.Value.Equals(dr70.Item("CollarStyle")) Then _
                        udtStyle.CollarStyle = dr70.Item("CollarStyle")

                    If Not DBNull.Value.Equals(dr70.Item("CollarStyleline")) Then _
                        udtStyle.CollarStyleLine = dr70.Item("CollarStyleLine")

                    ' CollarShawlType lands in ShawlType and, on the next read, CollarNotchType
                    ' lands in NotchShape. Both are old and new names that must be kept paired.
                    If Not DBNull.Value.Equals(dr70.Item("CollarShawlType")) Then _
                        udtStyle.ShawlType = dr70.Item("CollarShawlType")

                    If Not DBNull.Value.Equals(dr70.Item("CollarNotchType")) Then _
                        udtStyle.NotchShape = dr70.Item("CollarNotchType")

                    If Not DBNull.Value.Equals(dr70.Item("CollarRollType")) Then _
                        udtStyle.CollarRollType = dr70.Item("CollarRollType")

                    ' CollarBand is read again near the end of the row, from the same column into
                    ' the same field. The later read overwrites this one, so a change to this
                    ' mapping must be made in both places or the later one decides the result.
                    If Not DBNull.Value.Equals(dr70.Item("CollarBand")) Then _
                        udtStyle.CollarBand = dr70.Item("CollarBand")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveStyle")) Then _
                        udtStyle.SleeveStyle = dr70.Item("SleeveStyle")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCuff")) Then _
                        udtStyle.SleeveCuff = dr70.Item("SleeveCuff")

                    If Not DBNull.Value.Equals(dr70.Item("SleevePlacket")) Then _
                        udtStyle.SleevePlacket = dr70.Item("SleevePlacket")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveHemShape")) Then _
                        udtStyle.SleeveHemShape = dr70.Item("SleeveHemShape")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveGodetStyle")) Then _
                        udtStyle.SleeveGodetStyle = dr70.Item("SleeveGodetStyle")

                    If Not DBNull.Value.Equals(dr70.Item("SleevePleat")) Then _
                        udtStyle.SleevePleat = dr70.Item("SleevePleat")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveSeam")) Then _
                        udtStyle.SleeveSeam = dr70.Item("SleeveSeam")

                    ' SleeveRaglanStyle fills RaglanStyle. The StyleText import uses the same
                    ' pairing, so a rename here should be matched there.
                    If Not DBNull.Value.Equals(dr70.Item("SleeveRaglanStyle")) Then _
                        udtStyle.RaglanStyle = dr70.Item("SleeveRaglanStyle")

                    If Not DBNull.Value.Equals(dr70.Item("NumTiers")) Then _
                        udtStyle.NumTiers = dr70.Item("NumTiers")

                    If Not DBNull.Value.Equals(dr70.Item("NumGores")) Then _
                        udtStyle.NumGores = dr70.Item("NumGores")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtWrapShape")) Then _
                        udtStyle.SkirtWrapShape = dr70.Item("SkirtWrapShape")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtFlounce")) Then _
                        udtStyle.SkirtFlounce = dr70.Item("SkirtFlounce")

                    ' The four length-option columns, SleeveLengthOption through PantLengthOption,
                    ' each land in a field shortened to LenOption.
                    If Not DBNull.Value.Equals(dr70.Item("SleeveLengthOption")) Then _
                        udtStyle.SleeveLenOption = dr70.Item("SleeveLengthOption")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtLengthOption")) Then _
                        udtStyle.SkirtLenOption = dr70.Item("SkirtLengthOption")

                    If Not DBNull.Value.Equals(dr70.Item("SheathLengthOption")) Then _
                        udtStyle.SheathLenOption = dr70.Item("SheathLengthOption")

                    If Not DBNull.Value.Equals(dr70.Item("PantLengthOption")) Then _
                        udtStyle.PantLenOption = dr70.Item("PantLengthOption")

                    If Not DBNull.Value.Equals(dr70.Item("PeplumStyle")) Then _
                        udtStyle.PeplumStyle = dr70.Item("PeplumStyle")

                    ' BeltFront and BeltBack fill BeltedFront and BeltedBack respectively.
                    If Not DBNull.Value.Equals(dr70.Item("BeltFront")) Then _
                        udtStyle.BeltedFront = dr70.Item("BeltFront")

                    If Not DBNull.Value.Equals(dr70.Item("BeltBack")) Then _
                        udtStyle.BeltedBack = dr70.Item("BeltBack")

                    If Not DBNull.Value.Equals(dr70.Item("DartStyle")) Then _
                        udtStyle.DartStyle = dr70.Item("DartStyle")

                    If Not DBNull.Value.Equals(dr70.Item("ArmholeType")) Then _
                        udtStyle.ArmholeType = dr70.Item("ArmholeType")

                    ' SideseamShape has no field of its own; it fills WaistFit, which the WaistFit
                    ' column further down overrides when present.
                    If Not DBNull.Value.Equals(dr70.Item("SideseamShape")) Then _
                        udtStyle.WaistFit = dr70.Item("SideseamShape")

                    If Not DBNull.Value.Equals(dr70.Item("Styleline")) Then _
                        udtStyle.Styleline = dr70.Item("Styleline")

                    If Not DBNull.Value.Equals(dr70.Item("CbBackStyle")) Then _
                        udtStyle.CbBackStyle = dr70.Item("CbBackStyle")

                    If Not DBNull.Value.Equals(dr70.Item("InsetPleats")) Then _
                        udtStyle.InsetPleats = dr70.Item("InsetPleats")

                    If Not DBNull.Value.Equals(dr70.Item("NumPleats")) Then _
                        udtStyle.NumPleats = dr70.Item("NumPleats")

                    If Not DBNull.Value.Equals(dr70.Item("Lining")) Then _
                        udtStyle.Lining = dr70.Item("Lining")

                    If Not DBNull.Value.Equals(dr70.Item("MidriffStyle")) Then _
                        udtStyle.MidriffStyle = dr70.Item("MidriffStyle")

                    If Not DBNull.Value.Equals(dr70.Item("BeltLoops")) Then _
                        udtStyle.BeltLoops = dr70.Item("BeltLoops")

                    If Not DBNull.Value.Equals(dr70.Item("KimonoStyle")) Then _
                        udtStyle.KimonoStyle = dr70.Item("KimonoStyle")

                    If Not DBNull.Value.Equals(dr70.Item("LPocket")) Then _
                        udtStyle.LPocket = dr70.Item("LPocket")

                    If Not DBNull.Value.Equals(dr70.Item("HemlineSweep")) Then _
                        udtStyle.HemlineSweep = dr70.Item("HemlineSweep")

                    If Not DBNull.Value.Equals(dr70.Item("HemlineTreatment")) Then _
                        udtStyle.HemlineTreatment = dr70.Item("HemlineTreatment")

                    If Not DBNull.Value.Equals(dr70.Item("LeotardLegStyle")) Then _
                        udtStyle.LeotardLegStyle = dr70.Item("LeotardLegStyle")

                    If Not DBNull.Value.Equals(dr70.Item("FKickPleat")) Then _
                        udtStyle.FKickPleat = dr70.Item("FKickPleat")

                    If Not DBNull.Value.Equals(dr70.Item("BKickPleat")) Then _
                        udtStyle.BKickPleat = dr70.Item("BKickPleat")

                    ' FrontHemShape fills the field HemShape. There is no separate back hem field
                    ' among these reads.
                    If Not DBNull.Value.Equals(dr70.Item("FrontHemShape")) Then _
                        udtStyle.HemShape = dr70.Item("FrontHemShape")

                    If Not DBNull.Value.Equals(dr70.Item("GodetStyle")) Then _
                        udtStyle.GodetStyle = dr70.Item("GodetStyle")

                    If Not DBNull.Value.Equals(dr70.Item("LegCut")) Then _
                        udtStyle.PantLegStyle = dr70.Item("LegCut")

                    If Not DBNull.Value.Equals(dr70.Item("WildCut")) Then _
                        udtStyle.WildCut = dr70.Item("WildCut")

                    If Not DBNull.Value.Equals(dr70.Item("PantsHemline")) Then _
                        udtStyle.PantsHemline = dr70.Item("PantsHemline")

                    ' FrontView and BackView hold the photo file names that the photo steps below
                    ' look for. In VB, comparing Nothing with "" gives equality. So if NewStyle
                    ' leaves these fields as Nothing or "", a null column makes the later <> ""
                    ' test false and the photo step is skipped.
                    If Not DBNull.Value.Equals(dr70.Item("FrontView")) Then _
                        udtStyle.FrontView = dr70.Item("FrontView")

                    If Not DBNull.Value.Equals(dr70.Item("BackView")) Then _
                        udtStyle.BackView = dr70.Item("BackView")

                    If Not DBNull.Value.Equals(dr70.Item("Notes")) Then _
                        udtStyle.Notes = dr70.Item("Notes")

                    If Not DBNull.Value.Equals(dr70.Item("Description")) Then _
                        udtStyle.Description = dr70.Item("Description")

                    ' FYoke and BYoke are copied here. The yoke settings YokeStyle and YokeSeam
                    ' follow and are the only fields corrected after all reads.
                    If Not DBNull.Value.Equals(dr70.Item("FYoke")) Then _
                        udtStyle.FYoke = dr70.Item("FYoke")

                    If Not DBNull.Value.Equals(dr70.Item("BYoke")) Then _
                        udtStyle.BYoke = dr70.Item("BYoke")

                    If Not DBNull.Value.Equals(dr70.Item("YokeStyle")) Then _
                        udtStyle.YokeStyle = dr70.Item("YokeStyle")

                    If Not DBNull.Value.Equals(dr70.Item("YokeSeam")) Then _
                        udtStyle.YokeSeam = dr70.Item("YokeSeam")

                    If Not DBNull.Value.Equals(dr70.Item("CollarBand")) Then _
                        udtStyle.CollarBand = dr70.Item("CollarBand")

                    ' This runs after the SideseamShape read above, so a non-null WaistFit column
                    ' wins. SideseamShape reaches WaistFit only when the WaistFit column is null.
                    ' Example: SideseamShape 2 and WaistFit 3 give 3; SideseamShape 2 and WaistFit
                    ' null give 2.
                    If Not DBNull.Value.Equals(dr70.Item("WaistFit")) Then _
                        udtStyle.WaistFit = dr70.Item("WaistFit")

                    'Set yoke options properly for this row before it is saved:
                    If udtStyle.YokeStyle < 0 Then
                        ' Any negative YokeStyle becomes 1 before the record is checked or saved.
                        ' Example: a stored -1 is saved as 1, while 0 or 2 pass through unchanged.
                        ' This happens after the null checks, so a negative default left by
                        ' NewStyle when the column is null is corrected too.
                        udtStyle.YokeStyle = 1
                    End If

                    If udtStyle.YokeSeam < 0 Then
                        ' The same rule applies to YokeSeam: a value below zero becomes 1, and
                        ' zero or above is kept.
                        udtStyle.YokeSeam = 1
                    End If

                    ' A style already present in the new store is left as it is; only missing
                    ' styles are copied. The photo steps below run either way, so photos are
                    ' carried over even for styles that were not saved here.
                    If CheckForStyleRecord() = False Then

                        ' This runs only after every column has been read and the yoke values
                        ' corrected, so the saved style reflects the complete, adjusted udtStyle.
                        ' Moving the save above the corrections would store negative yoke values.
                        SaveStyleRecord()

                    End If

                    ' FrontView and BackView are appended directly to this folder, so they are
                    ' treated as file names relative to the Summaries\Photos folder under
                    ' gsPMPath.
                    Dim sPhotoLoc As String = gsPMPath & "\Summaries\Photos\"

                    ' An empty name means there is no front photo. A named file that is missing
                    ' from disk is skipped without error, so the style still migrates, just
                    ' without that photo.
                    If udtStyle.FrontView <> "" Then

                        ' The full path is the Photos folder plus the stored name. For example,
                        ' gsPMPath "X" and FrontView "a.jpg" give "X\Summaries\Photos\a.jpg".
                        ' File.Exists returns False rather than throwing for a missing file, a
                        ' malformed path or an inaccessible folder, so none of these stop the
                        ' import.
                        If System.IO.File.Exists(sPhotoLoc & udtStyle.FrontView) Then

                            ' The photo record is inserted when the style has none yet and updated
                            ' otherwise. 1 is passed for the front view and 2 for the back.
                            If CheckForStylePhotos() = False Then

                                ' Here the style has no photo record yet, so the front photo is
                                ' inserted. When both files exist and the insert creates the
                                ' record, the back-view check below sees it and takes the update
                                ' branch with 2.
                                SaveStylePhotos(1)

                            Else
                                ' The update branch runs whenever a photo record already exists.
                                ' This covers a record created in an earlier run of the import, so
                                ' repeating the import refreshes photos instead of duplicating
                                ' them.
                                UpdateStylePhotos(1)

                            End If

                        End If

                    End If

                    ' Same insert-or-update choice for the back view, passing 2. It is checked
                    ' again because the front-view step may have changed what is stored.
                    If udtStyle.BackView <> "" Then

                        ' The back photo is looked up in the same Photos folder as the front one.
                        ' A missing back file is skipped without affecting the front photo already
                        ' handled.
                        If System.IO.File.Exists(sPhotoLoc & udtStyle.BackView) Then

                            If CheckForStylePhotos() = False Then

                                ' The back photo is inserted when no photo record exists at this
                                ' point. For example, when FrontView is empty, the front step did
                                ' nothing and the back photo creates the record.
                                SaveStylePhotos(2)

                            Else
                                UpdateStylePhotos(2)

                            End If

                        End If

                    End If

                    ' idx must advance on every pass and is incremented last. Any Continue For or
                    ' early branch added above this line would skip the increment, so the next
                    ' pass would reread the same row while For Each moved on.
                    idx += 1

                Next
            End If

        Catch ex As Exception

            ' Any exception in the loop ends the whole import at that row. Examples are a column
            ' missing from the old table, or a value that cannot be converted to the type of its
            ' target field. Later rows are not processed, and nothing here rolls back rows already
            ' saved.
            Dim sMsg As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' GetCurrentMethod.Name yields the text "LoadPMB5StyleRecord", so GeneralError
            ' receives this routine's name together with the exception.
            GeneralError(sMsg, ex)

        Finally

            ' Runs whether the import finished or failed part way.
            dt70.Dispose()
            ' Disposing the connection closes it if it is still open. The connection is created
            ' outside the Try, so this always runs.
            cnt70.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Reads every row of the old StyleSettings table. The style name and garment type go into
    ''' udtStyle and the measurements into udtSetting; CapDiff goes to gdCapDiff and the bust point
    ''' values to udtMeas. Settings are saved only for styles that LoadPMB5StyleRecord has already
    ''' imported.
    ''' </summary>
    Friend Sub LoadPMB5StyleSettings()
        ' This routine uses the same old connection string as the style import and reads only from
        ' it. The new store is reached only through the Check and Save calls.
        Dim cnt70 As New SqlCeConnection(gsChartsFrom)
        Dim sSql As String = ""
        Dim dt70 As New DataTable
        Dim da70 As SqlCeDataAdapter
        Dim dr70 As DataRow
        Dim idx As Integer = 0

        Try
            ' StyleSettings must contain every column named below; one missing column throws on
            ' its first row and stops the settings import there.
            sSql = "SELECT * FROM StyleSettings"

            da70 = New SqlCeDataAdapter(sSql, cnt70)

            Call da70.Fill(dt70)

            If dt70.Rows.Count = 0 Then
            Else
                For Each dr70 In dt70.Rows
                    ' As in the style import, this reassignment keeps dr70 on the row at position
                    ' idx, which matches the row For Each supplied as long as idx advances once
                    ' per pass.
                    dr70 = dt70.Rows(idx)
                    ' udtStyle is rebuilt here only to carry StyleName and GarmentType. The full
                    ' style fields read by LoadPMB5StyleRecord are not loaded again.
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' udtMeas is replaced for each row, so whatever it held before the settings
                    ' import is lost. After the last row it holds that row's bust point values.
                    udtMeas = New Measures
                    ' gdCapDiff is reset before each row so that a null CapDiff column yields 0
                    ' rather than the previous row's value. Example: row one with CapDiff 0.5 and
                    ' row two with null give 0.5 and then 0.
                    gdCapDiff = 0

                    ' Style identity goes into udtStyle, not udtSetting.
                    If Not DBNull.Value.Equals(dr70.Item("StyleName")) Then _
                        udtStyle.StyleName = dr70.Item("StyleName")

                    ' StyleName and GarmentType are the only values this routine writes into
                    ' udtStyle. The existence check below runs against udtStyle as set by these
                    ' two reads.
                    If Not DBNull.Value.Equals(dr70.Item("GarmentType")) Then _
                        udtStyle.GarmentType = dr70.Item("GarmentType")

                    If Not DBNull.Value.Equals(dr70.Item("FNeckDepth")) Then _
                        udtSetting.FNeckDepth = dr70.Item("FNeckDepth")

                    If Not DBNull.Value.Equals(dr70.Item("BNeckDepth")) Then _
                        udtSetting.BNeckDepth = dr70.Item("BNeckDepth")

                    If Not DBNull.Value.Equals(dr70.Item("NeckWidth")) Then _
                        udtSetting.NeckWidth = dr70.Item("NeckWidth")

                    If Not DBNull.Value.Equals(dr70.Item("NeckPoint")) Then _
                        udtSetting.NeckPoint = dr70.Item("NeckPoint")

                    ' FinLength and the three garment-specific finished lengths that follow are
                    ' copied as stored, with no conversion between them.
                    If Not DBNull.Value.Equals(dr70.Item("FinLength")) Then _
                        udtSetting.FinLength = dr70.Item("FinLength")

                    If Not DBNull.Value.Equals(dr70.Item("SktFinLength")) Then _
                        udtSetting.SktFinLength = dr70.Item("SktFinLength")

                    If Not DBNull.Value.Equals(dr70.Item("PantsFinLength")) Then _
                        udtSetting.PantsFinLength = dr70.Item("PantsFinLength")

                    If Not DBNull.Value.Equals(dr70.Item("SheathFinLength")) Then _
                        udtSetting.SheathFinLength = dr70.Item("SheathFinLength")

                    If Not DBNull.Value.Equals(dr70.Item("ShoulderHeight")) Then _
                        udtSetting.ShoulderHeight = dr70.Item("ShoulderHeight")

                    If Not DBNull.Value.Equals(dr70.Item("ShoulderLength")) Then _
                        udtSetting.ShoulderLength = dr70.Item("ShoulderLength")

                    If Not DBNull.Value.Equals(dr70.Item("ShoulderPoint")) Then _
                        udtSetting.ShoulderPoint = dr70.Item("ShoulderPoint")

                    If Not DBNull.Value.Equals(dr70.Item("FYokeDepth")) Then _
                        udtSetting.FYokeDepth = dr70.Item("FYokeDepth")

                    If Not DBNull.Value.Equals(dr70.Item("BYokeDepth")) Then _
                        udtSetting.BYokeDepth = dr70.Item("BYokeDepth")

                    If Not DBNull.Value.Equals(dr70.Item("ButtonWidth")) Then _
                        udtSetting.ButtonWidth = dr70.Item("ButtonWidth")

                    If Not DBNull.Value.Equals(dr70.Item("CollarBandWidth")) Then _
                        udtSetting.CollarBandWidth = dr70.Item("CollarBandWidth")

                    If Not DBNull.Value.Equals(dr70.Item("CollarSpread")) Then _
                        udtSetting.CollarSpread = dr70.Item("CollarSpread")

                    If Not DBNull.Value.Equals(dr70.Item("CollarPoint")) Then _
                        udtSetting.CollarPoint = dr70.Item("CollarPoint")

                    If Not DBNull.Value.Equals(dr70.Item("CollarWidth")) Then _
                        udtSetting.CollarWidth = dr70.Item("CollarWidth")

                    If Not DBNull.Value.Equals(dr70.Item("NotchDepth")) Then _
                        udtSetting.NotchDepth = dr70.Item("NotchDepth")

                    If Not DBNull.Value.Equals(dr70.Item("NotchAngle")) Then _
                        udtSetting.NotchAngle = dr70.Item("NotchAngle")

                    If Not DBNull.Value.Equals(dr70.Item("NotchWidth")) Then _
                        udtSetting.NotchWidth = dr70.Item("NotchWidth")

                    If Not DBNull.Value.Equals(dr70.Item("PeakDepth")) Then _
                        udtSetting.PeakDepth = dr70.Item("PeakDepth")

                    If Not DBNull.Value.Equals(dr70.Item("LapelWidth")) Then _
                        udtSetting.LapelWidth = dr70.Item("LapelWidth")

                    If Not DBNull.Value.Equals(dr70.Item("LapelAngle")) Then _
                        udtSetting.LapelAngle = dr70.Item("LapelAngle")

                    If Not DBNull.Value.Equals(dr70.Item("NotchPoint")) Then _
                        udtSetting.NotchPoint = dr70.Item("NotchPoint")

                    ' ArmDepth fills ArmDropSetting. Like Waistband into WaistbandWidth and PktBag
                    ' into BagDepth below, the old and new names differ and must stay paired.
                    If Not DBNull.Value.Equals(dr70.Item("ArmDepth")) Then _
                        udtSetting.ArmDropSetting = dr70.Item("ArmDepth")

                    ' TummyAdj and the sleeve measurements that follow keep their names unchanged
                    ' between the old columns and the new fields.
                    If Not DBNull.Value.Equals(dr70.Item("TummyAdj")) Then _
                        udtSetting.TummyAdj = dr70.Item("TummyAdj")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveGathers")) Then _
                        udtSetting.SleeveGathers = dr70.Item("SleeveGathers")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveHemCir")) Then _
                        udtSetting.SleeveHemCir = dr70.Item("SleeveHemCir")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveLength")) Then _
                        udtSetting.SleeveLength = dr70.Item("SleeveLength")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCapHeight")) Then _
                        udtSetting.SleeveCapHeight = dr70.Item("SleeveCapHeight")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveHemWidth")) Then _
                        udtSetting.SleeveHemWidth = dr70.Item("SleeveHemWidth")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveElbowDepth")) Then _
                        udtSetting.SleeveElbowDepth = dr70.Item("SleeveElbowDepth")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveElbowCir")) Then _
                        udtSetting.SleeveElbowCir = dr70.Item("SleeveElbowCir")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveFlare")) Then _
                        udtSetting.SleeveFlare = dr70.Item("SleeveFlare")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCuffWidth")) Then _
                        udtSetting.SleeveCuffWidth = dr70.Item("SleeveCuffWidth")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCuffLength")) Then _
                        udtSetting.SleeveCuffLength = dr70.Item("SleeveCuffLength")

                    If Not DBNull.Value.Equals(dr70.Item("SleevePleatWidth")) Then _
                        udtSetting.SleevePleatWidth = dr70.Item("SleevePleatWidth")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCapEase")) Then _
                        udtSetting.SleeveCapEase = dr70.Item("SleeveCapEase")

                    ' CapDiff is stored in the global gdCapDiff rather than in a udtSetting field.
                    If Not DBNull.Value.Equals(dr70.Item("CapDiff")) Then _
                        gdCapDiff = dr70.Item("CapDiff")

                    If Not DBNull.Value.Equals(dr70.Item("CfExtension")) Then _
                        udtSetting.CfExtension = dr70.Item("CfExtension")

                    If Not DBNull.Value.Equals(dr70.Item("CbExtension")) Then _
                        udtSetting.CbExtension = dr70.Item("CbExtension")

                    If Not DBNull.Value.Equals(dr70.Item("FDartPosition")) Then _
                        udtSetting.FDartPosition = dr70.Item("FDartPosition")

                    If Not DBNull.Value.Equals(dr70.Item("BDartPosition")) Then _
                        udtSetting.BDartPosition = dr70.Item("BDartPosition")

                    If Not DBNull.Value.Equals(dr70.Item("BTorsoDartPosition")) Then _
                        udtSetting.BTorsoDartPosition = dr70.Item("BTorsoDartPosition")

                    If Not DBNull.Value.Equals(dr70.Item("LFDartLength")) Then _
                        udtSetting.LFDartLength = dr70.Item("LFDartLength")

                    If Not DBNull.Value.Equals(dr70.Item("LBDartLength")) Then _
                        udtSetting.LBDartLength = dr70.Item("LBDartLength")

                    If Not DBNull.Value.Equals(dr70.Item("UFDartLength")) Then _
                        udtSetting.UFDartLength = dr70.Item("UFDartLength")

                    If Not DBNull.Value.Equals(dr70.Item("UBDartLength")) Then _
                        udtSetting.UBDartLength = dr70.Item("UBDartLength")

                    If Not DBNull.Value.Equals(dr70.Item("BShoulderDartLength")) Then _
                        udtSetting.BShoulderDartLength = dr70.Item("BShoulderDartLength")

                    ' FShoulderDart fills ShoulderDartPos, so the front shoulder dart column maps
                    ' to a field without the front prefix.
                    If Not DBNull.Value.Equals(dr70.Item("FShoulderDart")) Then _
                        udtSetting.ShoulderDartPos = dr70.Item("FShoulderDart")

                    ' BustPtVert and BustPtHorz are stored in udtMeas as BustShld and BustApex,
                    ' not in udtSetting.
                    If Not DBNull.Value.Equals(dr70.Item("BustPtVert")) Then _
                        udtMeas.BustShld = dr70.Item("BustPtVert")

                    ' BustPtHorz fills BustApex on udtMeas. It is reset with the rest of udtMeas
                    ' at the start of each row, so a null column does not inherit the previous
                    ' row's value.
                    If Not DBNull.Value.Equals(dr70.Item("BustPtHorz")) Then _
                        udtMeas.BustApex = dr70.Item("BustPtHorz")

                    If Not DBNull.Value.Equals(dr70.Item("DartOverride")) Then _
                        udtSetting.DartOverride = dr70.Item("DartOverride")

                    If Not DBNull.Value.Equals(dr70.Item("SideArmPoint")) Then _
                        udtSetting.SideArmPoint = dr70.Item("SideArmPoint")

                    If Not DBNull.Value.Equals(dr70.Item("SideWaistPoint")) Then _
                        udtSetting.SideWaistPoint = dr70.Item("SideWaistPoint")

                    If Not DBNull.Value.Equals(dr70.Item("SideHipPoint")) Then _
                        udtSetting.SideHipPoint = dr70.Item("SideHipPoint")

                    If Not DBNull.Value.Equals(dr70.Item("SsMove")) Then _
                        udtSetting.SSMove = dr70.Item("SSMove")

                    If Not DBNull.Value.Equals(dr70.Item("CfDrop")) Then _
                        udtSetting.CfDrop = dr70.Item("CfDrop")

                    If Not DBNull.Value.Equals(dr70.Item("CbDrop")) Then _
                        udtSetting.CbDrop = dr70.Item("CbDrop")

                    If Not DBNull.Value.Equals(dr70.Item("SsDrop")) Then _
                        udtSetting.SsDrop = dr70.Item("SsDrop")

                    If Not DBNull.Value.Equals(dr70.Item("FCrotchExt")) Then _
                        udtSetting.FCrotchExt = dr70.Item("FCrotchExt")

                    If Not DBNull.Value.Equals(dr70.Item("BCrotchExt")) Then _
                        udtSetting.BCrotchExt = dr70.Item("BCrotchExt")

                    If Not DBNull.Value.Equals(dr70.Item("FCrotchHeight")) Then _
                        udtSetting.FCrotchHeight = dr70.Item("FCrotchHeight")

                    If Not DBNull.Value.Equals(dr70.Item("BCrotchHeight")) Then _
                        udtSetting.BCrotchHeight = dr70.Item("BCrotchHeight")

                    If Not DBNull.Value.Equals(dr70.Item("FCrotchWidth")) Then _
                        udtSetting.FCrotchWidth = dr70.Item("FCrotchWidth")

                    If Not DBNull.Value.Equals(dr70.Item("BCrotchWidth")) Then _
                        udtSetting.BCrotchWidth = dr70.Item("BCrotchWidth")

                    If Not DBNull.Value.Equals(dr70.Item("LPocketHeight")) Then _
                        udtSetting.LPocketHeight = dr70.Item("LPocketHeight")

                    If Not DBNull.Value.Equals(dr70.Item("LPocketWidth")) Then _
                        udtSetting.LPocketWidth = dr70.Item("LPocketWidth")

                    If Not DBNull.Value.Equals(dr70.Item("UPocketHeight")) Then _
                        udtSetting.UPocketHeight = dr70.Item("UPocketHeight")

                    If Not DBNull.Value.Equals(dr70.Item("UPocketWidth")) Then _
                        udtSetting.UPocketWidth = dr70.Item("UPocketWidth")

                    ' UFlapHeight is assigned to UFLapHeight, which differs only in case. VB
                    ' identifiers are case-insensitive, so this is the same field.
                    If Not DBNull.Value.Equals(dr70.Item("UFlapHeight")) Then _
                        udtSetting.UFLapHeight = dr70.Item("UFlapHeight")

                    If Not DBNull.Value.Equals(dr70.Item("UFlapWidth")) Then _
                        udtSetting.UFlapWidth = dr70.Item("UFlapWidth")

                    If Not DBNull.Value.Equals(dr70.Item("PktOpen")) Then _
                        udtSetting.PktOpen = dr70.Item("PktOpen")

                    If Not DBNull.Value.Equals(dr70.Item("PktDepth")) Then _
                        udtSetting.PktDepth = dr70.Item("PktDepth")

                    ' PktBag fills BagDepth, one of the renamed pairs called out earlier in this
                    ' routine.
                    If Not DBNull.Value.Equals(dr70.Item("PktBag")) Then _
                        udtSetting.BagDepth = dr70.Item("PktBag")

                    If Not DBNull.Value.Equals(dr70.Item("PantCuffWidth")) Then _
                        udtSetting.PantCuffWidth = dr70.Item("PantCuffWidth")

                    If Not DBNull.Value.Equals(dr70.Item("PantHemCir")) Then _
                        udtSetting.PantHemCir = dr70.Item("PantHemCir")

                    If Not DBNull.Value.Equals(dr70.Item("KneeCir")) Then _
                        udtSetting.KneeCir = dr70.Item("KneeCir")

                    If Not DBNull.Value.Equals(dr70.Item("KneeDepth")) Then _
                        udtSetting.KneeDepth = dr70.Item("KneeDepth")

                    If Not DBNull.Value.Equals(dr70.Item("PantPanelWidth")) Then _
                        udtSetting.PantPanelWidth = dr70.Item("PantPanelWidth")

                    If Not DBNull.Value.Equals(dr70.Item("PantFlare")) Then _
                        udtSetting.PantFlare = dr70.Item("PantFlare")

                    ' SkirtYokeDepth fills LYokeDepth. Skirt yoke depth is stored under the
                    ' lower-yoke field name, alongside FYokeDepth and BYokeDepth above.
                    If Not DBNull.Value.Equals(dr70.Item("SkirtYokeDepth")) Then _
                        udtSetting.LYokeDepth = dr70.Item("SkirtYokeDepth")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtGathers")) Then _
                        udtSetting.SkirtGathers = dr70.Item("SkirtGathers")

                    If Not DBNull.Value.Equals(dr70.Item("HemFlare")) Then _
                        udtSetting.HemFlare = dr70.Item("HemFlare")

                    ' Waistband fills WaistbandWidth, so the old column without a unit suffix maps
                    ' to the width field.
                    If Not DBNull.Value.Equals(dr70.Item("Waistband")) Then _
                        udtSetting.WaistbandWidth = dr70.Item("Waistband")

                    If Not DBNull.Value.Equals(dr70.Item("PleatWidth")) Then _
                        udtSetting.PleatWidth = dr70.Item("PleatWidth")

                    If Not DBNull.Value.Equals(dr70.Item("KickPleatHeight")) Then _
                        udtSetting.KickPleatHeight = dr70.Item("KickPleatHeight")

                    If Not DBNull.Value.Equals(dr70.Item("HipShape")) Then _
                        udtSetting.HipShape = dr70.Item("HipShape")

                    If Not DBNull.Value.Equals(dr70.Item("LowWaist")) Then _
                        udtSetting.LowWaist = dr70.Item("LowWaist")

                    If Not DBNull.Value.Equals(dr70.Item("HipDepth")) Then _
                        udtSetting.HipDepth = dr70.Item("HipDepth")

                    If Not DBNull.Value.Equals(dr70.Item("FlareDepth")) Then _
                        udtSetting.FlareDepth = dr70.Item("FlareDepth")

                    If Not DBNull.Value.Equals(dr70.Item("StrapWidth")) Then _
                        udtSetting.StrapWidth = dr70.Item("StrapWidth")

                    If Not DBNull.Value.Equals(dr70.Item("GodetHeight")) Then _
                        udtSetting.GodetHeight = dr70.Item("GodetHeight")

                    If Not DBNull.Value.Equals(dr70.Item("RuffleWidth")) Then _
                        udtSetting.RuffleWidth = dr70.Item("RuffleWidth")

                    If Not DBNull.Value.Equals(dr70.Item("RuffleGathers")) Then _
                        udtSetting.RuffleGathers = dr70.Item("RuffleGathers")

                    If Not DBNull.Value.Equals(dr70.Item("FrontHemDepth")) Then _
                        udtSetting.FrontHemDepth = dr70.Item("FrontHemDepth")

                    If Not DBNull.Value.Equals(dr70.Item("RaiseWaist")) Then _
                        udtSetting.RaiseWaist = dr70.Item("RaiseWaist")

                    If Not DBNull.Value.Equals(dr70.Item("Blousing")) Then _
                        udtSetting.Blousing = dr70.Item("Blousing")

                    ' The four ease columns, ChestEase through CrotchEase, are copied one to one
                    ' into fields of the same name.
                    If Not DBNull.Value.Equals(dr70.Item("ChestEase")) Then _
                        udtSetting.ChestEase = dr70.Item("ChestEase")

                    If Not DBNull.Value.Equals(dr70.Item("WaistEase")) Then _
                        udtSetting.WaistEase = dr70.Item("WaistEase")

                    If Not DBNull.Value.Equals(dr70.Item("HipEase")) Then _
                        udtSetting.HipEase = dr70.Item("HipEase")

                    If Not DBNull.Value.Equals(dr70.Item("CrotchEase")) Then _
                        udtSetting.CrotchEase = dr70.Item("CrotchEase")

                    ' SeamAll, HemWidth and FacingWidth are copied as stored. No default is
                    ' applied when the column is null beyond what NewStyleSetting starts with.
                    If Not DBNull.Value.Equals(dr70.Item("SeamAll")) Then _
                        udtSetting.SeamAll = dr70.Item("SeamAll")

                    If Not DBNull.Value.Equals(dr70.Item("HemWidth")) Then _
                        udtSetting.HemWidth = dr70.Item("HemWidth")

                    If Not DBNull.Value.Equals(dr70.Item("FacingWidth")) Then _
                        udtSetting.FacingWidth = dr70.Item("FacingWidth")

                    If Not DBNull.Value.Equals(dr70.Item("FChestLevel")) Then _
                        udtSetting.FChestLevel = dr70.Item("FChestLevel")

                    If Not DBNull.Value.Equals(dr70.Item("FChestWidth")) Then _
                        udtSetting.FChestWidth = dr70.Item("FChestWidth")

                    If Not DBNull.Value.Equals(dr70.Item("BChestLevel")) Then _
                        udtSetting.BChestLevel = dr70.Item("BChestLevel")

                    If Not DBNull.Value.Equals(dr70.Item("BChestWidth")) Then _
                        udtSetting.BChestWidth = dr70.Item("BChestWidth")

                    If Not DBNull.Value.Equals(dr70.Item("FNeckHeight")) Then _
                        udtSetting.FNeckHeight = dr70.Item("FNeckHeight")

                    If Not DBNull.Value.Equals(dr70.Item("FNeckWidth")) Then _
                        udtSetting.FNeckWidth = dr70.Item("FNeckWidth")

                    If Not DBNull.Value.Equals(dr70.Item("BNeckHeight")) Then _
                        udtSetting.BNeckHeight = dr70.Item("BNeckHeight")

                    If Not DBNull.Value.Equals(dr70.Item("BNeckWidth")) Then _
                        udtSetting.BNeckWidth = dr70.Item("BNeckWidth")

                    If Not DBNull.Value.Equals(dr70.Item("CfWaistDepth")) Then _
                        udtSetting.CfWaistDepth = dr70.Item("CfWaistDepth")

                    If Not DBNull.Value.Equals(dr70.Item("CbWaistDepth")) Then _
                        udtSetting.CbWaistDepth = dr70.Item("CbWaistDepth")

                    If Not DBNull.Value.Equals(dr70.Item("BraHeight")) Then _
                        udtSetting.BraHeight = dr70.Item("BraHeight")

                    If Not DBNull.Value.Equals(dr70.Item("YokeGathers")) Then _
                        udtSetting.YokeGathers = dr70.Item("YokeGathers")

                    ' Settings are written only when the style already exists in the new store and
                    ' has no settings yet. LoadPMB5StyleRecord must therefore run before this
                    ' routine; a settings row whose style was never imported is skipped. VB's And
                    ' does not short-circuit, so both checks run on every row.
                    If CheckForStyleRecord() = True And CheckForStyleSettingsRecord() = False Then

                        ' At this point udtStyle, udtSetting, udtMeas and gdCapDiff all hold this
                        ' row's values, since each was reset at the start of the pass. Existing
                        ' settings are never overwritten, so rerunning the import adds settings
                        ' only for styles that still lack them.
                        SaveStyleSettings()

                    End If

                    ' The same increment-last rule as in the style import applies: idx must move
                    ' once per pass to stay in step with For Each.
                    idx += 1

                Next

            End If

        Catch ex As Exception

            ' The name passed to GeneralError here is "LoadPMB5StyleSettings".
            Dim sMsg As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            GeneralError(sMsg, ex)

        Finally

            dt70.Dispose()
            ' The connection is disposed in the Finally, so it is released even when the settings
            ' import stops part way.
            cnt70.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Reads every row of the old StyleText table into udtStyleText. Text is saved only for styles
    ''' that LoadPMB5StyleRecord has already imported and that have no text yet.
    ''' </summary>
    Friend Sub LoadPMB5StyleText()
        Dim cnt70 As New SqlCeConnection(gsChartsFrom)
        Dim sSql As String = ""
        Dim dt70 As New DataTable
        Dim da70 As SqlCeDataAdapter
        Dim dr70 As DataRow
        Dim idx As Integer = 0

        Try
            ' StyleText is read from the old database in full. Every column named below must
            ' exist, including those whose names differ from StyleOptions, such as Collar,
            ' CollarShawl and Silhouette.
            sSql = "SELECT * FROM StyleText"

            da70 = New SqlCeDataAdapter(sSql, cnt70)

            Call da70.Fill(dt70)

            If dt70.Rows.Count = 0 Then
            Else
                For Each dr70 In dt70.Rows
                    dr70 = dt70.Rows(idx)
                    ' udtStyle is rebuilt only for StyleName and GarmentType, as in the settings
                    ' import. All descriptive fields go into udtStyleText instead.
                    udtStyle = New NewStyle
                    udtStyleText = New NewStyleText

                    ' Style identity goes into udtStyle, not udtStyleText.
                    If Not DBNull.Value.Equals(dr70.Item("StyleName")) Then _
                        udtStyle.StyleName = dr70.Item("StyleName")

                    If Not DBNull.Value.Equals(dr70.Item("GarmentType")) Then _
                        udtStyle.GarmentType = dr70.Item("GarmentType")

                    ' UStyle here fills udtStyleText.UStyle, not udtStyle.UStyle. The style
                    ' record's own option values are not touched by the text import.
                    If Not DBNull.Value.Equals(dr70.Item("UStyle")) Then _
                        udtStyleText.UStyle = dr70.Item("UStyle")

                    If Not DBNull.Value.Equals(dr70.Item("LStyle")) Then _
                        udtStyleText.LStyle = dr70.Item("LStyle")

                    If Not DBNull.Value.Equals(dr70.Item("FNeckline")) Then _
                        udtStyleText.FNeckline = dr70.Item("FNeckline")

                    If Not DBNull.Value.Equals(dr70.Item("BNeckline")) Then _
                        udtStyleText.BNeckline = dr70.Item("BNeckline")

                    If Not DBNull.Value.Equals(dr70.Item("UClosure")) Then _
                        udtStyleText.UClosure = dr70.Item("UClosure")

                    If Not DBNull.Value.Equals(dr70.Item("LClosure")) Then _
                        udtStyleText.LClosure = dr70.Item("LClosure")

                    If Not DBNull.Value.Equals(dr70.Item("FrontDarts")) Then _
                        udtStyleText.FDarts = dr70.Item("FrontDarts")

                    If Not DBNull.Value.Equals(dr70.Item("BackDarts")) Then _
                        udtStyleText.BDarts = dr70.Item("BackDarts")

                    ' The text table names this column LWaistline, while StyleOptions calls the
                    ' matching option LWaist.
                    If Not DBNull.Value.Equals(dr70.Item("LWaistline")) Then _
                        udtStyleText.LWaistline = dr70.Item("LWaistline")

                    If Not DBNull.Value.Equals(dr70.Item("LDarts")) Then _
                        udtStyleText.LDarts = dr70.Item("LDarts")

                    If Not DBNull.Value.Equals(dr70.Item("DartStyle")) Then _
                        udtStyleText.DartStyle = dr70.Item("DartStyle")

                    If Not DBNull.Value.Equals(dr70.Item("FDartShape")) Then _
                        udtStyleText.FDartShape = dr70.Item("FDartShape")

                    If Not DBNull.Value.Equals(dr70.Item("BDartShape")) Then _
                        udtStyleText.BDartShape = dr70.Item("BDartShape")

                    If Not DBNull.Value.Equals(dr70.Item("WaistDart")) Then _
                        udtStyleText.WaistDart = dr70.Item("WaistDart")

                    If Not DBNull.Value.Equals(dr70.Item("LPocket")) Then _
                        udtStyleText.LPocket = dr70.Item("LPocket")

                    If Not DBNull.Value.Equals(dr70.Item("UPocket")) Then _
                        udtStyleText.UPocket = dr70.Item("UPocket")

                    ' LFlap and UFlap fill LPocketFlap and UPocketFlap. StyleOptions has no flap
                    ' columns among the reads in the style import.
                    If Not DBNull.Value.Equals(dr70.Item("LFlap")) Then _
                        udtStyleText.LPocketFlap = dr70.Item("LFlap")

                    If Not DBNull.Value.Equals(dr70.Item("UFlap")) Then _
                        udtStyleText.UPocketFlap = dr70.Item("UFlap")

                    ' Collar fills CollarStyle, and CollarShawl below fills ShawlType. The text
                    ' columns are named differently from the StyleOptions columns for the same
                    ' options.
                    If Not DBNull.Value.Equals(dr70.Item("Collar")) Then _
                        udtStyleText.CollarStyle = dr70.Item("Collar")

                    If Not DBNull.Value.Equals(dr70.Item("CollarRollType")) Then _
                        udtStyleText.CollarRollType = dr70.Item("CollarRollType")

                    If Not DBNull.Value.Equals(dr70.Item("CollarStyleline")) Then _
                        udtStyleText.CollarStyleLine = dr70.Item("CollarStyleLine")

                    If Not DBNull.Value.Equals(dr70.Item("CollarNotchType")) Then _
                        udtStyleText.NotchShape = dr70.Item("CollarNotchType")

                    If Not DBNull.Value.Equals(dr70.Item("CollarShawl")) Then _
                        udtStyleText.ShawlType = dr70.Item("CollarShawl")

                    If Not DBNull.Value.Equals(dr70.Item("ULength")) Then _
                        udtStyleText.ULength = dr70.Item("ULength")

                    ' SkirtLength, SheathLength and PantLength fill the LenOption fields. In
                    ' StyleOptions the matching columns carry an Option suffix.
                    If Not DBNull.Value.Equals(dr70.Item("SkirtLength")) Then _
                        udtStyleText.SkirtLenOption = dr70.Item("SkirtLength")

                    If Not DBNull.Value.Equals(dr70.Item("SheathLength")) Then _
                        udtStyleText.SheathLenOption = dr70.Item("SheathLength")

                    If Not DBNull.Value.Equals(dr70.Item("PantLength")) Then _
                        udtStyleText.PantLenOption = dr70.Item("PantLength")

                    If Not DBNull.Value.Equals(dr70.Item("FrontHemShape")) Then _
                        udtStyleText.HemShape = dr70.Item("FrontHemShape")

                    If Not DBNull.Value.Equals(dr70.Item("HemlineTreatment")) Then _
                        udtStyleText.HemlineTreatment = dr70.Item("HemlineTreatment")

                    If Not DBNull.Value.Equals(dr70.Item("HemlineSweep")) Then _
                        udtStyleText.HemlineSweep = dr70.Item("HemlineSweep")

                    If Not DBNull.Value.Equals(dr70.Item("GodetStyle")) Then _
                        udtStyleText.GodetStyle = dr70.Item("GodetStyle")

                    If Not DBNull.Value.Equals(dr70.Item("InsetPleats")) Then _
                        udtStyleText.InsetPleats = dr70.Item("InsetPleats")

                    ' PantLegCut fills PantLegStyle; in StyleOptions the same target is fed by the
                    ' column LegCut.
                    If Not DBNull.Value.Equals(dr70.Item("PantLegCut")) Then _
                        udtStyleText.PantLegStyle = dr70.Item("PantLegCut")

                    If Not DBNull.Value.Equals(dr70.Item("UYoke")) Then _
                        udtStyleText.UYoke = dr70.Item("UYoke")

                    If Not DBNull.Value.Equals(dr70.Item("LYoke")) Then _
                        udtStyleText.LYoke = dr70.Item("LYoke")

                    If Not DBNull.Value.Equals(dr70.Item("YokeStyle")) Then _
                        udtStyleText.YokeStyle = dr70.Item("YokeStyle")

                    If Not DBNull.Value.Equals(dr70.Item("YokeSeam")) Then _
                        udtStyleText.YokeSeam = dr70.Item("YokeSeam")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveStyle")) Then _
                        udtStyleText.SleeveStyle = dr70.Item("SleeveStyle")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveCuff")) Then _
                        udtStyleText.SleeveCuff = dr70.Item("SleeveCuff")

                    ' SleeveLength here is a text column filling SleeveLenOption. In StyleSettings
                    ' a column with the same name fills the measurement udtSetting.SleeveLength,
                    ' so the two must not be confused when editing either import.
                    If Not DBNull.Value.Equals(dr70.Item("SleeveLength")) Then _
                        udtStyleText.SleeveLenOption = dr70.Item("SleeveLength")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveGodetStyle")) Then _
                        udtStyleText.SleeveGodetStyle = dr70.Item("SleeveGodetStyle")

                    If Not DBNull.Value.Equals(dr70.Item("SleevePlacket")) Then _
                        udtStyleText.SleevePlacket = dr70.Item("SleevePlacket")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveSeam")) Then _
                        udtStyleText.SleeveSeam = dr70.Item("SleeveSeam")

                    If Not DBNull.Value.Equals(dr70.Item("SleevePleat")) Then _
                        udtStyleText.SleevePleat = dr70.Item("SleevePleat")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveHemShape")) Then _
                        udtStyleText.SleeveHemShape = dr70.Item("SleeveHemShape")

                    If Not DBNull.Value.Equals(dr70.Item("SleeveRaglanStyle")) Then _
                        udtStyleText.RaglanStyle = dr70.Item("SleeveRaglanStyle")

                    If Not DBNull.Value.Equals(dr70.Item("NumTiers")) Then _
                        udtStyleText.NumTiers = dr70.Item("NumTiers")

                    If Not DBNull.Value.Equals(dr70.Item("NumGores")) Then _
                        udtStyleText.NumGores = dr70.Item("NumGores")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtWrapShape")) Then _
                        udtStyleText.SkirtWrapShape = dr70.Item("SkirtWrapShape")

                    If Not DBNull.Value.Equals(dr70.Item("SkirtFlounce")) Then _
                        udtStyleText.SkirtFlounce = dr70.Item("SkirtFlounce")

                    If Not DBNull.Value.Equals(dr70.Item("CrotchCut")) Then _
                        udtStyleText.CrotchCut = dr70.Item("CrotchCut")

                    If Not DBNull.Value.Equals(dr70.Item("PantsHemline")) Then _
                        udtStyleText.PantsHemline = dr70.Item("PantsHemline")

                    If Not DBNull.Value.Equals(dr70.Item("CbBackStyle")) Then _
                        udtStyleText.CbBackStyle = dr70.Item("CbBackStyle")

                    If Not DBNull.Value.Equals(dr70.Item("PeplumStyle")) Then _
                        udtStyleText.PeplumStyle = dr70.Item("PeplumStyle")

                    If Not DBNull.Value.Equals(dr70.Item("Lining")) Then _
                        udtStyleText.Lining = dr70.Item("Lining")

                    If Not DBNull.Value.Equals(dr70.Item("MidriffStyle")) Then _
                        udtStyleText.MidriffStyle = dr70.Item("MidriffStyle")

                    If Not DBNull.Value.Equals(dr70.Item("KimonoStyle")) Then _
                        udtStyleText.KimonoStyle = dr70.Item("KimonoStyle")

                    If Not DBNull.Value.Equals(dr70.Item("LeotardLegStyle")) Then _
                        udtStyleText.LeotardLegStyle = dr70.Item("LeotardLegStyle")

                    ' The Silhouette column fills LeotardStyle. It has no field of the same name.
                    If Not DBNull.Value.Equals(dr70.Item("Silhouette")) Then _
                        udtStyleText.LeotardStyle = dr70.Item("Silhouette")

                    ' WaistFit is read once here, with no SideseamShape fallback like the one in
                    ' the style import. A null column leaves the field at NewStyleText's default.
                    If Not DBNull.Value.Equals(dr70.Item("WaistFit")) Then _
                        udtStyleText.WaistFit = dr70.Item("WaistFit")

                    ' Same rule as for settings: text is saved only for a style already present in
                    ' the new store, and only when it has no text yet, so styles must be imported
                    ' first. Both checks run on every pass because And does not short-circuit.
                    If CheckForStyleRecord() = True And CheckForStyleTextRecord() = False Then

                        ' udtStyle supplies the identity and udtStyleText the text at this point,
                        ' both fresh for this row. Existing text is never overwritten, so a rerun
                        ' fills only styles still without text.
                        SaveStyleText()

                    End If

                    ' idx moves last, keeping Rows(idx) aligned with the For Each row on the next
                    ' pass.
                    idx += 1

                Next

            End If

        Catch ex As Exception

            ' The name passed to GeneralError here is "LoadPMB5StyleText".
            Dim sMsg As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            GeneralError(sMsg, ex)

        Finally

            dt70.Dispose()
            ' As in the other two routines, the connection is disposed whether the text import
            ' finished or stopped at a failing row.
            cnt70.Dispose()

        End Try

    End Sub

End Module
