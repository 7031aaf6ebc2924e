' Reads the Defaults table from the SQL Server Compact database named by gsChartsFrom and carries
' each row not marked Temp into the design and fit defaults records. LoadPMC5DefaultsRecord loads
' the whole table into memory first. For each row it then rebuilds the shared udtDefault value
' column by column, converts its garment type, and calls the check-then-save routines for design
' and fit defaults. Those routines take no arguments and udtDefault is the only value this loop
' prepares for them, so it must be fully filled before they are called. An exception ends the
' import for the remaining rows and is reported through GeneralError.
Imports System.Data.SqlServerCe
Imports PMUpgradeWizard70.modSavePMC5DesignDefaults
Imports PMUpgradeWizard70.modSavePMC5FitDefaults
Imports PMUpgradeWizard70.modStructures
Module modImportPMC5Defaults
    ''' <summary>
    ''' Returns nothing; its effects are whatever the save routines write. Rows are handled one at a
    ''' time, and each row is completely loaded and checked before the next row is read.
    ''' </summary>
    Friend Sub LoadPMC5DefaultsRecord()

        ' Created outside the Try, so an exception raised while building the connection from
        ' gsChartsFrom reaches the caller instead of GeneralError, and the Finally block does not
        ' run for it.
        Dim cnODBC As New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            ' There is no ORDER BY, so rows are processed in whatever order the database returns
            ' them, and that order decides which row is checked and saved first.
            sSQL = "SELECT * FROM Defaults"
            ' Fill opens the closed connection itself and closes it again afterwards, so no
            ' explicit Open is needed. The Using block disposes the adapter even if Fill throws.
            Using DA As New SqlCeDataAdapter(sSQL, cnODBC)
                DA.Fill(dt)
            End Using

            ' An empty table ends the import with nothing saved; the Finally block still runs on
            ' this return.
            If dt.Rows.Count = 0 Then
                Return
            End If

            For Each dr In dt.Rows
                ' i starts at 0 and is incremented once at the bottom of each pass, so dt.Rows(i)
                ' is the same row the For Each just supplied. Any jump to the next pass placed
                ' above the increment would put the two out of step.
                dr = dt.Rows(i)
                ' A new Defaults is assigned for every row, so no field value from the previous
                ' row survives into this one.
                udtDefault = New Defaults

                ' Each field is set only when its column is not null, and udtDefault starts
                ' afresh for each row, so a null column leaves its field empty. A value that
                ' cannot convert to the field's type throws, and the import stops at that row.
                If Not IsDBNull(dr.Item("FirstName")) Then udtDefault.FirstName = dr.Item("FirstName")
                If Not IsDBNull(dr.Item("LastName")) Then udtDefault.LastName = dr.Item("LastName")
                ' Every column named in these lines must exist in the Defaults table. A missing
                ' name throws on lookup, so the import stops at the first row before anything is
                ' saved.
                If Not IsDBNull(dr.Item("GarmentType")) Then udtDefault.GarmentType = dr.Item("GarmentType")
                ' Column names and field names do not always match: Seams fills SeamAll, and
                ' Facing and Hem below fill FacingWidth and HemWidth. The mapping follows the
                ' pairs written here, not the names.
                If Not IsDBNull(dr.Item("Seams")) Then udtDefault.SeamAll = dr.Item("Seams")
                If Not IsDBNull(dr.Item("Facing")) Then udtDefault.FacingWidth = dr.Item("Facing")
                If Not IsDBNull(dr.Item("Hem")) Then udtDefault.HemWidth = dr.Item("Hem")
                If Not IsDBNull(dr.Item("ChestEase")) Then udtDefault.ChestEase = dr.Item("ChestEase")
                If Not IsDBNull(dr.Item("WaistEase")) Then udtDefault.WaistEase = dr.Item("WaistEase")
                If Not IsDBNull(dr.Item("HipEase")) Then udtDefault.HipEase = dr.Item("HipEase")
                If Not IsDBNull(dr.Item("CrotchEase")) Then udtDefault.CrotchEase = dr.Item("CrotchEase")
                If Not IsDBNull(dr.Item("SideArmPoint")) Then udtDefault.SideArmPoint = dr.Item("SideArmPoint")
                ' The null check uses ArmHoleDepth and the read uses ArmholeDepth. DataRow column
                ' lookup falls back to a case-insensitive match, so both reach the same column,
                ' and its value is stored in ArmDrop.
                If Not IsDBNull(dr.Item("ArmHoleDepth")) Then udtDefault.ArmDrop = dr.Item("ArmholeDepth")
                If Not IsDBNull(dr.Item("ShoulderLength")) Then udtDefault.ShoulderLength = dr.Item("ShoulderLength")
                If Not IsDBNull(dr.Item("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = dr.Item("SleeveHemWidth")
                If Not IsDBNull(dr.Item("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = dr.Item("SleeveElbowDepth")
                If Not IsDBNull(dr.Item("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = dr.Item("SleeveElbowCir")
                If Not IsDBNull(dr.Item("SleeveFlare")) Then udtDefault.SleeveFlare = dr.Item("SleeveFlare")
                If Not IsDBNull(dr.Item("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = dr.Item("SleeveCuffWidth")
                If Not IsDBNull(dr.Item("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = dr.Item("SleeveCuffLength")
                If Not IsDBNull(dr.Item("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = dr.Item("SleeveCapHeight")
                If Not IsDBNull(dr.Item("SleeveGathers")) Then udtDefault.SleeveGathers = dr.Item("SleeveGathers")
                If Not IsDBNull(dr.Item("SleeveHemCir")) Then udtDefault.SleeveHemCir = dr.Item("SleeveHemCir")
                ' FrontNeckDepth and BackNeckDepth fill the shorter FNeckDepth and BNeckDepth
                ' fields. These are separate from the FNeckHeight and FNeckWidth columns read
                ' further down.
                If Not IsDBNull(dr.Item("FrontNeckDepth")) Then udtDefault.FNeckDepth = dr.Item("FrontNeckDepth")
                If Not IsDBNull(dr.Item("BackNeckDepth")) Then udtDefault.BNeckDepth = dr.Item("BackNeckDepth")
                If Not IsDBNull(dr.Item("NeckPoint")) Then udtDefault.NeckPoint = dr.Item("NeckPoint")
                If Not IsDBNull(dr.Item("NeckWidth")) Then udtDefault.NeckWidth = dr.Item("NeckWidth")
                If Not IsDBNull(dr.Item("CollarWidth")) Then udtDefault.CollarWidth = dr.Item("CollarWidth")
                ' Letter order swaps between column and field: FLDart fills LFDartLength and
                ' BLDart fills LBDartLength. The FUDart and BUDart columns below fill UFDartLength
                ' and UBDartLength in the same way.
                If Not IsDBNull(dr.Item("FLDart")) Then udtDefault.LFDartLength = dr.Item("FLDart")
                If Not IsDBNull(dr.Item("BLDart")) Then udtDefault.LBDartLength = dr.Item("BLDart")
                If Not IsDBNull(dr.Item("FUDart")) Then udtDefault.UFDartLength = dr.Item("FUDart")
                If Not IsDBNull(dr.Item("BUDart")) Then udtDefault.UBDartLength = dr.Item("BUDart")
                ' The four dart-count columns fill fields prefixed Num. Each stored value must
                ' convert to that field's type, or the row throws.
                If Not IsDBNull(dr.Item("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = dr.Item("FTorsoDarts")
                If Not IsDBNull(dr.Item("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = dr.Item("BTorsoDarts")
                If Not IsDBNull(dr.Item("FWaistDarts")) Then udtDefault.NumFWaistDarts = dr.Item("FWaistDarts")
                If Not IsDBNull(dr.Item("BWaistDarts")) Then udtDefault.NumBWaistDarts = dr.Item("BWaistDarts")
                If Not IsDBNull(dr.Item("FDartPosition")) Then udtDefault.FDartPosition = dr.Item("FDartPosition")
                If Not IsDBNull(dr.Item("BDartPosition")) Then udtDefault.BDartPosition = dr.Item("BDartPosition")
                If Not IsDBNull(dr.Item("FTorsoDartPosition")) Then udtDefault.FTorsoDartPosition = dr.Item("FTorsoDartPosition")
                If Not IsDBNull(dr.Item("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = dr.Item("BTorsoDartPosition")
                ' FinLength is read twice, here into SheathFinLength and again further down into
                ' FinLength, so both fields get the same value from one column.
                If Not IsDBNull(dr.Item("FinLength")) Then udtDefault.SheathFinLength = dr.Item("FinLength")
                If Not IsDBNull(dr.Item("HemFlare")) Then udtDefault.HemFlare = dr.Item("HemFlare")
                If Not IsDBNull(dr.Item("HipDepth")) Then udtDefault.HipDepth = dr.Item("HipDepth")
                If Not IsDBNull(dr.Item("FlareDepth")) Then udtDefault.FlareDepth = dr.Item("FlareDepth")
                If Not IsDBNull(dr.Item("CfExtension")) Then udtDefault.CfExtension = dr.Item("CfExtension")
                If Not IsDBNull(dr.Item("CbExtension")) Then udtDefault.CbExtension = dr.Item("CbExtension")
                If Not IsDBNull(dr.Item("FChestLevel")) Then udtDefault.FChestLevel = dr.Item("FChestLevel")
                If Not IsDBNull(dr.Item("FChestWidth")) Then udtDefault.FChestWidth = dr.Item("FChestWidth")
                If Not IsDBNull(dr.Item("BChestLevel")) Then udtDefault.BChestLevel = dr.Item("BChestLevel")
                If Not IsDBNull(dr.Item("BChestWidth")) Then udtDefault.BChestWidth = dr.Item("BChestWidth")
                If Not IsDBNull(dr.Item("FNeckHeight")) Then udtDefault.FNeckHeight = dr.Item("FNeckHeight")
                If Not IsDBNull(dr.Item("FNeckWidth")) Then udtDefault.FNeckWidth = dr.Item("FNeckWidth")
                If Not IsDBNull(dr.Item("BNeckHeight")) Then udtDefault.BNeckHeight = dr.Item("BNeckHeight")
                If Not IsDBNull(dr.Item("BNeckWidth")) Then udtDefault.BNeckWidth = dr.Item("BNeckWidth")
                If Not IsDBNull(dr.Item("FinLength")) Then udtDefault.FinLength = dr.Item("FinLength")
                ' SSMove and SsMove differ only in case and resolve to the same column.
                If Not IsDBNull(dr.Item("SSMove")) Then udtDefault.SSMove = dr.Item("SsMove")
                If Not IsDBNull(dr.Item("CfDrop")) Then udtDefault.CfDrop = dr.Item("CfDrop")
                If Not IsDBNull(dr.Item("CbDrop")) Then udtDefault.CbDrop = dr.Item("CbDrop")
                If Not IsDBNull(dr.Item("SsDrop")) Then udtDefault.SsDrop = dr.Item("SsDrop")
                If Not IsDBNull(dr.Item("FCrotchExt")) Then udtDefault.FCrotchExt = dr.Item("FCrotchExt")
                If Not IsDBNull(dr.Item("BCrotchExt")) Then udtDefault.BCrotchExt = dr.Item("BCrotchExt")
                If Not IsDBNull(dr.Item("FCrotchBreak")) Then udtDefault.FCrotchBreak = dr.Item("FCrotchBreak")
                If Not IsDBNull(dr.Item("BCrotchBreak")) Then udtDefault.BCrotchBreak = dr.Item("BCrotchBreak")
                If Not IsDBNull(dr.Item("BCrotchCurve")) Then udtDefault.BCrotchCurve = dr.Item("BCrotchCurve")
                If Not IsDBNull(dr.Item("FCrotchCurve")) Then udtDefault.FCrotchCurve = dr.Item("FCrotchCurve")
                If Not IsDBNull(dr.Item("WildCut")) Then udtDefault.WildCut = dr.Item("WildCut")
                If Not IsDBNull(dr.Item("WaistbandWidth")) Then udtDefault.WaistbandWidth = dr.Item("WaistbandWidth")
                If Not IsDBNull(dr.Item("LowWaist")) Then udtDefault.LowWaist = dr.Item("LowWaist")
                If Not IsDBNull(dr.Item("HipShape")) Then udtDefault.HipShape = dr.Item("HipShape")
                If Not IsDBNull(dr.Item("KneeDepth")) Then udtDefault.KneeDepth = dr.Item("KneeDepth")
                If Not IsDBNull(dr.Item("KneeWidth")) Then udtDefault.KneeWidth = dr.Item("KneeWidth")
                If Not IsDBNull(dr.Item("PantFlare")) Then udtDefault.PantsFlare = dr.Item("PantFlare")
                ' InseamLength fills PantsFinLength, and PantFlare above fills PantsFlare; only
                ' the field names use the plural Pants.
                If Not IsDBNull(dr.Item("InseamLength")) Then udtDefault.PantsFinLength = dr.Item("InseamLength")
                If Not IsDBNull(dr.Item("PantHemCir")) Then udtDefault.PantHemCir = dr.Item("PantHemCir")
                If Not IsDBNull(dr.Item("PantCrotchCut")) Then udtDefault.PantCrotchCut = dr.Item("PantCrotchCut")
                If Not IsDBNull(dr.Item("PktOpen")) Then udtDefault.PktOpen = dr.Item("PktOpen")
                If Not IsDBNull(dr.Item("PktDepth")) Then udtDefault.PktDepth = dr.Item("PktDepth")
                ' PktBag fills BagDepth rather than a field named with Pkt.
                If Not IsDBNull(dr.Item("PktBag")) Then udtDefault.BagDepth = dr.Item("PktBag")
                If Not IsDBNull(dr.Item("FCrotchHeight")) Then udtDefault.FCrotchHeight = dr.Item("FCrotchHeight")
                If Not IsDBNull(dr.Item("BCrotchHeight")) Then udtDefault.BCrotchHeight = dr.Item("BCrotchHeight")
                If Not IsDBNull(dr.Item("FCrotchWidth")) Then udtDefault.FCrotchWidth = dr.Item("FCrotchWidth")
                If Not IsDBNull(dr.Item("BCrotchWidth")) Then udtDefault.BCrotchWidth = dr.Item("BCrotchWidth")

                If Not IsDBNull(dr.Item("SleeveShortLen")) Then udtDefault.SleeveShortLen = dr.Item("SleeveShortLen")
                If Not IsDBNull(dr.Item("SleeveShortHem")) Then udtDefault.SleeveShortHem = dr.Item("SleeveShortHem")
                If Not IsDBNull(dr.Item("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = dr.Item("SleeveElbowLen")
                If Not IsDBNull(dr.Item("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = dr.Item("SleeveElbowHem")
                If Not IsDBNull(dr.Item("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = dr.Item("SleeveThreeQtrLen")
                If Not IsDBNull(dr.Item("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = dr.Item("SleeveThreeQtrHem")
                If Not IsDBNull(dr.Item("SleeveWristLen")) Then udtDefault.SleeveWristLen = dr.Item("SleeveWristLen")
                If Not IsDBNull(dr.Item("SleeveWristHem")) Then udtDefault.SleeveWristHem = dr.Item("SleeveWristHem")
                ' The sleeve length option is read the same way as the lengths and hems above it.
                ' If its column is null, it stays at whatever the new Defaults holds.
                If Not IsDBNull(dr.Item("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = dr.Item("SleeveLengthOption")

                If Not IsDBNull(dr.Item("SheathShortLen")) Then udtDefault.SheathShortLen = dr.Item("SheathShortLen")
                If Not IsDBNull(dr.Item("SheathMiniLen")) Then udtDefault.SheathMiniLen = dr.Item("SheathMiniLen")
                If Not IsDBNull(dr.Item("SheathKneeLen")) Then udtDefault.SheathKneeLen = dr.Item("SheathKneeLen")
                If Not IsDBNull(dr.Item("SheathMidiLen")) Then udtDefault.SheathMidiLen = dr.Item("SheathMidiLen")
                If Not IsDBNull(dr.Item("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = dr.Item("SheathMaxiLen")
                If Not IsDBNull(dr.Item("SheathFloorLen")) Then udtDefault.SheathFloorLen = dr.Item("SheathFloorLen")
                ' SheathLengthOption and SkirtLengthOption below go into fields spelled LenOption.
                ' The sleeve and pant options keep the spelling LengthOption in their fields.
                If Not IsDBNull(dr.Item("SheathLengthOption")) Then udtDefault.SheathLenOption = dr.Item("SheathLengthOption")

                If Not IsDBNull(dr.Item("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = dr.Item("SkirtMiniLen")
                If Not IsDBNull(dr.Item("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = dr.Item("SkirtKneeLen")
                If Not IsDBNull(dr.Item("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = dr.Item("SkirtMidiLen")
                If Not IsDBNull(dr.Item("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = dr.Item("SkirtMaxiLen")
                If Not IsDBNull(dr.Item("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = dr.Item("SkirtFloorLen")
                If Not IsDBNull(dr.Item("SkirtLengthOption")) Then udtDefault.SkirtLenOption = dr.Item("SkirtLengthOption")

                ' Each PantsX column fills a PantXLen field, and each PantsXHem column fills the
                ' matching PantXHem field.
                If Not IsDBNull(dr.Item("PantsAnkle")) Then udtDefault.PantAnkleLen = dr.Item("PantsAnkle")
                If Not IsDBNull(dr.Item("PantsAnkleHem")) Then udtDefault.PantAnkleHem = dr.Item("PantsAnkleHem")
                If Not IsDBNull(dr.Item("PantsBermuda")) Then udtDefault.PantBermudaLen = dr.Item("PantsBermuda")
                If Not IsDBNull(dr.Item("PantsBermudaHem")) Then udtDefault.PantBermudaHem = dr.Item("PantsBermudaHem")
                If Not IsDBNull(dr.Item("PantsCapri")) Then udtDefault.PantCapriLen = dr.Item("PantsCapri")
                If Not IsDBNull(dr.Item("PantsCapriHem")) Then udtDefault.PantCapriHem = dr.Item("PantsCapriHem")
                If Not IsDBNull(dr.Item("PantsKnee")) Then udtDefault.PantKneeLen = dr.Item("PantsKnee")
                If Not IsDBNull(dr.Item("PantsKneeHem")) Then udtDefault.PantKneeHem = dr.Item("PantsKneeHem")
                If Not IsDBNull(dr.Item("PantsShorts")) Then udtDefault.PantShortsLen = dr.Item("PantsShorts")
                If Not IsDBNull(dr.Item("PantsShortsHem")) Then udtDefault.PantShortsHem = dr.Item("PantsShortsHem")
                If Not IsDBNull(dr.Item("PantLengthOption")) Then udtDefault.PantLengthOption = dr.Item("PantLengthOption")

                ' Notes is the last column read, so from here on udtDefault holds everything the
                ' row supplies.
                If Not IsDBNull(dr.Item("Notes")) Then udtDefault.Notes = dr.Item("Notes")


                ' Rows whose last name is Temp are read but never saved.
                If udtDefault.LastName <> "Temp" Then
                    ' Runs before both checks, so whatever conversion it makes to the garment type
                    ' is in place before any record is looked up or saved.
                    ConvertGarmentType(udtDefault.GarmentType)

                    ' A save happens only when the check returns False, so an existing design
                    ' defaults record is left as it is rather than overwritten.
                    If Not CheckforPMCDesignDefaultsRecord() Then
                        SavePMCDesignDefaultsRecord()
                    End If

                    ' Checked independently of the design record. One row can therefore add a fit
                    ' record even when its design record already existed, and the reverse.
                    If Not CheckforPMCFitDefaultsRecord() Then
                        SavePMCFitDefaultsRecord()
                    End If

                End If

                ' Keeps i in step with the For Each, so it must stay the last statement of the
                ' pass.
                i += 1

            Next

        Catch Ex As Exception
            ' GetCurrentMethod returns this method's own name, so the report names
            ' LoadPMC5DefaultsRecord without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception is handled here rather than rethrown, so the caller gets a normal
            ' return. Rows processed before the failing one have already gone through the
            ' check-and-save step, and nothing here undoes them.
            GeneralError(sProcName, Ex)
        Finally
            ' The DataTable and connection are released here; this runs on the early return as well
            ' as after an error.
            dt.Dispose()
            cnODBC.Dispose()
        End Try
    End Sub


End Module
