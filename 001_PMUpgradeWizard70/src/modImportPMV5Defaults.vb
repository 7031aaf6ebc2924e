''' <summary>
''' Imports the rows of the Defaults table from the SQL Server Compact database named by
''' gsChartsFrom as design and fit default records. LoadPMV5DefaultsRecord reads the whole table
''' into a DataTable. For each row it rebuilds the shared udtDefault from the non-null columns,
''' mapping source column names onto this program's field names, and then calls the check and save
''' routines. Those routines take no arguments, so udtDefault must be fully filled before they run.
''' A failure is reported through GeneralError, and no rows after the failing one are imported.
''' </summary>
Module modImportPMV5Defaults

    ''' <summary>
    ''' Returns nothing; its effects are the records written by the save routines and the value left
    ''' in udtDefault, which afterwards holds the last row read. An empty table leaves udtDefault
    ''' untouched, while an error part-way through a row leaves it partly copied.
    ''' </summary>
    Friend Sub LoadPMV5DefaultsRecord()

        ' The connection is never opened here. The data adapter opens and closes it around Fill,
        ' and the Finally block disposes it on every exit path, including the early Exit Sub.
        Dim conWizFrom As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        ' Declared as Nothing outside Try so that the Finally block can test whether the adapter
        ' was ever built before disposing it.
        Dim da As SqlServerCe.SqlCeDataAdapter = Nothing

        ' The Using block disposes the table only after Try has finished, so the rows stay valid
        ' for the whole loop.
        Using dt As DataTable = New DataTable

            Dim dr As DataRow
            Dim iCount As Integer = 0
            Dim i As Integer = 0

            Try
                sSQL = "SELECT * FROM Defaults"

                da = New SqlServerCe.SqlCeDataAdapter(sSQL, conWizFrom)
                ' Fill loads every row at once, so the loop below works on an in-memory copy. A
                ' missing Defaults table or an unreadable source throws here into the Catch before
                ' anything is saved.
                da.Fill(dt)

                ' With no rows there is nothing to import. Leaving here still runs the Finally
                ' block, so the adapter and connection are disposed.
                If dt.Rows.Count = 0 Then
                    Exit Sub
                End If

                For Each dr In dt.Rows
                    ' dr already holds the current row from For Each, and i counts rows in step
                    ' with it, so this fetches the same row again. For example, on the third pass
                    ' i is 2, and dt.Rows(2) is the row For Each has just supplied.
                    dr = dt.Rows(i)
                    ' udtDefault is shared state that is not declared here. The check and save
                    ' calls below take no arguments, so the row reaches them through it. A fresh
                    ' instance for each row keeps values from the previous row out of fields whose
                    ' column is null in this row.
                    udtDefault = New Defaults

                    ' udtDefault starts afresh for each row and only non-null columns are copied,
                    ' so a null column leaves its field empty. Values are converted implicitly to
                    ' the field types, and a value that cannot be converted throws into the Catch.
                    If Not IsDBNull(dr("FirstName")) Then udtDefault.FirstName = dr("FirstName")
                    ' Each column is looked up by name. A name missing from the source table
                    ' throws and sends control to the Catch, which abandons this row and every
                    ' later one.
                    If Not IsDBNull(dr("LastName")) Then udtDefault.LastName = dr("LastName")
                    If Not IsDBNull(dr("GarmentType")) Then udtDefault.GarmentType = dr("GarmentType")
                    If Not IsDBNull(dr("Seams")) Then udtDefault.SeamAll = dr("Seams")
                    If Not IsDBNull(dr("Facing")) Then udtDefault.FacingWidth = dr("Facing")
                    If Not IsDBNull(dr("Hem")) Then udtDefault.HemWidth = dr("Hem")
                    If Not IsDBNull(dr("ChestEase")) Then udtDefault.ChestEase = dr("ChestEase")
                    If Not IsDBNull(dr("WaistEase")) Then udtDefault.WaistEase = dr("WaistEase")
                    If Not IsDBNull(dr("HipEase")) Then udtDefault.HipEase = dr("HipEase")
                    If Not IsDBNull(dr("CrotchEase")) Then udtDefault.CrotchEase = dr("CrotchEase")
                    If Not IsDBNull(dr("SideArmPoint")) Then udtDefault.SideArmPoint = dr("SideArmPoint")
                    If Not IsDBNull(dr("SideWaistPoint")) Then udtDefault.SideWaistPoint = dr("SideWaistPoint")
                    If Not IsDBNull(dr("SideHipPoint")) Then udtDefault.SideHipPoint = dr("SideHipPoint")
                    ' The test and the read spell the column with different case. DataRow lookup
                    ' by name falls back to a case-insensitive match when no exact match exists,
                    ' so both reach the same column. Source and field names differ here too:
                    ' ArmHoleDepth fills ArmDrop.
                    If Not IsDBNull(dr("ArmHoleDepth")) Then udtDefault.ArmDrop = dr("ArmholeDepth")
                    If Not IsDBNull(dr("ShoulderPoint")) Then udtDefault.ShoulderPoint = dr("ShoulderPoint")
                    If Not IsDBNull(dr("ShoulderLength")) Then udtDefault.ShoulderLength = dr("ShoulderLength")
                    If Not IsDBNull(dr("ShoulderHeight")) Then udtDefault.ShoulderHeight = dr("ShoulderHeight")
                    If Not IsDBNull(dr("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = dr("SleeveHemWidth")
                    If Not IsDBNull(dr("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = dr("SleeveElbowDepth")
                    If Not IsDBNull(dr("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = dr("SleeveElbowCir")
                    If Not IsDBNull(dr("SleeveFlare")) Then udtDefault.SleeveFlare = dr("SleeveFlare")
                    If Not IsDBNull(dr("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = dr("SleeveCuffWidth")
                    If Not IsDBNull(dr("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = dr("SleeveCuffLength")
                    If Not IsDBNull(dr("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = dr("SleeveCapHeight")
                    If Not IsDBNull(dr("SleeveGathers")) Then udtDefault.SleeveGathers = dr("SleeveGathers")
                    If Not IsDBNull(dr("SleeveHemCir")) Then udtDefault.SleeveHemCir = dr("SleeveHemCir")
                    If Not IsDBNull(dr("FrontNeckDepth")) Then udtDefault.FNeckDepth = dr("FrontNeckDepth")
                    If Not IsDBNull(dr("BackNeckDepth")) Then udtDefault.BNeckDepth = dr("BackNeckDepth")
                    If Not IsDBNull(dr("NeckPoint")) Then udtDefault.NeckPoint = dr("NeckPoint")
                    If Not IsDBNull(dr("NeckWidth")) Then udtDefault.NeckWidth = dr("NeckWidth")
                    If Not IsDBNull(dr("CollarWidth")) Then udtDefault.CollarWidth = dr("CollarWidth")
                    If Not IsDBNull(dr("DartOverride")) Then udtDefault.DartOverride = dr("DartOverride")
                    ' FinLength is read twice, here into SheathFinLength and further down into
                    ' FinLength, so both fields carry the same source value.
                    If Not IsDBNull(dr("FinLength")) Then udtDefault.SheathFinLength = dr("FinLength")
                    If Not IsDBNull(dr("HemFlare")) Then udtDefault.HemFlare = dr("HemFlare")
                    If Not IsDBNull(dr("HipDepth")) Then udtDefault.HipDepth = dr("HipDepth")
                    If Not IsDBNull(dr("CrotchWidth")) Then udtDefault.CrotchWidth = dr("CrotchWidth")
                    If Not IsDBNull(dr("CfExtension")) Then udtDefault.CfExtension = dr("CfExtension")
                    If Not IsDBNull(dr("CbExtension")) Then udtDefault.CbExtension = dr("CbExtension")
                    If Not IsDBNull(dr("FChestLevel")) Then udtDefault.FChestLevel = dr("FChestLevel")
                    If Not IsDBNull(dr("FChestWidth")) Then udtDefault.FChestWidth = dr("FChestWidth")
                    If Not IsDBNull(dr("BChestLevel")) Then udtDefault.BChestLevel = dr("BChestLevel")
                    If Not IsDBNull(dr("BChestWidth")) Then udtDefault.BChestWidth = dr("BChestWidth")
                    If Not IsDBNull(dr("FNeckHeight")) Then udtDefault.FNeckHeight = dr("FNeckHeight")
                    If Not IsDBNull(dr("FNeckWidth")) Then udtDefault.FNeckWidth = dr("FNeckWidth")
                    If Not IsDBNull(dr("BNeckHeight")) Then udtDefault.BNeckHeight = dr("BNeckHeight")
                    If Not IsDBNull(dr("BNeckWidth")) Then udtDefault.BNeckWidth = dr("BNeckWidth")
                    If Not IsDBNull(dr("FinLength")) Then udtDefault.FinLength = dr("FinLength")
                    ' This has the same case difference as ArmHoleDepth: SSMove is tested and
                    ' SsMove is read, and both resolve to one column.
                    If Not IsDBNull(dr("SSMove")) Then udtDefault.SSMove = dr("SsMove")
                    If Not IsDBNull(dr("CfDrop")) Then udtDefault.CfDrop = dr("CfDrop")
                    If Not IsDBNull(dr("CbDrop")) Then udtDefault.CbDrop = dr("CbDrop")
                    If Not IsDBNull(dr("SsDrop")) Then udtDefault.SsDrop = dr("SsDrop")
                    If Not IsDBNull(dr("FCrotchExt")) Then udtDefault.FCrotchExt = dr("FCrotchExt")
                    If Not IsDBNull(dr("BCrotchExt")) Then udtDefault.BCrotchExt = dr("BCrotchExt")
                    If Not IsDBNull(dr("FCrotchBreak")) Then udtDefault.FCrotchBreak = dr("FCrotchBreak")
                    If Not IsDBNull(dr("BCrotchBreak")) Then udtDefault.BCrotchBreak = dr("BCrotchBreak")
                    If Not IsDBNull(dr("BCrotchCurve")) Then udtDefault.BCrotchCurve = dr("BCrotchCurve")
                    If Not IsDBNull(dr("FCrotchCurve")) Then udtDefault.FCrotchCurve = dr("FCrotchCurve")
                    If Not IsDBNull(dr("WildCut")) Then udtDefault.WildCut = dr("WildCut")
                    If Not IsDBNull(dr("LowWaist")) Then udtDefault.LowWaist = dr("LowWaist")
                    If Not IsDBNull(dr("HipShape")) Then udtDefault.HipShape = dr("HipShape")
                    If Not IsDBNull(dr("KneeDepth")) Then udtDefault.KneeDepth = dr("KneeDepth")
                    If Not IsDBNull(dr("KneeWidth")) Then udtDefault.KneeWidth = dr("KneeWidth")
                    If Not IsDBNull(dr("PantFlare")) Then udtDefault.PantsFlare = dr("PantFlare")
                    ' InseamLength is stored as PantsFinLength. The Pant and Pants prefixes of
                    ' source and field names do not always match each other, so any new mapping
                    ' must be checked against both sides.
                    If Not IsDBNull(dr("InseamLength")) Then udtDefault.PantsFinLength = dr("InseamLength")
                    If Not IsDBNull(dr("PantHemCir")) Then udtDefault.PantHemCir = dr("PantHemCir")
                    If Not IsDBNull(dr("PantCrotchCut")) Then udtDefault.PantCrotchCut = dr("PantCrotchCut")
                    If Not IsDBNull(dr("PktOpen")) Then udtDefault.PktOpen = dr("PktOpen")
                    If Not IsDBNull(dr("PktDepth")) Then udtDefault.PktDepth = dr("PktDepth")
                    If Not IsDBNull(dr("PktBag")) Then udtDefault.BagDepth = dr("PktBag")
                    If Not IsDBNull(dr("FCrotchHeight")) Then udtDefault.FCrotchHeight = dr("FCrotchHeight")
                    If Not IsDBNull(dr("BCrotchHeight")) Then udtDefault.BCrotchHeight = dr("BCrotchHeight")
                    If Not IsDBNull(dr("FCrotchWidth")) Then udtDefault.FCrotchWidth = dr("FCrotchWidth")
                    If Not IsDBNull(dr("BCrotchWidth")) Then udtDefault.BCrotchWidth = dr("BCrotchWidth")
                    If Not IsDBNull(dr("SleeveShortLen")) Then udtDefault.SleeveShortLen = dr("SleeveShortLen")
                    If Not IsDBNull(dr("SleeveShortHem")) Then udtDefault.SleeveShortHem = dr("SleeveShortHem")
                    If Not IsDBNull(dr("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = dr("SleeveElbowLen")
                    If Not IsDBNull(dr("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = dr("SleeveElbowHem")
                    If Not IsDBNull(dr("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = dr("SleeveThreeQtrLen")
                    If Not IsDBNull(dr("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = dr("SleeveThreeQtrHem")
                    If Not IsDBNull(dr("SleeveWristLen")) Then udtDefault.SleeveWristLen = dr("SleeveWristLen")
                    If Not IsDBNull(dr("SleeveWristHem")) Then udtDefault.SleeveWristHem = dr("SleeveWristHem")
                    If Not IsDBNull(dr("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = dr("SleeveLengthOption")
                    If Not IsDBNull(dr("SheathShortLen")) Then udtDefault.SheathShortLen = dr("SheathShortLen")
                    If Not IsDBNull(dr("SheathMiniLen")) Then udtDefault.SheathMiniLen = dr("SheathMiniLen")
                    If Not IsDBNull(dr("SheathKneeLen")) Then udtDefault.SheathKneeLen = dr("SheathKneeLen")
                    If Not IsDBNull(dr("SheathMidiLen")) Then udtDefault.SheathMidiLen = dr("SheathMidiLen")
                    If Not IsDBNull(dr("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = dr("SheathMaxiLen")
                    If Not IsDBNull(dr("SheathFloorLen")) Then udtDefault.SheathFloorLen = dr("SheathFloorLen")
                    If Not IsDBNull(dr("SheathLengthOption")) Then udtDefault.SheathLenOption = dr("SheathLengthOption")
                    If Not IsDBNull(dr("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = dr("SkirtMiniLen")
                    If Not IsDBNull(dr("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = dr("SkirtKneeLen")
                    If Not IsDBNull(dr("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = dr("SkirtMidiLen")
                    If Not IsDBNull(dr("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = dr("SkirtMaxiLen")
                    If Not IsDBNull(dr("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = dr("SkirtFloorLen")
                    If Not IsDBNull(dr("SkirtLengthOption")) Then udtDefault.SkirtLenOption = dr("SkirtLengthOption")
                    If Not IsDBNull(dr("PantsAnkle")) Then udtDefault.PantAnkleLen = dr("PantsAnkle")
                    If Not IsDBNull(dr("PantsAnkleHem")) Then udtDefault.PantAnkleHem = dr("PantsAnkleHem")
                    If Not IsDBNull(dr("PantsBermuda")) Then udtDefault.PantBermudaLen = dr("PantsBermuda")
                    If Not IsDBNull(dr("PantsBermudaHem")) Then udtDefault.PantBermudaHem = dr("PantsBermudaHem")
                    If Not IsDBNull(dr("PantsCapri")) Then udtDefault.PantCapriLen = dr("PantsCapri")
                    If Not IsDBNull(dr("PantsCapriHem")) Then udtDefault.PantCapriHem = dr("PantsCapriHem")
                    If Not IsDBNull(dr("PantsKnee")) Then udtDefault.PantKneeLen = dr("PantsKnee")
                    If Not IsDBNull(dr("PantsKneeHem")) Then udtDefault.PantKneeHem = dr("PantsKneeHem")
                    If Not IsDBNull(dr("PantsShorts")) Then udtDefault.PantShortsLen = dr("PantsShorts")
                    If Not IsDBNull(dr("PantsShortsHem")) Then udtDefault.PantShortsHem = dr("PantsShortsHem")
                    If Not IsDBNull(dr("PantLengthOption")) Then udtDefault.PantLengthOption = dr("PantLengthOption")
                    If Not IsDBNull(dr("BraCupShape")) Then udtDefault.BraCupShape = dr("BraCupShape")
                    If Not IsDBNull(dr("BraHeight")) Then udtDefault.BraHeight = dr("BraHeight")
                    If Not IsDBNull(dr("BraCfWidth")) Then udtDefault.BraCfWidth = dr("BraCfWidth")
                    If Not IsDBNull(dr("BraCfHeight")) Then udtDefault.BraCfHeight = dr("BraCfHeight")
                    If Not IsDBNull(dr("BraCbHeight")) Then udtDefault.BraCbHeight = dr("BraCbHeight")
                    If Not IsDBNull(dr("BraBand")) Then udtDefault.BraBand = dr("BraBand")
                    If Not IsDBNull(dr("BraUnderarmHeight")) Then udtDefault.BraUnderarmHeight = dr("BraUnderarmHeight")
                    If Not IsDBNull(dr("FStrapOffset")) Then udtDefault.FStrapOffset = dr("FStrapOffset")
                    If Not IsDBNull(dr("BStrapOffset")) Then udtDefault.BStrapOffset = dr("BStrapOffset")
                    If Not IsDBNull(dr("Notes")) Then udtDefault.Notes = dr("Notes")

                    ' Rows whose last name is exactly Temp are read but never saved. In Visual
                    ' Basic string comparison, a LastName left as Nothing by a null column
                    ' compares equal to an empty string, so it differs from Temp and that row is
                    ' still imported.
                    If udtDefault.LastName <> "Temp" Then
                        ' This runs before the checks and saves, so whatever it does with the
                        ' garment type is done before they see udtDefault. It receives the
                        ' GarmentType copied above, or the field's default when that column was
                        ' null.
                        ConvertGarmentType(udtDefault.GarmentType)
                        ' The design record is saved only when its check returns False. The fit
                        ' check and save below follow the same rule independently, so one row can
                        ' add a design record, a fit record, both, or neither.
                        If Not CheckforPMVDesignDefaultsRecord() Then SavePMVDesignDefaultsRecord()
                        If Not CheckforPMVFitDefaultsRecord() Then SavePMVFitDefaultsRecord()
                    End If

                    ' Advances the index in step with For Each; i is only read at the top of the
                    ' loop.
                    i = i + 1

                Next

            Catch ex As Exception
                ' The name is taken by reflection where the failure is caught, so the report stays
                ' correct if the method is renamed.
                Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name

                ' GeneralError receives the method name and the exception. The loop is not
                ' resumed, so rows after the failing one are not imported, and rows processed
                ' before it are not undone here.
                GeneralError(currentMethodName, ex)

            Finally
                ' da is still Nothing if the failure came before the adapter was built, hence the
                ' test. The connection always exists because it was created before Try.
                If da IsNot Nothing Then da.Dispose()
                ' Disposing also closes the connection if an exception during Fill left it open.
                conWizFrom.Dispose()
            End Try
        End Using
    End Sub

End Module
