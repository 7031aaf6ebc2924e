' Reads every row of the Defaults table from the database named by gsChartsFrom, copies each row
' into the shared udtDefault record, and passes it on to the design and fit default save routines.
' For each row, the record is rebuilt, each non-null column is copied into its matching field, and
' rows past the Temp test go through ConvertGarmentType before the saves. Each save runs only when
' its own check routine returns False. Any exception ends the import and is handed to
' GeneralError.
Imports System.Data.SqlServerCe
Imports PMUpgradeWizard70.modGlobals
Imports PMUpgradeWizard70.modStructures

Module modImportPMT5Defaults

    ''' <summary>
    ''' Takes no arguments and returns nothing; its effects are the save routines it triggers and,
    ''' after a normal run, udtDefault holding the last row read. An empty table returns without
    ''' saving anything.
    ''' </summary>
    Friend Sub LoadPMT5DefaultsRecord()

        ' The connection is created closed. Fill opens it for the query and closes it again
        ' because it was closed beforehand, so no explicit Open or Close is needed here.
        Dim lcConn As New SqlCeConnection(gsChartsFrom)
        ' The $ type character makes this a String.
        Dim sSQL$ = ""
        Dim dt As New DataTable
        ' aRow is both the For Each variable and the target of the indexed read at the top of each
        ' pass.
        Dim aRow As DataRow
        ' i counts the passes completed so far and indexes dt.Rows inside the loop.
        Dim i As Integer = 0

        Try

            ' Every column is selected, so each name read below must exist in the table. A missing
            ' name throws on lookup and ends the import through the Catch.
            sSQL = "SELECT * FROM Defaults"
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, lcConn)
            ' Fill loads all rows into memory at once, and this routine then works only on dt
            ' without querying again.
            da.Fill(dt)

            ' With no rows there is nothing to save. Exit Sub still runs the Finally, so dt is
            ' disposed on this path too.
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            ' udtDefault starts afresh for each row, so a column that is null leaves its field
            ' empty.
            For Each aRow In dt.Rows

                ' i grows by one at the end of each pass, in step with the For Each. That makes
                ' dt.Rows(i) the same row the loop already supplied; on the third row, for
                ' example, i is 2.
                aRow = dt.Rows(i)
                ' Replacing udtDefault on each pass means the save calls below only ever see the
                ' current row's values.
                udtDefault = New Defaults

                ' Each block follows one pattern: DBNull.Value.Equals is true only for a database
                ' null, so non-null values are copied and nulls are skipped. Any conversion to the
                ' field's type happens at assignment. A value that cannot convert throws into the
                ' Catch, and all later rows are then left unread.
                If DBNull.Value.Equals(aRow("FirstName")) = False Then
                    udtDefault.FirstName = aRow("FirstName")
                End If

                If DBNull.Value.Equals(aRow("LastName")) = False Then
                    udtDefault.LastName = aRow("LastName")
                End If

                ' GarmentType is read here and later handed to ConvertGarmentType before the
                ' saves.
                If DBNull.Value.Equals(aRow("GarmentType")) = False Then
                    udtDefault.GarmentType = aRow("GarmentType")
                End If

                ' Column and field names differ in several places from here on, for example Seams
                ' to SeamAll, Facing to FacingWidth and Hem to HemWidth. When adding or renaming a
                ' column, change the name in both the test and the read.
                If DBNull.Value.Equals(aRow("Seams")) = False Then
                    udtDefault.SeamAll = aRow("Seams")
                End If

                If DBNull.Value.Equals(aRow("Facing")) = False Then
                    udtDefault.FacingWidth = aRow("Facing")
                End If

                If DBNull.Value.Equals(aRow("Hem")) = False Then
                    udtDefault.HemWidth = aRow("Hem")
                End If

                If DBNull.Value.Equals(aRow("ChestEase")) = False Then
                    udtDefault.ChestEase = aRow("ChestEase")
                End If

                If DBNull.Value.Equals(aRow("WaistEase")) = False Then
                    udtDefault.WaistEase = aRow("WaistEase")
                End If

                If DBNull.Value.Equals(aRow("HipEase")) = False Then
                    udtDefault.HipEase = aRow("HipEase")
                End If

                If DBNull.Value.Equals(aRow("CrotchEase")) = False Then
                    udtDefault.CrotchEase = aRow("CrotchEase")
                End If

                If DBNull.Value.Equals(aRow("SideArmPoint")) = False Then
                    udtDefault.SideArmPoint = aRow("SideArmPoint")
                End If

                If DBNull.Value.Equals(aRow("ShoulderPoint")) = False Then
                    udtDefault.ShoulderPoint = aRow("ShoulderPoint")
                End If

                If DBNull.Value.Equals(aRow("ShoulderLength")) = False Then
                    udtDefault.ShoulderLength = aRow("ShoulderLength")
                End If

                If DBNull.Value.Equals(aRow("ShoulderHeight")) = False Then
                    udtDefault.ShoulderHeight = aRow("ShoulderHeight")
                End If

                ' The test and the read spell this column name with different case. DataRow lookup
                ' by name falls back to a case-insensitive match, so both reach the same column as
                ' long as no two columns differ only by case. The value is stored in ArmDrop.
                If DBNull.Value.Equals(aRow("ArmHoleDepth")) = False Then
                    udtDefault.ArmDrop = aRow("ArmholeDepth")
                End If

                ' BellyAdj is stored as TummyAdj.
                If DBNull.Value.Equals(aRow("BellyAdj")) = False Then
                    udtDefault.TummyAdj = aRow("BellyAdj")
                End If

                If DBNull.Value.Equals(aRow("SleeveHemWidth")) = False Then
                    udtDefault.SleeveHemWidth = aRow("SleeveHemWidth")
                End If

                If DBNull.Value.Equals(aRow("SleeveElbowDepth")) = False Then
                    udtDefault.SleeveElbowDepth = aRow("SleeveElbowDepth")
                End If

                If DBNull.Value.Equals(aRow("SleeveElbowCir")) = False Then
                    udtDefault.SleeveElbowCir = aRow("SleeveElbowCir")
                End If

                If DBNull.Value.Equals(aRow("SleeveFlare")) = False Then
                    udtDefault.SleeveFlare = aRow("SleeveFlare")
                End If

                If DBNull.Value.Equals(aRow("SleeveCuffWidth")) = False Then
                    udtDefault.SleeveCuffWidth = aRow("SleeveCuffWidth")
                End If

                If DBNull.Value.Equals(aRow("SleeveCuffLength")) = False Then
                    udtDefault.SleeveCuffLength = aRow("SleeveCuffLength")
                End If

                If DBNull.Value.Equals(aRow("SleeveCapHeight")) = False Then
                    udtDefault.SleeveCapHeight = aRow("SleeveCapHeight")
                End If

                If DBNull.Value.Equals(aRow("SleeveGathers")) = False Then
                    udtDefault.SleeveGathers = aRow("SleeveGathers")
                End If

                If DBNull.Value.Equals(aRow("FrontNeckDepth")) = False Then
                    udtDefault.FNeckDepth = aRow("FrontNeckDepth")
                End If

                If DBNull.Value.Equals(aRow("BackNeckDepth")) = False Then
                    udtDefault.BNeckDepth = aRow("BackNeckDepth")
                End If

                If DBNull.Value.Equals(aRow("NeckPoint")) = False Then
                    udtDefault.NeckPoint = aRow("NeckPoint")
                End If

                If DBNull.Value.Equals(aRow("NeckWidth")) = False Then
                    udtDefault.NeckWidth = aRow("NeckWidth")
                End If

                If DBNull.Value.Equals(aRow("CollarWidth")) = False Then
                    udtDefault.CollarWidth = aRow("CollarWidth")
                End If

                ' The four length columns below map with their letters reordered: FLDart to
                ' LFDartLength, BLDart to LBDartLength, FUDart to UFDartLength and BUDart to
                ' UBDartLength.
                If DBNull.Value.Equals(aRow("FLDart")) = False Then
                    udtDefault.LFDartLength = aRow("FLDart")
                End If

                If DBNull.Value.Equals(aRow("BLDart")) = False Then
                    udtDefault.LBDartLength = aRow("BLDart")
                End If

                If DBNull.Value.Equals(aRow("FUDart")) = False Then
                    udtDefault.UFDartLength = aRow("FUDart")
                End If

                If DBNull.Value.Equals(aRow("BUDart")) = False Then
                    udtDefault.UBDartLength = aRow("BUDart")
                End If

                If DBNull.Value.Equals(aRow("BShoulderDart")) = False Then
                    udtDefault.BShoulderDartLength = aRow("BShoulderDart")
                End If

                If DBNull.Value.Equals(aRow("DartWidth")) = False Then
                    udtDefault.DartWidth = aRow("DartWidth")
                End If

                If DBNull.Value.Equals(aRow("FTorsoDartPosition")) = False Then
                    udtDefault.FTorsoDartPosition = aRow("FTorsoDartPosition")
                End If

                If DBNull.Value.Equals(aRow("BTorsoDartPosition")) = False Then
                    udtDefault.BTorsoDartPosition = aRow("BTorsoDartPosition")
                End If

                ' These four columns are stored in the Num fields, with FWaistDarts going to
                ' NumFWaistDarts and so on for the rest.
                If DBNull.Value.Equals(aRow("FWaistDarts")) = False Then
                    udtDefault.NumFWaistDarts = aRow("FWaistDarts")
                End If

                If DBNull.Value.Equals(aRow("BWaistDarts")) = False Then
                    udtDefault.NumBWaistDarts = aRow("BWaistDarts")
                End If

                If DBNull.Value.Equals(aRow("FTorsoDarts")) = False Then
                    udtDefault.NumFTorsoDarts = aRow("FTorsoDarts")
                End If

                If DBNull.Value.Equals(aRow("BTorsoDarts")) = False Then
                    udtDefault.NumBTorsoDarts = aRow("BTorsoDarts")
                End If

                ' UpperBackDart is stored as BackDarts.
                If DBNull.Value.Equals(aRow("UpperBackDart")) = False Then
                    udtDefault.BackDarts = aRow("UpperBackDart")
                End If

                If DBNull.Value.Equals(aRow("HipDepth")) = False Then
                    udtDefault.HipDepth = aRow("HipDepth")
                End If

                If DBNull.Value.Equals(aRow("FinLength")) = False Then
                    udtDefault.FinLength = aRow("FinLength")
                End If

                If DBNull.Value.Equals(aRow("HemFlare")) = False Then
                    udtDefault.HemFlare = aRow("HemFlare")
                End If

                If DBNull.Value.Equals(aRow("CfExtension")) = False Then
                    udtDefault.CfExtension = aRow("CfExtension")
                End If

                If DBNull.Value.Equals(aRow("CbExtension")) = False Then
                    udtDefault.CbExtension = aRow("CbExtension")
                End If

                If DBNull.Value.Equals(aRow("FChestLevel")) = False Then
                    udtDefault.FChestLevel = aRow("FChestLevel")
                End If

                If DBNull.Value.Equals(aRow("FChestWidth")) = False Then
                    udtDefault.FChestWidth = aRow("FChestWidth")
                End If

                If DBNull.Value.Equals(aRow("BChestLevel")) = False Then
                    udtDefault.BChestLevel = aRow("BChestLevel")
                End If

                If DBNull.Value.Equals(aRow("BChestWidth")) = False Then
                    udtDefault.BChestWidth = aRow("BChestWidth")
                End If

                If DBNull.Value.Equals(aRow("FNeckHeight")) = False Then
                    udtDefault.FNeckHeight = aRow("FNeckHeight")
                End If

                If DBNull.Value.Equals(aRow("FNeckWidth")) = False Then
                    udtDefault.FNeckWidth = aRow("FNeckWidth")
                End If

                If DBNull.Value.Equals(aRow("BNeckHeight")) = False Then
                    udtDefault.BNeckHeight = aRow("BNeckHeight")
                End If

                If DBNull.Value.Equals(aRow("BNeckWidth")) = False Then
                    udtDefault.BNeckWidth = aRow("BNeckWidth")
                End If
                ' Sleeve lengths come in pairs of a length column and a hem column for short,
                ' elbow, three-quarter and wrist sleeves. Each is copied to the field of the same
                ' name.
                If DBNull.Value.Equals(aRow("SleeveShortLen")) = False Then
                    udtDefault.SleeveShortLen = aRow("SleeveShortLen")
                End If

                If DBNull.Value.Equals(aRow("SleeveShortHem")) = False Then
                    udtDefault.SleeveShortHem = aRow("SleeveShortHem")
                End If

                If DBNull.Value.Equals(aRow("SleeveElbowLen")) = False Then
                    udtDefault.SleeveElbowLen = aRow("SleeveElbowLen")
                End If

                If DBNull.Value.Equals(aRow("SleeveElbowHem")) = False Then
                    udtDefault.SleeveElbowHem = aRow("SleeveElbowHem")
                End If

                If DBNull.Value.Equals(aRow("SleeveThreeQtrLen")) = False Then
                    udtDefault.SleeveThreeQtrLen = aRow("SleeveThreeQtrLen")
                End If

                If DBNull.Value.Equals(aRow("SleeveThreeQtrHem")) = False Then
                    udtDefault.SleeveThreeQtrHem = aRow("SleeveThreeQtrHem")
                End If

                If DBNull.Value.Equals(aRow("SleeveWristLen")) = False Then
                    udtDefault.SleeveWristLen = aRow("SleeveWristLen")
                End If

                If DBNull.Value.Equals(aRow("SleeveWristHem")) = False Then
                    udtDefault.SleeveWristHem = aRow("SleeveWristHem")
                End If

                ' SleeveLengthOption is copied as stored. Nothing here compares it with the length
                ' pairs above.
                If DBNull.Value.Equals(aRow("SleeveLengthOption")) = False Then
                    udtDefault.SleeveLengthOption = aRow("SleeveLengthOption")
                End If

                If DBNull.Value.Equals(aRow("FDartPosition")) = False Then
                    udtDefault.FDartPosition = aRow("FDartPosition")
                End If

                If DBNull.Value.Equals(aRow("BDartPosition")) = False Then
                    udtDefault.BDartPosition = aRow("BDartPosition")
                End If

                ' As with ArmHoleDepth, the test and the read differ only in case. They resolve to
                ' one column through the case-insensitive fallback of DataRow lookup.
                If DBNull.Value.Equals(aRow("SSMove")) = False Then
                    udtDefault.SSMove = aRow("SsMove")
                End If

                If DBNull.Value.Equals(aRow("CfDrop")) = False Then
                    udtDefault.CfDrop = aRow("CfDrop")
                End If

                If DBNull.Value.Equals(aRow("CbDrop")) = False Then
                    udtDefault.CbDrop = aRow("CbDrop")
                End If

                If DBNull.Value.Equals(aRow("SsDrop")) = False Then
                    udtDefault.SsDrop = aRow("SsDrop")
                End If

                If DBNull.Value.Equals(aRow("FCrotchExt")) = False Then
                    udtDefault.FCrotchExt = aRow("FCrotchExt")
                End If

                If DBNull.Value.Equals(aRow("BCrotchExt")) = False Then
                    udtDefault.BCrotchExt = aRow("BCrotchExt")
                End If

                If DBNull.Value.Equals(aRow("FCrotchBreak")) = False Then
                    udtDefault.FCrotchBreak = aRow("FCrotchBreak")
                End If

                If DBNull.Value.Equals(aRow("BCrotchBreak")) = False Then
                    udtDefault.BCrotchBreak = aRow("BCrotchBreak")
                End If

                If DBNull.Value.Equals(aRow("BCrotchCurve")) = False Then
                    udtDefault.BCrotchCurve = aRow("BCrotchCurve")
                End If

                If DBNull.Value.Equals(aRow("FCrotchCurve")) = False Then
                    udtDefault.FCrotchCurve = aRow("FCrotchCurve")
                End If

                If DBNull.Value.Equals(aRow("WildCut")) = False Then
                    udtDefault.WildCut = aRow("WildCut")
                End If

                If DBNull.Value.Equals(aRow("WaistbandWidth")) = False Then
                    udtDefault.WaistbandWidth = aRow("WaistbandWidth")
                End If

                If DBNull.Value.Equals(aRow("LowWaist")) = False Then
                    udtDefault.LowWaist = aRow("LowWaist")
                End If

                If DBNull.Value.Equals(aRow("HipShape")) = False Then
                    udtDefault.HipShape = aRow("HipShape")
                End If

                If DBNull.Value.Equals(aRow("KneeDepth")) = False Then
                    udtDefault.KneeDepth = aRow("KneeDepth")
                End If

                If DBNull.Value.Equals(aRow("KneeWidth")) = False Then
                    udtDefault.KneeWidth = aRow("KneeWidth")
                End If

                ' Several pants columns change name on the way in: PantFlare goes to PantsFlare
                ' and InseamLength to PantsFinLength.
                If DBNull.Value.Equals(aRow("PantFlare")) = False Then
                    udtDefault.PantsFlare = aRow("PantFlare")
                End If

                If DBNull.Value.Equals(aRow("InseamLength")) = False Then
                    udtDefault.PantsFinLength = aRow("InseamLength")
                End If

                If DBNull.Value.Equals(aRow("PantHemCir")) = False Then
                    udtDefault.PantHemCir = aRow("PantHemCir")
                End If

                If DBNull.Value.Equals(aRow("PantCrotchCut")) = False Then
                    udtDefault.PantCrotchCut = aRow("PantCrotchCut")
                End If

                If DBNull.Value.Equals(aRow("PktOpen")) = False Then
                    udtDefault.PktOpen = aRow("PktOpen")
                End If

                If DBNull.Value.Equals(aRow("PktDepth")) = False Then
                    udtDefault.PktDepth = aRow("PktDepth")
                End If

                ' PktBag is stored as BagDepth.
                If DBNull.Value.Equals(aRow("PktBag")) = False Then
                    udtDefault.BagDepth = aRow("PktBag")
                End If

                If DBNull.Value.Equals(aRow("FCrotchHeight")) = False Then
                    udtDefault.FCrotchHeight = aRow("FCrotchHeight")
                End If

                If DBNull.Value.Equals(aRow("BCrotchHeight")) = False Then
                    udtDefault.BCrotchHeight = aRow("BCrotchHeight")
                End If

                If DBNull.Value.Equals(aRow("FCrotchWidth")) = False Then
                    udtDefault.FCrotchWidth = aRow("FCrotchWidth")
                End If

                If DBNull.Value.Equals(aRow("BCrotchWidth")) = False Then
                    udtDefault.BCrotchWidth = aRow("BCrotchWidth")
                End If

                ' From here on, each PantsX column, such as PantsAnkle, is stored as PantXLen, and
                ' each PantsXHem column as PantXHem.
                If DBNull.Value.Equals(aRow("PantsAnkle")) = False Then
                    udtDefault.PantAnkleLen = aRow("PantsAnkle")
                End If

                If DBNull.Value.Equals(aRow("PantsAnkleHem")) = False Then
                    udtDefault.PantAnkleHem = aRow("PantsAnkleHem")
                End If

                If DBNull.Value.Equals(aRow("PantsBermuda")) = False Then
                    udtDefault.PantBermudaLen = aRow("PantsBermuda")
                End If

                If DBNull.Value.Equals(aRow("PantsBermudaHem")) = False Then
                    udtDefault.PantBermudaHem = aRow("PantsBermudaHem")
                End If

                If DBNull.Value.Equals(aRow("PantsCapri")) = False Then
                    udtDefault.PantCapriLen = aRow("PantsCapri")
                End If

                If DBNull.Value.Equals(aRow("PantsCapriHem")) = False Then
                    udtDefault.PantCapriHem = aRow("PantsCapriHem")
                End If

                If DBNull.Value.Equals(aRow("PantsKnee")) = False Then
                    udtDefault.PantKneeLen = aRow("PantsKnee")
                End If

                If DBNull.Value.Equals(aRow("PantsKneeHem")) = False Then
                    udtDefault.PantKneeHem = aRow("PantsKneeHem")
                End If

                If DBNull.Value.Equals(aRow("PantsShorts")) = False Then
                    udtDefault.PantShortsLen = aRow("PantsShorts")
                End If

                If DBNull.Value.Equals(aRow("PantsShortsHem")) = False Then
                    udtDefault.PantShortsHem = aRow("PantsShortsHem")
                End If

                ' This is the last column copied. Any field the saves below rely on must be set
                ' before this point.
                If DBNull.Value.Equals(aRow("PantLengthOption")) = False Then
                     udtDefault.PantLengthOption = aRow("PantLengthOption")
                End If
                
                ' Rows whose last name is "Temp" are read but never saved.
                If udtDefault.LastName <> "Temp" Then
                    ' Only rows past the Temp test reach ConvertGarmentType and the saves.
                    ' ConvertGarmentType gets the GarmentType copied above, which stays at its
                    ' fresh value when that column was null.
                    ConvertGarmentType(udtDefault.GarmentType)

                    ' The check runs again for each row that passes the Temp test, and this save
                    ' happens only when the check returns False. The design and fit checks are
                    ' separate, so one record can be saved while the other is skipped.
                    If modSavePMTDesign5Defaults.CheckforPMTDesignDefaultsRecord = False Then
                        SavePMTDesignDefaultsRecord()
                    End If

                    ' The fit defaults follow the same pattern and run after the design step for
                    ' each row.
                    If modSavePMT5FitDefaults.CheckforPMTFitDefaultsRecord = False Then
                        SavePMTFitDefaultsRecord()
                    End If
                End If

                ' i must grow on each pass that completes, saved or not, to stay aligned with the
                ' For Each position. Without it, dt.Rows(i) would keep returning the first row.
                i = i + 1

            Next

        Catch ex As Exception
            ' GetCurrentMethod().Name yields LoadPMT5DefaultsRecord, so the report names this
            ' routine without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The exception is reported but not rethrown, so this routine returns normally to its
            ' caller. Rows after the failing one are not processed.
            GeneralError(sProcName, ex)
        Finally
            ' Finally runs after a full pass, after the empty-table exit and after an error, so dt
            ' is disposed on every path.
            dt.Dispose()
        End Try

    End Sub

    
End Module
