Imports System.Data.SqlServerCe
Imports System.Reflection

Module modPM6StylesDBRecords

    ''' <summary>
    ''' Copies each StyleOptions row from the older charts database into the shared udtStyle, saves
    ''' the style if it is not yet stored, then adds or updates its front, back and side photos.
    ''' </summary>
    Friend Sub LoadStyleRecord()
        ' The connection is built from the shared gsChartsFrom and is used only by the adapter
        ' below. This method never opens it itself, and it is disposed in the Finally block
        ' whether the import finishes or fails.
        Dim SQLConnect As New SqlCeConnection(gsChartsFrom)
        ' SQL starts empty and is only set inside the Try. Any failure from building the query
        ' onward therefore takes the same error route through the Catch.
        Dim SQL As String = ""
        ' Ds holds every StyleOptions row in memory at once. The whole table is read before any
        ' row is saved, so saves made inside the loop cannot change which rows the loop sees.
        Dim Ds As New DataTable
        ' Rs is the For Each control variable. It is declared outside the loop, which is what lets
        ' the first line of the loop body assign to it again.
        Dim Rs As DataRow
        Dim I As Integer = 0

        Try
            ' SELECT * returns every column, and each one is then looked up by name. Column order
            ' in the older table does not matter, and extra columns are ignored; only a missing
            ' column stops the import.
            SQL = "SELECT * FROM StyleOptions"
            ' Fill opens the connection for the read and closes it again, so it is not held open
            ' during the saves in the loop.
            Dim Da As New SqlCeDataAdapter(SQL, SQLConnect)
            ' Fill adds the query's rows to the newly created Ds, so it holds exactly this table's
            ' rows. A missing StyleOptions table or an unreadable database throws here and goes
            ' straight to the Catch without saving anything.
            Da.Fill(Ds)
            ' An empty StyleOptions table saves nothing.
            If Ds.Rows.Count <> 0 Then
                ' Ds.Rows is never added to or removed from inside the loop, and that keeps the
                ' enumeration valid. Changing the row collection here would make the next pass of
                ' the For Each throw.
                For Each Rs In Ds.Rows
                    Rs = Ds.Rows(I) 'This Rs line is extraneous since it's defined above in the For EAch Rs...
                    ' udtStyle is shared state outside this method. CheckForStyleRecord,
                    ' SaveStyleRecord and the photo calls below take no arguments, so nothing from
                    ' the row is passed to them directly. udtStyle has to be completely filled for
                    ' this row before those calls run.
                    udtStyle = New NewStyle

                    ' A field is copied only when its column is not DBNull; on a null it stays
                    ' empty, as udtStyle starts afresh for each row. Rs.Item throws if the
                    ' column is missing from the older table, and so does a value that cannot
                    ' convert to the field's type. Either failure ends the import of all remaining
                    ' rows.
                    If Not Rs.Item("StyleName") Is DBNull.Value Then udtStyle.StyleName = Rs.Item("StyleName")
                    ' GarmentType is read early because the UStyle mapping further down and the
                    ' GarmentType correction after the field copies both branch on it.
                    If Not Rs.Item("GarmentType") Is DBNull.Value Then udtStyle.GarmentType = Rs.Item("GarmentType")
                    ' DateEntered is copied as stored, with no default or adjustment. A null
                    ' leaves whatever a new NewStyle holds for that field.
                    If Not Rs.Item("DateEntered") Is DBNull.Value Then udtStyle.DateEntered = Rs.Item("DateEntered")
                    If Not Rs.Item("WildStyle") Is DBNull.Value Then udtStyle.WildStyle = Rs.Item("WildStyle")
                    ' The column Active lands in StyleActive. Column and field names do not always
                    ' match in these loaders, so a change to either side must check the pairing on
                    ' each line rather than assume the names are equal.
                    If Not Rs.Item("Active") Is DBNull.Value Then udtStyle.StyleActive = Rs.Item("Active")
                    ' FrontView, BackView and SideView hold file names. They are only copied here;
                    ' after the save they are joined to the photo folder to decide which photo
                    ' views are stored.
                    If Not Rs.Item("FrontView") Is DBNull.Value Then udtStyle.FrontView = Rs.Item("FrontView")
                    If Not Rs.Item("BackView") Is DBNull.Value Then udtStyle.BackView = Rs.Item("BackView")
                    If Not Rs.Item("SideView") Is DBNull.Value Then udtStyle.SideView = Rs.Item("SideView")
                    If Not Rs.Item("Notes") Is DBNull.Value Then udtStyle.Notes = Rs.Item("Notes")
                    If Not Rs.Item("Description") Is DBNull.Value Then udtStyle.Description = Rs.Item("Description")

                    'Pre-PatternMaster, the old Leotard LStyles had 14 LStyle values that matched the LEG-NECK-SLEEVE stylelines
                    'Really much easier just to do it this way and not worry about matching the new LStyles.
                    Select Case udtGlobal.ProgramFlag
                        ' ProgramFlag is read from the shared udtGlobal on every row, but nothing
                        ' in this method changes it. Every row of one run therefore takes the same
                        ' branch.
                        Case 2, 4
                            ' This depends on GarmentType read a few lines above, so it must stay
                            ' after that line. Under ProgramFlag 2 or 4, GarmentType 12 takes
                            ' Silhouette as UStyle and the old UStyle as BodiceStyle, and other
                            ' types take BodiceStyle from LeotardStyle. Any other program flag
                            ' fills UStyle only and leaves BodiceStyle as it was.
                            Select Case udtStyle.GarmentType
                                ' For a GarmentType 12 row with Silhouette 3 and UStyle 5,
                                ' udtStyle.UStyle becomes 3 and BodiceStyle becomes 5. The
                                ' LeotardStyle column is not read in this case.
                                Case 12
                                    If Not Rs.Item("Silhouette") Is DBNull.Value Then udtStyle.UStyle = Rs.Item("Silhouette")
                                    If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyle.BodiceStyle = Rs.Item("UStyle")

                                ' For any other GarmentType, for example 6 with UStyle 2 and
                                ' LeotardStyle 4, UStyle becomes 2 and BodiceStyle becomes 4. The
                                ' Silhouette column is not read.
                                Case Else
                                    If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyle.UStyle = Rs.Item("UStyle")
                                    If Not Rs.Item("LeotardStyle") Is DBNull.Value Then udtStyle.BodiceStyle = Rs.Item("LeotardStyle")
                            End Select
                        ' Outside flags 2 and 4, the Silhouette and LeotardStyle columns are never
                        ' read by this method. An older table that lacks them can therefore import
                        ' under these flags without a missing-column error.
                        Case Else
                            If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyle.UStyle = Rs.Item("UStyle")
                    End Select


                    ' LStyle must be read before the GarmentType correction further down, which
                    ' compares it with 13.
                    If Not Rs.Item("LStyle") Is DBNull.Value Then udtStyle.LStyle = Rs.Item("LStyle")
                    If Not Rs.Item("ULength") Is DBNull.Value Then udtStyle.ULength = Rs.Item("ULength")
                    If Not Rs.Item("LWaist") Is DBNull.Value Then udtStyle.LWaist = Rs.Item("LWaist")
                    If Not Rs.Item("FNeckline") Is DBNull.Value Then udtStyle.FNeckline = Rs.Item("FNeckline")
                    If Not Rs.Item("BNeckline") Is DBNull.Value Then udtStyle.BNeckline = Rs.Item("BNeckline")
                    If Not Rs.Item("UClosure") Is DBNull.Value Then udtStyle.UClosure = Rs.Item("UClosure")
                    If Not Rs.Item("BClosure") Is DBNull.Value Then udtStyle.BClosure = Rs.Item("BClosure")
                    If Not Rs.Item("LClosure") Is DBNull.Value Then udtStyle.LClosure = Rs.Item("LClosure")
                    If Not Rs.Item("UYoke") Is DBNull.Value Then udtStyle.UYoke = Rs.Item("UYoke")
                    If Not Rs.Item("LYoke") Is DBNull.Value Then udtStyle.LYoke = Rs.Item("LYoke")
                    If Not Rs.Item("FYoke") Is DBNull.Value Then udtStyle.FYoke = Rs.Item("FYoke")
                    If Not Rs.Item("BYoke") Is DBNull.Value Then udtStyle.BYoke = Rs.Item("BYoke")
                    If Not Rs.Item("YokeStyle") Is DBNull.Value Then udtStyle.YokeStyle = Rs.Item("YokeStyle")
                    If Not Rs.Item("YokeSeam") Is DBNull.Value Then udtStyle.YokeSeam = Rs.Item("YokeSeam")
                    If Not Rs.Item("WaistFit") Is DBNull.Value Then udtStyle.WaistFit = Rs.Item("WaistFit")
                    ' The four dart counts are split by front, back, waist and torso, and each is
                    ' copied on its own. No check here makes them agree with FDarts or BDarts.
                    If Not Rs.Item("NumFWaistDarts") Is DBNull.Value Then udtStyle.NumFWaistDarts = Rs.Item("NumFWaistDarts")
                    If Not Rs.Item("NumBWaistDarts") Is DBNull.Value Then udtStyle.NumBWaistDarts = Rs.Item("NumBWaistDarts")
                    If Not Rs.Item("NumFTorsoDarts") Is DBNull.Value Then udtStyle.NumFTorsoDarts = Rs.Item("NumFTorsoDarts")
                    If Not Rs.Item("NumBTorsoDarts") Is DBNull.Value Then udtStyle.NumBTorsoDarts = Rs.Item("NumBTorsoDarts")
                    If Not Rs.Item("FWaistPleats") Is DBNull.Value Then udtStyle.FWaistPleats = Rs.Item("FWaistPleats")
                    If Not Rs.Item("BWaistPleats") Is DBNull.Value Then udtStyle.BWaistPleats = Rs.Item("BWaistPleats")
                    ' The FrontDarts and BackDarts columns fill FDarts and BDarts. LoadStyleText
                    ' maps the same two columns to the same field names in udtStyleText.
                    If Not Rs.Item("FrontDarts") Is DBNull.Value Then udtStyle.FDarts = Rs.Item("FrontDarts")
                    If Not Rs.Item("BackDarts") Is DBNull.Value Then udtStyle.BDarts = Rs.Item("BackDarts")
                    If Not Rs.Item("LDarts") Is DBNull.Value Then udtStyle.LDarts = Rs.Item("LDarts")
                    ' The SFBoxPleat column is stored in SsBoxPleat; here the field name does not
                    ' follow the column name.
                    If Not Rs.Item("SFBoxPleat") Is DBNull.Value Then udtStyle.SsBoxPleat = Rs.Item("SFBoxPleat")
                    ' The test names CfBoxPleat and the read names CFBoxPleat. DataTable column
                    ' lookup falls back to a case-insensitive match when the exact case is not
                    ' found, so both name the same column, provided no two columns differ only by
                    ' case.
                    If Not Rs.Item("CfBoxPleat") Is DBNull.Value Then udtStyle.CFBoxPleat = Rs.Item("CFBoxPleat")
                    If Not Rs.Item("CbBoxPleat") Is DBNull.Value Then udtStyle.CbBoxPleat = Rs.Item("CbBoxPleat")
                    ' FWaistShape and BWaistShape fill fields whose names end in Style rather than
                    ' Shape.
                    If Not Rs.Item("FWaistShape") Is DBNull.Value Then udtStyle.FWaistStyle = Rs.Item("FWaistShape")
                    If Not Rs.Item("BWaistShape") Is DBNull.Value Then udtStyle.BWaistStyle = Rs.Item("BWaistShape")
                    If Not Rs.Item("CrotchCut") Is DBNull.Value Then udtStyle.CrotchCut = Rs.Item("CrotchCut")
                    If Not Rs.Item("SkortPanel") Is DBNull.Value Then udtStyle.SkortPanel = Rs.Item("SkortPanel")
                    If Not Rs.Item("LapelStyle") Is DBNull.Value Then udtStyle.LapelStyle = Rs.Item("LapelStyle")
                    If Not Rs.Item("LapelShape") Is DBNull.Value Then udtStyle.LapelShape = Rs.Item("LapelShape")
                    If Not Rs.Item("CollarStyle") Is DBNull.Value Then udtStyle.CollarStyle = Rs.Item("CollarStyle")
                    ' CollarStyleline and CollarStyleLine resolve to one column through the same
                    ' case-insensitive lookup as the box pleat line above.
                    If Not Rs.Item("CollarStyleline") Is DBNull.Value Then udtStyle.CollarStyleLine = Rs.Item("CollarStyleLine")
                    ' CollarShawlType is stored as ShawlType, and on the next line CollarNotchType
                    ' is stored as NotchShape. LoadStyleText reads the differently named
                    ' CollarShawl column into ShawlType.
                    If Not Rs.Item("CollarShawlType") Is DBNull.Value Then udtStyle.ShawlType = Rs.Item("CollarShawlType")
                    If Not Rs.Item("CollarNotchType") Is DBNull.Value Then udtStyle.NotchShape = Rs.Item("CollarNotchType")
                    If Not Rs.Item("CollarRollType") Is DBNull.Value Then udtStyle.CollarRollType = Rs.Item("CollarRollType")
                    If Not Rs.Item("CollarBand") Is DBNull.Value Then udtStyle.CollarBand = Rs.Item("CollarBand")
                    ' SleeveStyle is copied here and then raised to 0 if negative, before the
                    ' save.
                    If Not Rs.Item("SleeveStyle") Is DBNull.Value Then udtStyle.SleeveStyle = Rs.Item("SleeveStyle")
                    If Not Rs.Item("SleeveCuff") Is DBNull.Value Then udtStyle.SleeveCuff = Rs.Item("SleeveCuff")
                    If Not Rs.Item("SleevePlacket") Is DBNull.Value Then udtStyle.SleevePlacket = Rs.Item("SleevePlacket")
                    If Not Rs.Item("SleeveHemShape") Is DBNull.Value Then udtStyle.SleeveHemShape = Rs.Item("SleeveHemShape")
                    If Not Rs.Item("SleeveGodetStyle") Is DBNull.Value Then udtStyle.SleeveGodetStyle = Rs.Item("SleeveGodetStyle")
                    If Not Rs.Item("SleevePleat") Is DBNull.Value Then udtStyle.SleevePleat = Rs.Item("SleevePleat")
                    If Not Rs.Item("SleeveSeam") Is DBNull.Value Then udtStyle.SleeveSeam = Rs.Item("SleeveSeam")
                    ' SleeveRaglanStyle is stored without its Sleeve prefix, as RaglanStyle.
                    If Not Rs.Item("SleeveRaglanStyle") Is DBNull.Value Then udtStyle.RaglanStyle = Rs.Item("SleeveRaglanStyle")
                    If Not Rs.Item("SleeveDetachable") Is DBNull.Value Then udtStyle.SleeveDetachable = Rs.Item("SleeveDetachable")
                    ' Counts such as NumTiers and NumGores are copied without any range check.
                    ' Only YokeStyle, YokeSeam and SleeveStyle get a floor further down, and only
                    ' GarmentType is otherwise adjusted.
                    If Not Rs.Item("NumTiers") Is DBNull.Value Then udtStyle.NumTiers = Rs.Item("NumTiers")
                    If Not Rs.Item("NumGores") Is DBNull.Value Then udtStyle.NumGores = Rs.Item("NumGores")
                    If Not Rs.Item("SkirtWrapShape") Is DBNull.Value Then udtStyle.SkirtWrapShape = Rs.Item("SkirtWrapShape")
                    If Not Rs.Item("SkirtFlounce") Is DBNull.Value Then udtStyle.SkirtFlounce = Rs.Item("SkirtFlounce")
                    ' The four LengthOption columns, for sleeve, skirt, sheath and pant, fill
                    ' fields with the shorter LenOption names.
                    If Not Rs.Item("SleeveLengthOption") Is DBNull.Value Then udtStyle.SleeveLenOption = Rs.Item("SleeveLengthOption")
                    If Not Rs.Item("SkirtLengthOption") Is DBNull.Value Then udtStyle.SkirtLenOption = Rs.Item("SkirtLengthOption")
                    If Not Rs.Item("SheathLengthOption") Is DBNull.Value Then udtStyle.SheathLenOption = Rs.Item("SheathLengthOption")
                    If Not Rs.Item("PantLengthOption") Is DBNull.Value Then udtStyle.PantLenOption = Rs.Item("PantLengthOption")
                    If Not Rs.Item("PeplumStyle") Is DBNull.Value Then udtStyle.PeplumStyle = Rs.Item("PeplumStyle")
                    ' BeltFront and BeltBack are stored as BeltedFront and BeltedBack.
                    If Not Rs.Item("BeltFront") Is DBNull.Value Then udtStyle.BeltedFront = Rs.Item("BeltFront")
                    If Not Rs.Item("BeltBack") Is DBNull.Value Then udtStyle.BeltedBack = Rs.Item("BeltBack")
                    If Not Rs.Item("DartStyle") Is DBNull.Value Then udtStyle.DartStyle = Rs.Item("DartStyle")
                    If Not Rs.Item("ArmholeType") Is DBNull.Value Then udtStyle.ArmholeType = Rs.Item("ArmholeType")
                    ' Styleline is copied as a single value, separate from the yoke and collar
                    ' style line fields above.
                    If Not Rs.Item("Styleline") Is DBNull.Value Then udtStyle.Styleline = Rs.Item("Styleline")
                    If Not Rs.Item("CbBackStyle") Is DBNull.Value Then udtStyle.CbBackStyle = Rs.Item("CbBackStyle")
                    If Not Rs.Item("InsetPleats") Is DBNull.Value Then udtStyle.InsetPleats = Rs.Item("InsetPleats")
                    If Not Rs.Item("NumPleats") Is DBNull.Value Then udtStyle.NumPleats = Rs.Item("NumPleats")
                    If Not Rs.Item("Lining") Is DBNull.Value Then udtStyle.Lining = Rs.Item("Lining")
                    If Not Rs.Item("MidriffStyle") Is DBNull.Value Then udtStyle.MidriffStyle = Rs.Item("MidriffStyle")
                    If Not Rs.Item("BeltLoops") Is DBNull.Value Then udtStyle.BeltLoops = Rs.Item("BeltLoops")
                    If Not Rs.Item("KimonoStyle") Is DBNull.Value Then udtStyle.KimonoStyle = Rs.Item("KimonoStyle")
                    ' LPocket and then Pocket1 through Pocket8 are copied one to one, so pocket
                    ' slot numbers carry over unchanged.
                    If Not Rs.Item("LPocket") Is DBNull.Value Then udtStyle.LPocket = Rs.Item("LPocket")
                    If Not Rs.Item("Pocket1") Is DBNull.Value Then udtStyle.Pocket1 = Rs.Item("Pocket1")
                    If Not Rs.Item("Pocket2") Is DBNull.Value Then udtStyle.Pocket2 = Rs.Item("Pocket2")
                    If Not Rs.Item("Pocket3") Is DBNull.Value Then udtStyle.Pocket3 = Rs.Item("Pocket3")
                    If Not Rs.Item("Pocket4") Is DBNull.Value Then udtStyle.Pocket4 = Rs.Item("Pocket4")
                    If Not Rs.Item("Pocket5") Is DBNull.Value Then udtStyle.Pocket5 = Rs.Item("Pocket5")
                    If Not Rs.Item("Pocket6") Is DBNull.Value Then udtStyle.Pocket6 = Rs.Item("Pocket6")
                    If Not Rs.Item("Pocket7") Is DBNull.Value Then udtStyle.Pocket7 = Rs.Item("Pocket7")
                    If Not Rs.Item("Pocket8") Is DBNull.Value Then udtStyle.Pocket8 = Rs.Item("Pocket8")
                    If Not Rs.Item("HemlineSweep") Is DBNull.Value Then udtStyle.HemlineSweep = Rs.Item("HemlineSweep")
                    If Not Rs.Item("HemlineTreatment") Is DBNull.Value Then udtStyle.HemlineTreatment = Rs.Item("HemlineTreatment")
                    If Not Rs.Item("LeotardLegStyle") Is DBNull.Value Then udtStyle.LeotardLegStyle = Rs.Item("LeotardLegStyle")
                    If Not Rs.Item("FKickPleat") Is DBNull.Value Then udtStyle.FKickPleat = Rs.Item("FKickPleat")
                    If Not Rs.Item("BKickPleat") Is DBNull.Value Then udtStyle.BKickPleat = Rs.Item("BKickPleat")
                    ' Only the front hem shape column is read, and it is stored under the general
                    ' name HemShape.
                    If Not Rs.Item("FrontHemShape") Is DBNull.Value Then udtStyle.HemShape = Rs.Item("FrontHemShape")
                    If Not Rs.Item("GodetStyle") Is DBNull.Value Then udtStyle.GodetStyle = Rs.Item("GodetStyle")
                    ' LegCut is stored as PantLegStyle. The text loader fills the same field from
                    ' a column named PantLegCut.
                    If Not Rs.Item("LegCut") Is DBNull.Value Then udtStyle.PantLegStyle = Rs.Item("LegCut")
                    If Not Rs.Item("WildCut") Is DBNull.Value Then udtStyle.WildCut = Rs.Item("WildCut")
                    If Not Rs.Item("PantsHemline") Is DBNull.Value Then udtStyle.PantsHemline = Rs.Item("PantsHemline")
                    If Not Rs.Item("TrainStyle") Is DBNull.Value Then udtStyle.TrainStyle = Rs.Item("TrainStyle")
                    If Not Rs.Item("TrainWaist") Is DBNull.Value Then udtStyle.TrainWaist = Rs.Item("TrainWaist")
                    If Not Rs.Item("TrainHemline") Is DBNull.Value Then udtStyle.TrainHemline = Rs.Item("TrainHemline")
                    If Not Rs.Item("LacingAdj") Is DBNull.Value Then udtStyle.LacingAdj = Rs.Item("LacingAdj")
                    If Not Rs.Item("DolmanSleeveStyle") Is DBNull.Value Then udtStyle.DolmanSleeveStyle = Rs.Item("DolmanSleeveStyle")
                    If Not Rs.Item("GloveStyle") Is DBNull.Value Then udtStyle.GloveStyle = Rs.Item("GloveStyle")
                    If Not Rs.Item("CorsetTabs") Is DBNull.Value Then udtStyle.CorsetTabs = Rs.Item("CorsetTabs")
                    If Not Rs.Item("NursingStyle") Is DBNull.Value Then udtStyle.NursingStyle = Rs.Item("NursingStyle")
                    If Not Rs.Item("BraCupCut") Is DBNull.Value Then udtStyle.BraCupCut = Rs.Item("BraCupCut")
                    If Not Rs.Item("NumCupSeams") Is DBNull.Value Then udtStyle.NumCupSeams = Rs.Item("NumCupSeams")
                    If Not Rs.Item("LowerBraBand") Is DBNull.Value Then udtStyle.LowerBraBand = Rs.Item("LowerBraBand")
                    If Not Rs.Item("Mastectomy") Is DBNull.Value Then udtStyle.Mastectomy = Rs.Item("Mastectomy")
                    If Not Rs.Item("BraClosure") Is DBNull.Value Then udtStyle.BraClosure = Rs.Item("BraClosure")
                    If Not Rs.Item("BraCupShape") Is DBNull.Value Then udtStyle.BraCupShape = Rs.Item("BraCupShape")
                    If Not Rs.Item("UCupStyle") Is DBNull.Value Then udtStyle.UCupStyle = Rs.Item("UCupStyle")
                    If Not Rs.Item("BraBackStyle") Is DBNull.Value Then udtStyle.BraBackStyle = Rs.Item("BraBackStyle")
                    If Not Rs.Item("StrapStyle") Is DBNull.Value Then udtStyle.StrapStyle = Rs.Item("StrapStyle")
                    If Not Rs.Item("PantyStyle") Is DBNull.Value Then udtStyle.PantyStyle = Rs.Item("PantyStyle")
                    If Not Rs.Item("CrotchPanel") Is DBNull.Value Then udtStyle.CrotchPanel = Rs.Item("CrotchPanel")
                    If Not Rs.Item("Casing") Is DBNull.Value Then udtStyle.Casing = Rs.Item("Casing")
                    If Not Rs.Item("InsetPanel") Is DBNull.Value Then udtStyle.InsetPanel = Rs.Item("InsetPanel")
                    If Not Rs.Item("PanelStyle") Is DBNull.Value Then udtStyle.PanelStyle = Rs.Item("PanelStyle")
                    If Not Rs.Item("Ruching") Is DBNull.Value Then udtStyle.Ruching = Rs.Item("Ruching")
                    If Not Rs.Item("KneePleat") Is DBNull.Value Then udtStyle.KneePleat = Rs.Item("KneePleat")
                    If Not Rs.Item("PantGusset") Is DBNull.Value Then udtStyle.PantGusset = Rs.Item("PantGusset")
                    If Not Rs.Item("SleeveGusset") Is DBNull.Value Then udtStyle.SleeveGusset = Rs.Item("SleeveGusset")
                    If Not Rs.Item("ShoulderPlacket") Is DBNull.Value Then udtStyle.ShoulderPlacket = Rs.Item("ShoulderPlacket")
                    If Not Rs.Item("LappedShoulder") Is DBNull.Value Then udtStyle.LappedShoulder = Rs.Item("LappedShoulder")
                    If Not Rs.Item("Footies") Is DBNull.Value Then udtStyle.Footies = Rs.Item("Footies")
                    If Not Rs.Item("SnapCrotch") Is DBNull.Value Then udtStyle.SnapCrotch = Rs.Item("SnapCrotch")
                    If Not Rs.Item("CasingStyle") Is DBNull.Value Then udtStyle.CasingStyle = Rs.Item("CasingStyle")
                    If Not Rs.Item("FDartShape") Is DBNull.Value Then udtStyle.FDartShape = Rs.Item("FDartShape")
                    If Not Rs.Item("BDartShape") Is DBNull.Value Then udtStyle.BDartShape = Rs.Item("BDartShape")
                    ' ShortDesc is copied separately from Description and Notes read near the top,
                    ' and all three keep their stored text.
                    If Not Rs.Item("ShortDesc") Is DBNull.Value Then udtStyle.ShortDesc = Rs.Item("ShortDesc")
                    ' LayoutSaved is the last column copied. After it, every field this loader
                    ' sets on udtStyle is in place for the corrections and the save.
                    If Not Rs.Item("LayoutSaved") Is DBNull.Value Then udtStyle.LayoutSaved = Rs.Item("LayoutSaved")


                    ' This runs after LStyle is read and before the existence check and save, so
                    ' the stored style carries the corrected type. For example, under ProgramFlag
                    ' 4 a row with GarmentType 6 and LStyle 14 is saved as GarmentType 8, while
                    ' LStyle 13 keeps type 6. The other loaders in this module use GarmentType as
                    ' read and do not repeat this change.
                    If udtGlobal.ProgramFlag = 4 And udtStyle.GarmentType = 6 And udtStyle.LStyle > 13 Then udtStyle.GarmentType = 8 '--Correct the GarmentType for some old PM F2 Charts.
                    ' A negative YokeStyle or YokeSeam becomes 1, and a negative SleeveStyle
                    ' becomes 0; zero and positive values pass unchanged. For example, YokeStyle
                    ' -1, YokeSeam 0 and SleeveStyle -2 are saved as 1, 0 and 0. These run before
                    ' the save, so a newly saved style never carries a negative value in these
                    ' three fields.
                    If udtStyle.YokeStyle < 0 Then udtStyle.YokeStyle = 1
                    If udtStyle.YokeSeam < 0 Then udtStyle.YokeSeam = 1
                    If udtStyle.SleeveStyle < 0 Then udtStyle.SleeveStyle = 0

                    'Already tested the record for the StyleName, so just check here to see if the Styles table was saved or not.
                    If CheckForStyleRecord() = False Then
                        ' The style is inserted only when CheckForStyleRecord returns False. An
                        ' existing style record is not updated from this row, but the photo steps
                        ' below still run for it.
                        SaveStyleRecord()
                    End If


                    ' Photo files are found by the bare names stored in FrontView, BackView and
                    ' SideView, under gsPMPath\Summaries\Photos\. Each view is handled on its own,
                    ' so a style can end up with some views stored and others not. The number
                    ' passed matches the field tested: 1 for FrontView, 2 for BackView, 3 for
                    ' SideView.
                    Dim PhotoPath As String = gsPMPath & "\Summaries\Photos\"
                    ' In Visual Basic a Nothing string compares equal to "", so an unset view name
                    ' is skipped the same way as an empty one.
                    If udtStyle.FrontView <> "" Then
                        ' File.Exists returns False rather than throwing for a missing file, a bad
                        ' path or a path it cannot access, so any of these only skips that view.
                        If IO.File.Exists(PhotoPath & udtStyle.FrontView) Then
                            ' CheckForStylePhotos is called again for each view rather than once
                            ' per style. Its answer for the back or side view can therefore
                            ' reflect a photo record saved moments earlier for the front view,
                            ' which would send that view to the update branch.
                            If CheckForStylePhotos() = False Then
                                ' Save and update receive only the view number. Anything else they
                                ' need from this row is not passed here, and udtStyle still holds
                                ' this row's values while they run.
                                SaveStylePhotos(1)
                            Else
                                UpdateStylePhotos(1)
                            End If
                        End If
                    End If

                    ' The back view goes through the same checks with view number 2. Whether the
                    ' front file existed does not stop these checks from running.
                    If udtStyle.BackView <> "" Then
                        If IO.File.Exists(PhotoPath & udtStyle.BackView) Then
                            If CheckForStylePhotos() = False Then
                                SaveStylePhotos(2)
                            Else
                                UpdateStylePhotos(2)
                            End If
                        End If
                    End If

                    ' The side view uses view number 3. It is handled last, so any photo record
                    ' created for the front or back view already exists when CheckForStylePhotos
                    ' is called here.
                    If udtStyle.SideView <> "" Then
                        If IO.File.Exists(PhotoPath & udtStyle.SideView) Then
                            If CheckForStylePhotos() = False Then
                                SaveStylePhotos(3)
                            Else
                                UpdateStylePhotos(3)
                            End If
                        End If
                    End If

                    ' This advances the index read at the top of the loop. It is the final step so
                    ' that Ds.Rows(I) on the next pass is the next enumerated row.
                    I += 1
                Next
            End If

        Catch ex As Exception
            ' Any failure ends the whole loop here, so rows after the failing one are not
            ' imported. The error is reported under this method's name.
            Dim ErrorString = MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the method name and the exception. After it returns, control
            ' passes to Finally and the method ends; later rows are not retried.
            GeneralError(ErrorString, ex)
        Finally
            ' The table and connection are released whether the import finished or stopped on an
            ' error.
            Ds.Dispose()
            ' Fill has already closed the connection it opened, so disposing it here after Ds
            ' releases nothing still in use. The order of the two disposals does not matter.
            SQLConnect.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies each StyleSettings row from the older charts database into udtSetting and saves it
    ''' only for a style that already has a style record and no settings record yet. Only StyleName
    ''' and GarmentType are taken into udtStyle. The save condition uses And, which does not
    ''' short-circuit, so both checks run on every row.
    ''' </summary>
    Friend Sub LoadStyleSettings()
        ' This uses the same connection pattern as LoadStyleRecord. The connection is created from
        ' gsChartsFrom, used only by Fill, and disposed in Finally.
        Dim SQLConnect As New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim Ds As New DataTable
        Dim Rs As DataRow
        Dim I As Integer = 0

        Try
            ' Every StyleSettings column below is read by name. The older table must carry each
            ' one, or the import of settings stops at the first row that reaches the missing
            ' column.
            SQL = "SELECT * FROM StyleSettings"
            Dim Da As New SqlCeDataAdapter(SQL, SQLConnect)
            ' As in LoadStyleRecord, Fill opens and closes the connection itself. The loop then
            ' works only on the rows held in Ds.
            Da.Fill(Ds)

            ' An empty StyleSettings table skips the loop, and LoadStyleSettings2 is still called
            ' after the Try block.
            If Ds.Rows.Count <> 0 Then
                For Each Rs In Ds.Rows
                    Rs = Ds.Rows(I) 'This Rs line is extraneous since it's defined above in the For EAch Rs...
                    ' udtStyle, udtSetting, udtMeas and gdCapDiff are all reset at the top of each
                    ' pass. A null column in this row therefore cannot carry over a value from the
                    ' previous row.
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' udtMeas is reset here because the two bust point columns further down write
                    ' into it rather than into udtSetting.
                    udtMeas = New Measures
                    ' For example, if the first row has CapDiff 0.5 and the second row has a null
                    ' CapDiff, gdCapDiff is 0 for the second row because of this reset.
                    gdCapDiff = 0

                    ' Only StyleName and GarmentType are filled on udtStyle in this loop. Every
                    ' other style field stays as a new NewStyle leaves it, so nothing here should
                    ' rely on the style options read by LoadStyleRecord.
                    If Not Rs.Item("StyleName") Is DBNull.Value Then udtStyle.StyleName = Rs.Item("StyleName")
                    If Not Rs.Item("GarmentType") Is DBNull.Value Then udtStyle.GarmentType = Rs.Item("GarmentType")
                    ' The same null rule applies as in LoadStyleRecord: a null column leaves the
                    ' setting empty.
                    If Not Rs.Item("FNeckDepth") Is DBNull.Value Then udtSetting.FNeckDepth = Rs.Item("FNeckDepth")
                    If Not Rs.Item("BNeckDepth") Is DBNull.Value Then udtSetting.BNeckDepth = Rs.Item("BNeckDepth")
                    If Not Rs.Item("NeckWidth") Is DBNull.Value Then udtSetting.NeckWidth = Rs.Item("NeckWidth")
                    If Not Rs.Item("NeckSplit") Is DBNull.Value Then udtSetting.NeckSplit = Rs.Item("NeckSplit")
                    If Not Rs.Item("NeckPoint") Is DBNull.Value Then udtSetting.NeckPoint = Rs.Item("NeckPoint")
                    If Not Rs.Item("FinLength") Is DBNull.Value Then udtSetting.FinLength = Rs.Item("FinLength")
                    If Not Rs.Item("SktFinLength") Is DBNull.Value Then udtSetting.SktFinLength = Rs.Item("SktFinLength")
                    If Not Rs.Item("PantsFinLength") Is DBNull.Value Then udtSetting.PantsFinLength = Rs.Item("PantsFinLength")
                    If Not Rs.Item("SheathFinLength") Is DBNull.Value Then udtSetting.SheathFinLength = Rs.Item("SheathFinLength")
                    If Not Rs.Item("ShirtFinLength") Is DBNull.Value Then udtSetting.ShirtFinLength = Rs.Item("ShirtFinLength")
                    If Not Rs.Item("ShoulderHeight") Is DBNull.Value Then udtSetting.ShoulderHeight = Rs.Item("ShoulderHeight")
                    If Not Rs.Item("ShoulderLength") Is DBNull.Value Then udtSetting.ShoulderLength = Rs.Item("ShoulderLength")
                    If Not Rs.Item("ShoulderPoint") Is DBNull.Value Then udtSetting.ShoulderPoint = Rs.Item("ShoulderPoint")
                    If Not Rs.Item("FYokeDepth") Is DBNull.Value Then udtSetting.FYokeDepth = Rs.Item("FYokeDepth")
                    If Not Rs.Item("BYokeDepth") Is DBNull.Value Then udtSetting.BYokeDepth = Rs.Item("BYokeDepth")
                    If Not Rs.Item("LYokeDepth") Is DBNull.Value Then udtSetting.LYokeDepth = Rs.Item("LYokeDepth")
                    If Not Rs.Item("ButtonWidth") Is DBNull.Value Then udtSetting.ButtonWidth = Rs.Item("ButtonWidth")
                    If Not Rs.Item("CollarBandWidth") Is DBNull.Value Then udtSetting.CollarBandWidth = Rs.Item("CollarBandWidth")
                    If Not Rs.Item("CollarBandHeight") Is DBNull.Value Then udtSetting.CollarBandHeight = Rs.Item("CollarBandHeight")
                    If Not Rs.Item("CollarSpread") Is DBNull.Value Then udtSetting.CollarSpread = Rs.Item("CollarSpread")
                    If Not Rs.Item("CollarPoint") Is DBNull.Value Then udtSetting.CollarPoint = Rs.Item("CollarPoint")
                    If Not Rs.Item("CollarWidth") Is DBNull.Value Then udtSetting.CollarWidth = Rs.Item("CollarWidth")
                    If Not Rs.Item("NotchDepth") Is DBNull.Value Then udtSetting.NotchDepth = Rs.Item("NotchDepth")
                    If Not Rs.Item("NotchAngle") Is DBNull.Value Then udtSetting.NotchAngle = Rs.Item("NotchAngle")
                    If Not Rs.Item("NotchWidth") Is DBNull.Value Then udtSetting.NotchWidth = Rs.Item("NotchWidth")
                    If Not Rs.Item("PeakDepth") Is DBNull.Value Then udtSetting.PeakDepth = Rs.Item("PeakDepth")
                    If Not Rs.Item("LapelWidth") Is DBNull.Value Then udtSetting.LapelWidth = Rs.Item("LapelWidth")
                    If Not Rs.Item("LapelAngle") Is DBNull.Value Then udtSetting.LapelAngle = Rs.Item("LapelAngle")
                    If Not Rs.Item("NotchPoint") Is DBNull.Value Then udtSetting.NotchPoint = Rs.Item("NotchPoint")
                    ' The ArmDepth column is stored as ArmDropSetting.
                    If Not Rs.Item("ArmDepth") Is DBNull.Value Then udtSetting.ArmDropSetting = Rs.Item("ArmDepth")
                    If Not Rs.Item("TummyAdj") Is DBNull.Value Then udtSetting.TummyAdj = Rs.Item("TummyAdj")
                    If Not Rs.Item("SleeveGathers") Is DBNull.Value Then udtSetting.SleeveGathers = Rs.Item("SleeveGathers")
                    If Not Rs.Item("SleeveHemCir") Is DBNull.Value Then udtSetting.SleeveHemCir = Rs.Item("SleeveHemCir")
                    If Not Rs.Item("SleeveLength") Is DBNull.Value Then udtSetting.SleeveLength = Rs.Item("SleeveLength")
                    If Not Rs.Item("SleeveCapHeight") Is DBNull.Value Then udtSetting.SleeveCapHeight = Rs.Item("SleeveCapHeight")
                    If Not Rs.Item("SleeveHemWidth") Is DBNull.Value Then udtSetting.SleeveHemWidth = Rs.Item("SleeveHemWidth")
                    If Not Rs.Item("SleeveElbowDepth") Is DBNull.Value Then udtSetting.SleeveElbowDepth = Rs.Item("SleeveElbowDepth")
                    If Not Rs.Item("SleeveElbowCir") Is DBNull.Value Then udtSetting.SleeveElbowCir = Rs.Item("SleeveElbowCir")
                    If Not Rs.Item("SleeveFlare") Is DBNull.Value Then udtSetting.SleeveFlare = Rs.Item("SleeveFlare")
                    If Not Rs.Item("SleeveCuffWidth") Is DBNull.Value Then udtSetting.SleeveCuffWidth = Rs.Item("SleeveCuffWidth")
                    If Not Rs.Item("SleeveCuffLength") Is DBNull.Value Then udtSetting.SleeveCuffLength = Rs.Item("SleeveCuffLength")
                    If Not Rs.Item("SleevePleatWidth") Is DBNull.Value Then udtSetting.SleevePleatWidth = Rs.Item("SleevePleatWidth")
                    If Not Rs.Item("SleeveCapEase") Is DBNull.Value Then udtSetting.SleeveCapEase = Rs.Item("SleeveCapEase")
                    ' CapDiff goes into the shared gdCapDiff rather than udtSetting.
                    If Not Rs.Item("CapDiff") Is DBNull.Value Then gdCapDiff = Rs.Item("CapDiff")
                    If Not Rs.Item("CfExtension") Is DBNull.Value Then udtSetting.CfExtension = Rs.Item("CfExtension")
                    If Not Rs.Item("CbExtension") Is DBNull.Value Then udtSetting.CbExtension = Rs.Item("CbExtension")
                    If Not Rs.Item("FDartPosition") Is DBNull.Value Then udtSetting.FDartPosition = Rs.Item("FDartPosition")
                    If Not Rs.Item("BDartPosition") Is DBNull.Value Then udtSetting.BDartPosition = Rs.Item("BDartPosition")
                    If Not Rs.Item("FTorsoDartPosition") Is DBNull.Value Then udtSetting.FTorsoDartPosition = Rs.Item("FTorsoDartPosition")
                    If Not Rs.Item("BTorsoDartPosition") Is DBNull.Value Then udtSetting.BTorsoDartPosition = Rs.Item("BTorsoDartPosition")
                    If Not Rs.Item("LFDartLength") Is DBNull.Value Then udtSetting.LFDartLength = Rs.Item("LFDartLength")
                    If Not Rs.Item("LBDartLength") Is DBNull.Value Then udtSetting.LBDartLength = Rs.Item("LBDartLength")
                    If Not Rs.Item("UFDartLength") Is DBNull.Value Then udtSetting.UFDartLength = Rs.Item("UFDartLength")
                    If Not Rs.Item("UBDartLength") Is DBNull.Value Then udtSetting.UBDartLength = Rs.Item("UBDartLength")
                    If Not Rs.Item("BShoulderDartLength") Is DBNull.Value Then udtSetting.BShoulderDartLength = Rs.Item("BShoulderDartLength")
                    If Not Rs.Item("ShoulderDartPos") Is DBNull.Value Then udtSetting.ShoulderDartPos = Rs.Item("ShoulderDartPos")
                    ' The bust point columns go into the measurement record udtMeas, not
                    ' udtSetting: BustPtVert as BustShld and BustPtHorz as BustApex.
                    If Not Rs.Item("BustPtVert") Is DBNull.Value Then udtMeas.BustShld = Rs.Item("BustPtVert")
                    If Not Rs.Item("BustPtHorz") Is DBNull.Value Then udtMeas.BustApex = Rs.Item("BustPtHorz")
                    ' DartOverride and BustCupAdj are copied as stored. No range check is applied
                    ' to any setting in this loop.
                    If Not Rs.Item("DartOverride") Is DBNull.Value Then udtSetting.DartOverride = Rs.Item("DartOverride")
                    If Not Rs.Item("BustCupAdj") Is DBNull.Value Then udtSetting.BustCupAdj = Rs.Item("BustCupAdj")
                    If Not Rs.Item("SideArmPoint") Is DBNull.Value Then udtSetting.SideArmPoint = Rs.Item("SideArmPoint")
                    If Not Rs.Item("SideWaistPoint") Is DBNull.Value Then udtSetting.SideWaistPoint = Rs.Item("SideWaistPoint")
                    If Not Rs.Item("SideHipPoint") Is DBNull.Value Then udtSetting.SideHipPoint = Rs.Item("SideHipPoint")
                    ' The test names SsMove and the read names SSMove, and they resolve to one
                    ' column by the case-insensitive lookup.
                    If Not Rs.Item("SsMove") Is DBNull.Value Then udtSetting.SSMove = Rs.Item("SSMove")
                    If Not Rs.Item("PantHemMove") Is DBNull.Value Then udtSetting.PantHemMove = Rs.Item("PantHemMove")
                    If Not Rs.Item("CfDrop") Is DBNull.Value Then udtSetting.CfDrop = Rs.Item("CfDrop")
                    If Not Rs.Item("CbDrop") Is DBNull.Value Then udtSetting.CbDrop = Rs.Item("CbDrop")
                    If Not Rs.Item("SsDrop") Is DBNull.Value Then udtSetting.SsDrop = Rs.Item("SsDrop")
                    If Not Rs.Item("PantCuffWidth") Is DBNull.Value Then udtSetting.PantCuffWidth = Rs.Item("PantCuffWidth")
                    If Not Rs.Item("PantHemCir") Is DBNull.Value Then udtSetting.PantHemCir = Rs.Item("PantHemCir")
                    If Not Rs.Item("KneeCir") Is DBNull.Value Then udtSetting.KneeCir = Rs.Item("KneeCir")
                    If Not Rs.Item("KneeDepth") Is DBNull.Value Then udtSetting.KneeDepth = Rs.Item("KneeDepth")
                    If Not Rs.Item("PantPanelWidth") Is DBNull.Value Then udtSetting.PantPanelWidth = Rs.Item("PantPanelWidth")
                    If Not Rs.Item("PantFlare") Is DBNull.Value Then udtSetting.PantFlare = Rs.Item("PantFlare")
                    If Not Rs.Item("ShortsInseamLength") Is DBNull.Value Then udtSetting.ShortsInseamLength = Rs.Item("ShortsInseamLength")
                    If Not Rs.Item("SkirtGathers") Is DBNull.Value Then udtSetting.SkirtGathers = Rs.Item("SkirtGathers")
                    If Not Rs.Item("HemFlare") Is DBNull.Value Then udtSetting.HemFlare = Rs.Item("HemFlare")
                    ' The Waistband column fills WaistbandWidth.
                    If Not Rs.Item("Waistband") Is DBNull.Value Then udtSetting.WaistbandWidth = Rs.Item("Waistband")
                    If Not Rs.Item("PleatWidth") Is DBNull.Value Then udtSetting.PleatWidth = Rs.Item("PleatWidth")
                    If Not Rs.Item("KickPleatHeight") Is DBNull.Value Then udtSetting.KickPleatHeight = Rs.Item("KickPleatHeight")
                    If Not Rs.Item("HipShape") Is DBNull.Value Then udtSetting.HipShape = Rs.Item("HipShape")
                    If Not Rs.Item("LowWaist") Is DBNull.Value Then udtSetting.LowWaist = Rs.Item("LowWaist")
                    If Not Rs.Item("HipDepth") Is DBNull.Value Then udtSetting.HipDepth = Rs.Item("HipDepth")
                    If Not Rs.Item("FlareDepth") Is DBNull.Value Then udtSetting.FlareDepth = Rs.Item("FlareDepth")
                    If Not Rs.Item("StrapWidth") Is DBNull.Value Then udtSetting.StrapWidth = Rs.Item("StrapWidth")
                    If Not Rs.Item("GodetHeight") Is DBNull.Value Then udtSetting.GodetHeight = Rs.Item("GodetHeight")
                    If Not Rs.Item("GodetWidth") Is DBNull.Value Then udtSetting.GodetWidth = Rs.Item("GodetWidth")
                    If Not Rs.Item("RuffleWidth") Is DBNull.Value Then udtSetting.RuffleWidth = Rs.Item("RuffleWidth")
                    If Not Rs.Item("RuffleGathers") Is DBNull.Value Then udtSetting.RuffleGathers = Rs.Item("RuffleGathers")
                    If Not Rs.Item("FrontHemDepth") Is DBNull.Value Then udtSetting.FrontHemDepth = Rs.Item("FrontHemDepth")
                    If Not Rs.Item("RaiseWaist") Is DBNull.Value Then udtSetting.RaiseWaist = Rs.Item("RaiseWaist")
                    If Not Rs.Item("Blousing") Is DBNull.Value Then udtSetting.Blousing = Rs.Item("Blousing")
                    If Not Rs.Item("ChestEase") Is DBNull.Value Then udtSetting.ChestEase = Rs.Item("ChestEase")
                    If Not Rs.Item("WaistEase") Is DBNull.Value Then udtSetting.WaistEase = Rs.Item("WaistEase")
                    If Not Rs.Item("HipEase") Is DBNull.Value Then udtSetting.HipEase = Rs.Item("HipEase")
                    If Not Rs.Item("CrotchEase") Is DBNull.Value Then udtSetting.CrotchEase = Rs.Item("CrotchEase")
                    If Not Rs.Item("SeamAll") Is DBNull.Value Then udtSetting.SeamAll = Rs.Item("SeamAll")
                    If Not Rs.Item("HemWidth") Is DBNull.Value Then udtSetting.HemWidth = Rs.Item("HemWidth")
                    If Not Rs.Item("FacingWidth") Is DBNull.Value Then udtSetting.FacingWidth = Rs.Item("FacingWidth")
                    If Not Rs.Item("CfWaistDepth") Is DBNull.Value Then udtSetting.CfWaistDepth = Rs.Item("CfWaistDepth")
                    If Not Rs.Item("CbWaistDepth") Is DBNull.Value Then udtSetting.CbWaistDepth = Rs.Item("CbWaistDepth")
                    If Not Rs.Item("YokeGathers") Is DBNull.Value Then udtSetting.YokeGathers = Rs.Item("YokeGathers")
                    If Not Rs.Item("TrainLength") Is DBNull.Value Then udtSetting.TrainLength = Rs.Item("TrainLength")
                    If Not Rs.Item("DartWidth") Is DBNull.Value Then udtSetting.DartWidth = Rs.Item("DartWidth")
                    If Not Rs.Item("CfLength") Is DBNull.Value Then udtSetting.CfLength = Rs.Item("CfLength")
                    If Not Rs.Item("CrotchWidth") Is DBNull.Value Then udtSetting.CrotchWidth = Rs.Item("CrotchWidth")
                    ' StretchType keeps its name, while PantyStretch on the next line is stored as
                    ' PantyStretchType. LoadStyleText reads PantyStretch into a field that keeps
                    ' the column name.
                    If Not Rs.Item("StretchType") Is DBNull.Value Then udtSetting.StretchType = Rs.Item("StretchType")
                    If Not Rs.Item("PantyStretch") Is DBNull.Value Then udtSetting.PantyStretchType = Rs.Item("PantyStretch")
                    If Not Rs.Item("FootLength") Is DBNull.Value Then udtSetting.FootLength = Rs.Item("FootLength")

                    'Already tested the record for the StyleName, so just check here to see if the Styles table was saved or not.
                    If CheckForStyleRecord() And Not CheckForStyleSettingsRecord() Then SaveStyleSettings()
                    I += 1
                Next
            End If
        Catch ex As Exception
            ' The save calls for rows handled before the failure have already been made, and
            ' nothing here undoes them. Only the failing row and those after it are skipped.
            Dim ErrorString = MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)
        Finally
            ' Ds and the connection are released before LoadStyleSettings2 runs, so the two
            ' methods never hold this method's connection at the same time.
            Ds.Dispose()
            SQLConnect.Dispose()
        End Try
        ' This call sits after the Try block, so StyleSettings2 is processed even when reading
        ' StyleSettings failed partway.
        LoadStyleSettings2()

    End Sub

    ''' <summary>
    ''' Copies each StyleSettings2 row into udtSetting and udtAccess. The row is saved only when the
    ''' style record exists and no StyleSettings2 record does; as elsewhere, both checks run because
    ''' And does not short-circuit. Only StyleName and GarmentType are taken into udtStyle.
    ''' </summary>
    Friend Sub LoadStyleSettings2()
        ' LoadStyleSettings2 is called at the end of LoadStyleSettings and creates its own
        ' connection from gsChartsFrom. It shares no table or connection with its caller.
        Dim SQLConnect As New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim Ds As New DataTable
        Dim Rs As DataRow
        Dim I As Integer = 0

        Try
            ' StyleSettings2 is read in full with the same by-name column lookups, so every column
            ' named below must exist in the older table.
            SQL = "SELECT * FROM StyleSettings2"
            Dim Da As New SqlCeDataAdapter(SQL, SQLConnect)
            Da.Fill(Ds)

            ' An empty StyleSettings2 table saves nothing and ends the method quietly.
            If Ds.Rows.Count <> 0 Then
                For Each Rs In Ds.Rows
                    Rs = Ds.Rows(I) 'This Rs line is extraneous since it's defined above in the For EAch Rs...
                    ' udtMeas and gdCapDiff are not reset in this method. When it is called from
                    ' LoadStyleSettings, they still hold what the last StyleSettings row left.
                    udtStyle = New NewStyle
                    udtSetting = New NewStyleSetting
                    ' udtAccess is reset each pass because the A-prefixed columns further down
                    ' fill it.
                    udtAccess = New NewAccessorySetting

                    If Not Rs.Item("StyleName") Is DBNull.Value Then udtStyle.StyleName = Rs.Item("StyleName")
                    If Not Rs.Item("GarmentType") Is DBNull.Value Then udtStyle.GarmentType = Rs.Item("GarmentType")

                    ' The front and back chest level and width are copied as two separate pairs.
                    If Not Rs.Item("FChestLevel") Is DBNull.Value Then udtSetting.FChestLevel = Rs.Item("FChestLevel")
                    If Not Rs.Item("FChestWidth") Is DBNull.Value Then udtSetting.FChestWidth = Rs.Item("FChestWidth")
                    If Not Rs.Item("BChestLevel") Is DBNull.Value Then udtSetting.BChestLevel = Rs.Item("BChestLevel")
                    If Not Rs.Item("BChestWidth") Is DBNull.Value Then udtSetting.BChestWidth = Rs.Item("BChestWidth")

                    ' The neck height and width are read here per side. They are separate from
                    ' NeckWidth, FNeckDepth and BNeckDepth, which LoadStyleSettings saves.
                    If Not Rs.Item("FNeckHeight") Is DBNull.Value Then udtSetting.FNeckHeight = Rs.Item("FNeckHeight")
                    If Not Rs.Item("FNeckWidth") Is DBNull.Value Then udtSetting.FNeckWidth = Rs.Item("FNeckWidth")
                    If Not Rs.Item("BNeckHeight") Is DBNull.Value Then udtSetting.BNeckHeight = Rs.Item("BNeckHeight")
                    If Not Rs.Item("BNeckWidth") Is DBNull.Value Then udtSetting.BNeckWidth = Rs.Item("BNeckWidth")

                    ' The six crotch columns cover extension, height and width for the front and
                    ' the back.
                    If Not Rs.Item("FCrotchExt") Is DBNull.Value Then udtSetting.FCrotchExt = Rs.Item("FCrotchExt")
                    If Not Rs.Item("BCrotchExt") Is DBNull.Value Then udtSetting.BCrotchExt = Rs.Item("BCrotchExt")
                    If Not Rs.Item("FCrotchHeight") Is DBNull.Value Then udtSetting.FCrotchHeight = Rs.Item("FCrotchHeight")
                    If Not Rs.Item("BCrotchHeight") Is DBNull.Value Then udtSetting.BCrotchHeight = Rs.Item("BCrotchHeight")
                    If Not Rs.Item("FCrotchWidth") Is DBNull.Value Then udtSetting.FCrotchWidth = Rs.Item("FCrotchWidth")
                    If Not Rs.Item("BCrotchWidth") Is DBNull.Value Then udtSetting.BCrotchWidth = Rs.Item("BCrotchWidth")

                    ' LPocket has its own height and width, followed by eight numbered height and
                    ' width pairs. PktHeight1 goes with PktWidth1, and so on up to 8.
                    If Not Rs.Item("LPocketHeight") Is DBNull.Value Then udtSetting.LPocketHeight = Rs.Item("LPocketHeight")
                    If Not Rs.Item("LPocketWidth") Is DBNull.Value Then udtSetting.LPocketWidth = Rs.Item("LPocketWidth")
                    If Not Rs.Item("PktHeight1") Is DBNull.Value Then udtSetting.PktHeight1 = Rs.Item("PktHeight1")
                    If Not Rs.Item("PktWidth1") Is DBNull.Value Then udtSetting.PktWidth1 = Rs.Item("PktWidth1")
                    If Not Rs.Item("PktHeight2") Is DBNull.Value Then udtSetting.PktHeight2 = Rs.Item("PktHeight2")
                    If Not Rs.Item("PktWidth2") Is DBNull.Value Then udtSetting.PktWidth2 = Rs.Item("PktWidth2")
                    If Not Rs.Item("PktHeight3") Is DBNull.Value Then udtSetting.PktHeight3 = Rs.Item("PktHeight3")
                    If Not Rs.Item("PktWidth3") Is DBNull.Value Then udtSetting.PktWidth3 = Rs.Item("PktWidth3")
                    If Not Rs.Item("PktHeight4") Is DBNull.Value Then udtSetting.PktHeight4 = Rs.Item("PktHeight4")
                    If Not Rs.Item("PktWidth4") Is DBNull.Value Then udtSetting.PktWidth4 = Rs.Item("PktWidth4")
                    If Not Rs.Item("PktHeight5") Is DBNull.Value Then udtSetting.PktHeight5 = Rs.Item("PktHeight5")
                    If Not Rs.Item("PktWidth5") Is DBNull.Value Then udtSetting.PktWidth5 = Rs.Item("PktWidth5")
                    If Not Rs.Item("PktHeight6") Is DBNull.Value Then udtSetting.PktHeight6 = Rs.Item("PktHeight6")
                    If Not Rs.Item("PktWidth6") Is DBNull.Value Then udtSetting.PktWidth6 = Rs.Item("PktWidth6")
                    If Not Rs.Item("PktHeight7") Is DBNull.Value Then udtSetting.PktHeight7 = Rs.Item("PktHeight7")
                    If Not Rs.Item("PktWidth7") Is DBNull.Value Then udtSetting.PktWidth7 = Rs.Item("PktWidth7")
                    If Not Rs.Item("PktHeight8") Is DBNull.Value Then udtSetting.PktHeight8 = Rs.Item("PktHeight8")
                    If Not Rs.Item("PktWidth8") Is DBNull.Value Then udtSetting.PktWidth8 = Rs.Item("PktWidth8")
                    ' PktOpen and PktDepth keep their column names, unlike PktBag on the following
                    ' lines.
                    If Not Rs.Item("PktOpen") Is DBNull.Value Then udtSetting.PktOpen = Rs.Item("PktOpen")
                    If Not Rs.Item("PktDepth") Is DBNull.Value Then udtSetting.PktDepth = Rs.Item("PktDepth")
                    ' The PktBag column is stored as BagDepth; other renamed columns in these
                    ' loaders follow the same pattern of the field name differing from the column
                    ' name.
                    If Not Rs.Item("PktBag") Is DBNull.Value Then udtSetting.BagDepth = Rs.Item("PktBag")
                    ' Five bra stretch type columns, 0 through 4, each go to the field with the
                    ' same name. A table holding only some of them fails at the first missing one.
                    If Not Rs.Item("BraStretchType0") Is DBNull.Value Then udtSetting.BraStretchType0 = Rs.Item("BraStretchType0")
                    If Not Rs.Item("BraStretchType1") Is DBNull.Value Then udtSetting.BraStretchType1 = Rs.Item("BraStretchType1")
                    If Not Rs.Item("BraStretchType2") Is DBNull.Value Then udtSetting.BraStretchType2 = Rs.Item("BraStretchType2")
                    If Not Rs.Item("BraStretchType3") Is DBNull.Value Then udtSetting.BraStretchType3 = Rs.Item("BraStretchType3")
                    If Not Rs.Item("BraStretchType4") Is DBNull.Value Then udtSetting.BraStretchType4 = Rs.Item("BraStretchType4")

                    ' The bra measurements are copied one to one into udtSetting, with the column
                    ' names unchanged.
                    If Not Rs.Item("BraHeight") Is DBNull.Value Then udtSetting.BraHeight = Rs.Item("BraHeight")
                    If Not Rs.Item("BraCfWidth") Is DBNull.Value Then udtSetting.BraCfWidth = Rs.Item("BraCfWidth")
                    If Not Rs.Item("BraCfHeight") Is DBNull.Value Then udtSetting.BraCfHeight = Rs.Item("BraCfHeight")
                    If Not Rs.Item("BraCbHeight") Is DBNull.Value Then udtSetting.BraCbHeight = Rs.Item("BraCbHeight")
                    If Not Rs.Item("BraBand") Is DBNull.Value Then udtSetting.BraBand = Rs.Item("BraBand")
                    If Not Rs.Item("BraUnderarmHeight") Is DBNull.Value Then udtSetting.BraUnderarmHeight = Rs.Item("BraUnderarmHeight")
                    ' The strap offsets and lengths are kept per side: front and back offset, then
                    ' front and back length.
                    If Not Rs.Item("FStrapOffset") Is DBNull.Value Then udtSetting.FStrapOffset = Rs.Item("FStrapOffset")
                    If Not Rs.Item("BStrapOffset") Is DBNull.Value Then udtSetting.BStrapOffset = Rs.Item("BStrapOffset")
                    If Not Rs.Item("FStrapLength") Is DBNull.Value Then udtSetting.FStrapLength = Rs.Item("FStrapLength")
                    If Not Rs.Item("BStrapLength") Is DBNull.Value Then udtSetting.BStrapLength = Rs.Item("BStrapLength")

                    ' Columns starting with A fill udtAccess rather than udtSetting, without the
                    ' prefix. For example, ADepth goes to Depth and AOpenHeight goes to
                    ' OpenHeight.
                    If Not Rs.Item("ADepth") Is DBNull.Value Then udtAccess.Depth = Rs.Item("ADepth")
                    If Not Rs.Item("AHeight") Is DBNull.Value Then udtAccess.Height = Rs.Item("AHeight")
                    If Not Rs.Item("ADiameter") Is DBNull.Value Then udtAccess.Diameter = Rs.Item("ADiameter")
                    If Not Rs.Item("ALength") Is DBNull.Value Then udtAccess.Length = Rs.Item("ALength")
                    If Not Rs.Item("AWidth") Is DBNull.Value Then udtAccess.Width = Rs.Item("AWidth")
                    If Not Rs.Item("ACircum") Is DBNull.Value Then udtAccess.Circum = Rs.Item("ACircum")
                    If Not Rs.Item("AOpenWidth") Is DBNull.Value Then udtAccess.OpenWidth = Rs.Item("AOpenWidth")
                    If Not Rs.Item("AOpenHeight") Is DBNull.Value Then udtAccess.OpenHeight = Rs.Item("AOpenHeight")

                    'Already tested the record for the StyleName, so just check here to see if the Styles table was saved or not.
                    If CheckForStyleRecord() And Not CheckForStyleSettings2Record() Then SaveStyleSettings2()
                    ' As in the other loaders, this increment runs on every pass, whether or not
                    ' the row was saved.
                    I += 1
                Next
            End If
        Catch ex As Exception
            ' The error is reported under this method's own name, so it is kept apart from a
            ' failure in LoadStyleSettings.
            Dim ErrorString = MethodBase.GetCurrentMethod().Name
            ' A failure here ends the loop, and rows after the failing one get no StyleSettings2
            ' record saved.
            GeneralError(ErrorString, ex)
        Finally
            Ds.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies each StyleText row from the older charts database into udtStyleText and saves it only
    ''' for a style with a style record and no text record yet. GarmentType is read into udtStyle
    ''' rather than udtStyleText. It decides both the column mapping below and the sloper renaming.
    ''' </summary>
    Friend Sub LoadStyleText()
        ' The connection is created from gsChartsFrom like the other loaders and is disposed in
        ' Finally after the loop.
        Dim SQLConnect As New SqlCeConnection(gsChartsFrom)
        Dim SQL As String = ""
        Dim Ds As New DataTable
        Dim Rs As DataRow
        Dim I As Integer = 0

        Try
            ' StyleText is read in full. Its column names often differ from StyleOptions for the
            ' same field, so the two loaders are not interchangeable.
            SQL = "SELECT * FROM StyleText"
            Dim Da As New SqlCeDataAdapter(SQL, SQLConnect)
            ' Fill manages the connection here as in the other loaders, and the loop works only on
            ' the rows held in Ds.
            Da.Fill(Ds)

            If Ds.Rows.Count <> 0 Then
                For Each Rs In Ds.Rows
                    Rs = Ds.Rows(I) 'This Rs line is extraneous since it's defined above in the For EAch Rs...
                    ' udtStyle is reset so that a GarmentType from the previous row cannot decide
                    ' this row's mapping or sloper renaming.
                    udtStyle = New NewStyle
                    ' udtStyleText is reset each pass so that a null column leaves its field empty
                    ' rather than keeping the previous row's text.
                    udtStyleText = New NewStyleText

                    If Not Rs.Item("StyleName") Is DBNull.Value Then udtStyle.StyleName = Rs.Item("StyleName")
                    ' GarmentType is needed twice below: once for the UStyle and BodiceStyle
                    ' mapping, and once for the GarmentType 1 renaming.
                    If Not Rs.Item("GarmentType") Is DBNull.Value Then udtStyle.GarmentType = Rs.Item("GarmentType")
                    ' LStyle text goes into udtStyleText only. The LStyle in udtStyle, which the
                    ' GarmentType correction in LoadStyleRecord uses, is not touched here.
                    If Not Rs.Item("LStyle") Is DBNull.Value Then udtStyleText.LStyle = Rs.Item("LStyle")

                    ' The choice depends on the shared udtGlobal.ProgramFlag, which stays the same
                    ' for every row of a run.
                    Select Case udtGlobal.ProgramFlag
                        Case 2, 4
                            ' This mirrors the mapping in LoadStyleRecord, so the text fields line
                            ' up with the option fields saved there. Changes to one mapping should
                            ' be made in both places.
                            Select Case udtStyle.GarmentType
                                ' A GarmentType 12 row takes its UStyle text from the Silhouette
                                ' column, so the text of the UStyle column ends up under
                                ' BodiceStyle.
                                Case 12
                                    If Not Rs.Item("Silhouette") Is DBNull.Value Then udtStyleText.UStyle = Rs.Item("Silhouette")
                                    If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyleText.BodiceStyle = Rs.Item("UStyle")

                                Case Else
                                    If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyleText.UStyle = Rs.Item("UStyle")
                                    If Not Rs.Item("LeotardStyle") Is DBNull.Value Then udtStyleText.BodiceStyle = Rs.Item("LeotardStyle")
                            End Select
                        ' Under any other program flag, BodiceStyle is not filled here.
                        ' LeotardStyle is still kept in its own field further down.
                        Case Else
                            If Not Rs.Item("UStyle") Is DBNull.Value Then udtStyleText.UStyle = Rs.Item("UStyle")
                    End Select

                    ' The neckline and closure text columns keep the same names as in the options
                    ' loader.
                    If Not Rs.Item("FNeckline") Is DBNull.Value Then udtStyleText.FNeckline = Rs.Item("FNeckline")
                    If Not Rs.Item("BNeckline") Is DBNull.Value Then udtStyleText.BNeckline = Rs.Item("BNeckline")
                    If Not Rs.Item("UClosure") Is DBNull.Value Then udtStyleText.UClosure = Rs.Item("UClosure")
                    If Not Rs.Item("BClosure") Is DBNull.Value Then udtStyleText.BClosure = Rs.Item("BClosure")
                    If Not Rs.Item("LClosure") Is DBNull.Value Then udtStyleText.LClosure = Rs.Item("LClosure")
                    ' FrontDarts and BackDarts go into FDarts and BDarts, the same pairing as in
                    ' LoadStyleRecord.
                    If Not Rs.Item("FrontDarts") Is DBNull.Value Then udtStyleText.FDarts = Rs.Item("FrontDarts")
                    If Not Rs.Item("BackDarts") Is DBNull.Value Then udtStyleText.BDarts = Rs.Item("BackDarts")
                    ' This table has an LWaistline column, while the options loader reads LWaist.
                    ' The text is kept under LWaistline.
                    If Not Rs.Item("LWaistline") Is DBNull.Value Then udtStyleText.LWaistline = Rs.Item("LWaistline")
                    If Not Rs.Item("LDarts") Is DBNull.Value Then udtStyleText.LDarts = Rs.Item("LDarts")
                    If Not Rs.Item("DartStyle") Is DBNull.Value Then udtStyleText.DartStyle = Rs.Item("DartStyle")
                    If Not Rs.Item("FDartShape") Is DBNull.Value Then udtStyleText.FDartShape = Rs.Item("FDartShape")
                    If Not Rs.Item("BDartShape") Is DBNull.Value Then udtStyleText.BDartShape = Rs.Item("BDartShape")
                    If Not Rs.Item("LPocket") Is DBNull.Value Then udtStyleText.LPocket = Rs.Item("LPocket")
                    If Not Rs.Item("Pocket1") Is DBNull.Value Then udtStyleText.Pocket1 = Rs.Item("Pocket1")
                    If Not Rs.Item("Pocket2") Is DBNull.Value Then udtStyleText.Pocket2 = Rs.Item("Pocket2")
                    If Not Rs.Item("Pocket3") Is DBNull.Value Then udtStyleText.Pocket3 = Rs.Item("Pocket3")
                    If Not Rs.Item("Pocket4") Is DBNull.Value Then udtStyleText.Pocket4 = Rs.Item("Pocket4")
                    If Not Rs.Item("Pocket5") Is DBNull.Value Then udtStyleText.Pocket5 = Rs.Item("Pocket5")
                    If Not Rs.Item("Pocket6") Is DBNull.Value Then udtStyleText.Pocket6 = Rs.Item("Pocket6")
                    If Not Rs.Item("Pocket7") Is DBNull.Value Then udtStyleText.Pocket7 = Rs.Item("Pocket7")
                    If Not Rs.Item("Pocket8") Is DBNull.Value Then udtStyleText.Pocket8 = Rs.Item("Pocket8")
                    If Not Rs.Item("LapelStyle") Is DBNull.Value Then udtStyleText.LapelStyle = Rs.Item("LapelStyle")
                    If Not Rs.Item("LapelShape") Is DBNull.Value Then udtStyleText.LapelShape = Rs.Item("LapelShape")
                    ' The text table's Collar column fills CollarStyle, whereas the options loader
                    ' reads a column named CollarStyle.
                    If Not Rs.Item("Collar") Is DBNull.Value Then udtStyleText.CollarStyle = Rs.Item("Collar")
                    If Not Rs.Item("CollarRollType") Is DBNull.Value Then udtStyleText.CollarRollType = Rs.Item("CollarRollType")
                    ' The test names CollarStyleline and the read names CollarStyleLine, and they
                    ' resolve to one column by the case-insensitive lookup.
                    If Not Rs.Item("CollarStyleline") Is DBNull.Value Then udtStyleText.CollarStyleLine = Rs.Item("CollarStyleLine")
                    If Not Rs.Item("CollarNotchType") Is DBNull.Value Then udtStyleText.NotchShape = Rs.Item("CollarNotchType")
                    ' CollarShawl is stored as ShawlType, the same field the options loader fills
                    ' from CollarShawlType.
                    If Not Rs.Item("CollarShawl") Is DBNull.Value Then udtStyleText.ShawlType = Rs.Item("CollarShawl")
                    If Not Rs.Item("ULength") Is DBNull.Value Then udtStyleText.ULength = Rs.Item("ULength")
                    ' The length text columns lack the Option suffix used in StyleOptions but fill
                    ' the same LenOption fields.
                    If Not Rs.Item("SkirtLength") Is DBNull.Value Then udtStyleText.SkirtLenOption = Rs.Item("SkirtLength")
                    If Not Rs.Item("SheathLength") Is DBNull.Value Then udtStyleText.SheathLenOption = Rs.Item("SheathLength")
                    If Not Rs.Item("PantLength") Is DBNull.Value Then udtStyleText.PantLenOption = Rs.Item("PantLength")
                    If Not Rs.Item("FrontHemShape") Is DBNull.Value Then udtStyleText.HemShape = Rs.Item("FrontHemShape")
                    If Not Rs.Item("HemlineTreatment") Is DBNull.Value Then udtStyleText.HemlineTreatment = Rs.Item("HemlineTreatment")
                    If Not Rs.Item("HemlineSweep") Is DBNull.Value Then udtStyleText.HemlineSweep = Rs.Item("HemlineSweep")
                    If Not Rs.Item("GodetStyle") Is DBNull.Value Then udtStyleText.GodetStyle = Rs.Item("GodetStyle")
                    If Not Rs.Item("InsetPleats") Is DBNull.Value Then udtStyleText.InsetPleats = Rs.Item("InsetPleats")
                    ' PantLegCut fills PantLegStyle, which the options loader fills from LegCut.
                    If Not Rs.Item("PantLegCut") Is DBNull.Value Then udtStyleText.PantLegStyle = Rs.Item("PantLegCut")
                    If Not Rs.Item("UYoke") Is DBNull.Value Then udtStyleText.UYoke = Rs.Item("UYoke")
                    If Not Rs.Item("LYoke") Is DBNull.Value Then udtStyleText.LYoke = Rs.Item("LYoke")
                    If Not Rs.Item("YokeStyle") Is DBNull.Value Then udtStyleText.YokeStyle = Rs.Item("YokeStyle")
                    If Not Rs.Item("YokeSeam") Is DBNull.Value Then udtStyleText.YokeSeam = Rs.Item("YokeSeam")
                    If Not Rs.Item("SleeveStyle") Is DBNull.Value Then udtStyleText.SleeveStyle = Rs.Item("SleeveStyle")
                    If Not Rs.Item("SleeveCuff") Is DBNull.Value Then udtStyleText.SleeveCuff = Rs.Item("SleeveCuff")
                    ' SleeveLength fills SleeveLenOption. It is text for the style, not the sleeve
                    ' length setting saved by LoadStyleSettings.
                    If Not Rs.Item("SleeveLength") Is DBNull.Value Then udtStyleText.SleeveLenOption = Rs.Item("SleeveLength")
                    If Not Rs.Item("SleeveGodetStyle") Is DBNull.Value Then udtStyleText.SleeveGodetStyle = Rs.Item("SleeveGodetStyle")
                    If Not Rs.Item("SleevePlacket") Is DBNull.Value Then udtStyleText.SleevePlacket = Rs.Item("SleevePlacket")
                    If Not Rs.Item("SleeveSeam") Is DBNull.Value Then udtStyleText.SleeveSeam = Rs.Item("SleeveSeam")
                    If Not Rs.Item("SleevePleat") Is DBNull.Value Then udtStyleText.SleevePleat = Rs.Item("SleevePleat")
                    If Not Rs.Item("SleeveHemShape") Is DBNull.Value Then udtStyleText.SleeveHemShape = Rs.Item("SleeveHemShape")
                    If Not Rs.Item("SleeveRaglanStyle") Is DBNull.Value Then udtStyleText.RaglanStyle = Rs.Item("SleeveRaglanStyle")
                    If Not Rs.Item("NumTiers") Is DBNull.Value Then udtStyleText.NumTiers = Rs.Item("NumTiers")
                    If Not Rs.Item("NumGores") Is DBNull.Value Then udtStyleText.NumGores = Rs.Item("NumGores")
                    If Not Rs.Item("SkirtWrapShape") Is DBNull.Value Then udtStyleText.SkirtWrapShape = Rs.Item("SkirtWrapShape")
                    If Not Rs.Item("SkirtFlounce") Is DBNull.Value Then udtStyleText.SkirtFlounce = Rs.Item("SkirtFlounce")
                    If Not Rs.Item("CrotchCut") Is DBNull.Value Then udtStyleText.CrotchCut = Rs.Item("CrotchCut")
                    If Not Rs.Item("PantsHemline") Is DBNull.Value Then udtStyleText.PantsHemline = Rs.Item("PantsHemline")
                    If Not Rs.Item("CbBackStyle") Is DBNull.Value Then udtStyleText.CbBackStyle = Rs.Item("CbBackStyle")
                    If Not Rs.Item("PeplumStyle") Is DBNull.Value Then udtStyleText.PeplumStyle = Rs.Item("PeplumStyle")
                    If Not Rs.Item("Lining") Is DBNull.Value Then udtStyleText.Lining = Rs.Item("Lining")
                    If Not Rs.Item("MidriffStyle") Is DBNull.Value Then udtStyleText.MidriffStyle = Rs.Item("MidriffStyle")
                    If Not Rs.Item("KimonoStyle") Is DBNull.Value Then udtStyleText.KimonoStyle = Rs.Item("KimonoStyle")
                    If Not Rs.Item("WaistFit") Is DBNull.Value Then udtStyleText.WaistFit = Rs.Item("WaistFit")
                    If Not Rs.Item("LeotardLegStyle") Is DBNull.Value Then udtStyleText.LeotardLegStyle = Rs.Item("LeotardLegStyle")

                    If Not Rs.Item("TrainStyle") Is DBNull.Value Then udtStyleText.TrainStyle = Rs.Item("TrainStyle")
                    If Not Rs.Item("TrainWaist") Is DBNull.Value Then udtStyleText.TrainWaist = Rs.Item("TrainWaist")
                    If Not Rs.Item("TrainHemline") Is DBNull.Value Then udtStyleText.TrainHemline = Rs.Item("TrainHemline")

                    If Not Rs.Item("PanelStyle") Is DBNull.Value Then udtStyleText.PanelStyle = Rs.Item("PanelStyle")
                    If Not Rs.Item("InsetPanel") Is DBNull.Value Then udtStyleText.InsetPanel = Rs.Item("InsetPanel")
                    If Not Rs.Item("Styleline") Is DBNull.Value Then udtStyleText.Styleline = Rs.Item("Styleline")
                    If Not Rs.Item("CorsetTabs") Is DBNull.Value Then udtStyleText.CorsetTabs = Rs.Item("CorsetTabs")
                    ' The Stretch column is stored as StretchFactor.
                    If Not Rs.Item("Stretch") Is DBNull.Value Then udtStyleText.StretchFactor = Rs.Item("Stretch")
                    If Not Rs.Item("StrapStyle") Is DBNull.Value Then udtStyleText.StrapStyle = Rs.Item("StrapStyle")
                    If Not Rs.Item("BraCupCut") Is DBNull.Value Then udtStyleText.BraCupCut = Rs.Item("BraCupCut")
                    If Not Rs.Item("NumCupSeams") Is DBNull.Value Then udtStyleText.NumCupSeams = Rs.Item("NumCupSeams")
                    If Not Rs.Item("LowerBraBand") Is DBNull.Value Then udtStyleText.LowerBraBand = Rs.Item("LowerBraBand")
                    If Not Rs.Item("BraClosure") Is DBNull.Value Then udtStyleText.BraClosure = Rs.Item("BraClosure")
                    If Not Rs.Item("BraCupShape") Is DBNull.Value Then udtStyleText.BraCupShape = Rs.Item("BraCupShape")
                    If Not Rs.Item("UCupStyle") Is DBNull.Value Then udtStyleText.UCupStyle = Rs.Item("UCupStyle")
                    If Not Rs.Item("BraBackStyle") Is DBNull.Value Then udtStyleText.BraBackStyle = Rs.Item("BraBackStyle")
                    If Not Rs.Item("PantyStyle") Is DBNull.Value Then udtStyleText.PantyStyle = Rs.Item("PantyStyle")
                    If Not Rs.Item("PantyStretch") Is DBNull.Value Then udtStyleText.PantyStretch = Rs.Item("PantyStretch")
                    ' LeotardStyle is also kept in its own field for every program flag, apart
                    ' from the BodiceStyle mapping above.
                    If Not Rs.Item("LeotardStyle") Is DBNull.Value Then udtStyleText.LeotardStyle = Rs.Item("LeotardStyle")
                    ' These five BraStretch columns go into udtStyleText. They are separate from
                    ' the BraStretchType columns that LoadStyleSettings2 copies into udtSetting.
                    If Not Rs.Item("BraStretch0") Is DBNull.Value Then udtStyleText.BraStretch0 = Rs.Item("BraStretch0")
                    If Not Rs.Item("BraStretch1") Is DBNull.Value Then udtStyleText.BraStretch1 = Rs.Item("BraStretch1")
                    If Not Rs.Item("BraStretch2") Is DBNull.Value Then udtStyleText.BraStretch2 = Rs.Item("BraStretch2")
                    If Not Rs.Item("BraStretch3") Is DBNull.Value Then udtStyleText.BraStretch3 = Rs.Item("BraStretch3")
                    If Not Rs.Item("BraStretch4") Is DBNull.Value Then udtStyleText.BraStretch4 = Rs.Item("BraStretch4")

                    ' Runs before the save, so the stored text uses the new names. Only these four
                    ' exact UStyle strings are replaced; for example, "Skirt Sloper" becomes
                    ' "Fitting Skirt", and any other UStyle is kept as read.
                    If udtStyle.GarmentType = 1 Then '--These are sloper names.
                        ' Only GarmentType 1 rows are renamed; other types keep these strings even
                        ' if they match. The tests run in order on the current value, and no new
                        ' name matches a later test, so at most one rename applies. For example,
                        ' "Pants Sloper" fails the first test, becomes "Fitting Pants" on the
                        ' second, and the last two tests leave it alone.
                        If udtStyleText.UStyle = "Dress Sloper" Then udtStyleText.UStyle = "Fitting Dress"
                        If udtStyleText.UStyle = "Pants Sloper" Then udtStyleText.UStyle = "Fitting Pants"
                        If udtStyleText.UStyle = "Skirt Sloper" Then udtStyleText.UStyle = "Fitting Skirt"
                        If udtStyleText.UStyle = "Strapless Dress" Then udtStyleText.UStyle = "Strapless Fitting Dress"
                    End If

                    'Already tested the record for the StyleName, so just check here to see if the Styles table was saved or not.
                    If CheckForStyleRecord() And Not CheckForStyleTextRecord() Then SaveStyleText()

                    ' This increment runs after the save decision on every pass, keeping
                    ' Ds.Rows(I) in step with the enumerated row.
                    I += 1
                Next
            End If
        Catch ex As Exception
            ' Any failure, such as a column missing from the older StyleText table, stops the
            ' remaining rows from being imported.
            Dim ErrorString = MethodBase.GetCurrentMethod().Name
            ' After GeneralError returns, Finally releases Ds and the connection, and the method
            ' ends without trying the remaining rows.
            GeneralError(ErrorString, ex)
        Finally
            ' Both the table and the connection are disposed here, whether the loop ended normally
            ' or stopped on an error.
            Ds.Dispose()
            SQLConnect.Dispose()
        End Try

    End Sub

End Module
