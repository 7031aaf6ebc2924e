''' <summary>
''' Copies pattern-default records from one SQL Server Compact database to another, one row at a
''' time, through the shared udtDefault record. LoadPMB5DefaultsRecord reads every Defaults row from
''' the gsChartsFrom database and fills a fresh udtDefault from its non-NULL columns. For each row
''' not marked Temp, it asks CheckforPMBDesignDefaultsRecord whether the gsChartsTo database already
''' has a row with the same first name, last name and garment type. Only when none exists does
''' SavePMBDesignDefaultsRecord insert those three key columns and then call
''' UpdatePMBDesignDefaultsRecord to fill the design columns, matching on the same key. The check,
''' insert and update take no arguments and read udtDefault, so it must be loaded first; each hands
''' its own errors to GeneralError with its method name and does not rethrow.
''' </summary>
Module modImportPMB5Defaults
    '=================================================================================
    '   Module: modImportPMB5Defaults (SQL version)
    '
    '=================================================================================
    Friend Function CheckforPMBDesignDefaultsRecord() As Boolean
        ' ** Purpose: Return True if a Defaults record is located; otherwise, False.
        ' ** Arguments: None
        ' ** Returns: True (boolean)
        ' **   - if the designer defaults record exists, False otherwise
        ' ** Called By: frmDfltProperties
        ' **   Calls: None
        ' ** Tables: Defaults
        ' ** Created: 05/18/99
        ' ** Revisions:
        ' ** 07/27/00 Added NULL designer fields.

        Dim cnn As New System.Data.SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim strSql As String = ""
        Dim dt As New DataTable

        ' Set before the Try so that a failed query, which the Catch handles without rethrowing,
        ' leaves the answer False. A caller such as LoadPMB5DefaultsRecord then treats the record
        ' as absent and goes on to try the insert.
        CheckforPMBDesignDefaultsRecord = False

        Try
            ' The key is first name, last name and garment type, the same three columns the insert
            ' writes and the update matches on. GarmentType is joined into the SQL text as a
            ' number, while the names go through parameters. With GarmentType 3 the text ends "AND
            ' GarmentType = 3".
            strSql = "SELECT * FROM Defaults " &
                    "WHERE FirstName = @FirstName " &
                    "AND LastName = @LastName " &
                    "AND GarmentType = " & udtDefault.GarmentType
            ' The data adapter opens the closed connection for Fill and closes it afterward, so
            ' cnn is never opened explicitly in this function.
            Dim da As New System.Data.SqlServerCe.SqlCeDataAdapter(strSql, cnn)
            ' If(..., "") turns a Nothing name into an empty string, so a source row whose name
            ' column was NULL is looked up under the empty name. The insert and update make the
            ' same substitution, so all three methods agree on the key.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            da.Fill(dt)
            ' Any number of matching rows counts as found, so duplicate keys in the destination
            ' still give True.
            If dt.Rows.Count = 0 Then
                CheckforPMBDesignDefaultsRecord = False
            Else
                CheckforPMBDesignDefaultsRecord = True
            End If
        Catch ex As Exception
            ' The method name goes with the exception to GeneralError, and the function then
            ' returns the False set before the Try.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        Finally
            ' Runs on success and on failure, so the table and connection are released either way.
            dt.Dispose()
            cnn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' A failure while reading or converting a row ends the loop there. Rows already saved stay in
    ''' the destination, because each insert and update runs as its own statement with no
    ''' surrounding transaction.
    ''' </summary>
    Friend Sub LoadPMB5DefaultsRecord()
        ' ** Purpose: Load Collection 1.
        ' ** Arguments: None
        ' ** Called By: modConvPMB5
        ' **   Calls: CheckforPMBDesignDefaultsRecord, SavePMBDesignDefaultsRecord,
        ' **          modSavePMB5FitDefaults.CheckforPMBFitDefaultsRecord,
        ' **          modSavePMB5FitDefaults.SavePMBFitDefaultsRecord
        ' ** Tables: Defaults
        ' ** Created: 05/19/99

        Dim cnn As New System.Data.SqlServerCe.SqlCeConnection(gsChartsFrom)
        Dim strSql As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        ' i counts the rows already handled, starting at 0, so dt.Rows.Item(i) in the loop returns
        ' the row the For Each is currently on.
        Dim i As Integer
        Dim da As System.Data.SqlServerCe.SqlCeDataAdapter

        Try
            strSql = "SELECT * FROM Defaults"
            da = New System.Data.SqlServerCe.SqlCeDataAdapter(strSql, cnn)
            ' Fill buffers the whole source table in memory before the loop starts. The
            ' destination writes inside the loop therefore never run while a reader on the source
            ' is still open.
            da.Fill(dt)
            '
            If dt.Rows.Count = 0 Then
                ' Exit Sub inside the Try still runs the Finally block, so an empty source table
                ' leaves the destination untouched and still disposes the table and connection.
                Exit Sub
            End If

            For Each dr In dt.Rows
                ' i is kept in step with the enumeration, so this reassignment yields the same
                ' DataRow that For Each supplied.
                dr = dt.Rows.Item(i)
                ' A new Defaults for each row means a column that is NULL in this row keeps the
                ' new instance's initial value. It does not carry over the value the previous row
                ' set.
                udtDefault = New Defaults
                ' Each column is copied only when it is not NULL. A NULL column leaves the field
                ' empty.
                If Not System.DBNull.Value.Equals(dr("FirstName")) Then udtDefault.FirstName = CStr(dr("FirstName"))
                If Not System.DBNull.Value.Equals(dr("LastName")) Then udtDefault.LastName = CStr(dr("LastName"))
                ' GarmentType is part of the destination key. If it is NULL here, the initial
                ' value of the field is used in the lookup, the insert and the update alike.
                If Not System.DBNull.Value.Equals(dr("GarmentType")) Then udtDefault.GarmentType = CInt(dr("GarmentType"))
                If Not System.DBNull.Value.Equals(dr("Seams")) Then udtDefault.SeamAll = CDbl(dr("Seams"))
                If Not System.DBNull.Value.Equals(dr("Facing")) Then udtDefault.FacingWidth = CDbl(dr("Facing"))
                If Not System.DBNull.Value.Equals(dr("Hem")) Then udtDefault.HemWidth = CDbl(dr("Hem"))
                If Not System.DBNull.Value.Equals(dr("ChestEase")) Then udtDefault.ChestEase = CDbl(dr("ChestEase"))
                If Not System.DBNull.Value.Equals(dr("WaistEase")) Then udtDefault.WaistEase = CDbl(dr("WaistEase"))
                If Not System.DBNull.Value.Equals(dr("HipEase")) Then udtDefault.HipEase = CDbl(dr("HipEase"))
                If Not System.DBNull.Value.Equals(dr("CrotchEase")) Then udtDefault.CrotchEase = CDbl(dr("CrotchEase"))
                If Not System.DBNull.Value.Equals(dr("SideArmPoint")) Then udtDefault.SideArmPoint = CDbl(dr("SideArmPoint"))
                If Not System.DBNull.Value.Equals(dr("SideWaistPoint")) Then udtDefault.SideWaistPoint = CDbl(dr("SideWaistPoint"))
                If Not System.DBNull.Value.Equals(dr("SideHipPoint")) Then udtDefault.SideHipPoint = CDbl(dr("SideHipPoint"))
                ' The NULL check names ArmHoleDepth and the read names ArmholeDepth. DataRow
                ' lookup by name falls back to a case-insensitive match when no exact match
                ' exists, so both reach the same column as long as only one column has that name.
                ' SSMove and SsMove below rely on the same rule.
                If Not System.DBNull.Value.Equals(dr("ArmHoleDepth")) Then udtDefault.ArmDrop = CDbl(dr("ArmholeDepth"))
                If Not System.DBNull.Value.Equals(dr("TummyAdj")) Then udtDefault.TummyAdj = CDbl(dr("TummyAdj"))
                If Not System.DBNull.Value.Equals(dr("ShoulderHeight")) Then udtDefault.ShoulderHeight = CDbl(dr("ShoulderHeight"))
                If Not System.DBNull.Value.Equals(dr("ShoulderLength")) Then udtDefault.ShoulderLength = CDbl(dr("ShoulderLength"))
                If Not System.DBNull.Value.Equals(dr("ShoulderPoint")) Then udtDefault.ShoulderPoint = CDbl(dr("ShoulderPoint"))
                If Not System.DBNull.Value.Equals(dr("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = CDbl(dr("SleeveHemWidth"))
                If Not System.DBNull.Value.Equals(dr("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = CDbl(dr("SleeveElbowDepth"))
                If Not System.DBNull.Value.Equals(dr("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = CDbl(dr("SleeveElbowCir"))
                ' CInt rounds rather than truncates, and halves go to the even integer: a stored
                ' 2.5 becomes 2 and 3.5 becomes 4. A value outside the Integer range throws
                ' OverflowException, which ends the whole import at the outer Catch. The same
                ' holds for every CInt column in this list.
                If Not System.DBNull.Value.Equals(dr("SleeveFlare")) Then udtDefault.SleeveFlare = CInt(dr("SleeveFlare"))
                If Not System.DBNull.Value.Equals(dr("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = CDbl(dr("SleeveCuffWidth"))
                If Not System.DBNull.Value.Equals(dr("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = CDbl(dr("SleeveCuffLength"))
                If Not System.DBNull.Value.Equals(dr("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = CDbl(dr("SleeveCapHeight"))
                If Not System.DBNull.Value.Equals(dr("SleeveGathers")) Then udtDefault.SleeveGathers = CDbl(dr("SleeveGathers"))
                If Not System.DBNull.Value.Equals(dr("SleeveHemCir")) Then udtDefault.SleeveHemCir = CDbl(dr("SleeveHemCir"))
                If Not System.DBNull.Value.Equals(dr("FrontNeckDepth")) Then udtDefault.FNeckDepth = CDbl(dr("FrontNeckDepth"))
                If Not System.DBNull.Value.Equals(dr("BackNeckDepth")) Then udtDefault.BNeckDepth = CDbl(dr("BackNeckDepth"))
                If Not System.DBNull.Value.Equals(dr("NeckPoint")) Then udtDefault.NeckPoint = CDbl(dr("NeckPoint"))
                If Not System.DBNull.Value.Equals(dr("NeckWidth")) Then udtDefault.NeckWidth = CDbl(dr("NeckWidth"))
                If Not System.DBNull.Value.Equals(dr("CollarWidth")) Then udtDefault.CollarWidth = CDbl(dr("CollarWidth"))
                If Not System.DBNull.Value.Equals(dr("FLDart")) Then udtDefault.LFDartLength = CDbl(dr("FLDart"))
                If Not System.DBNull.Value.Equals(dr("BLDart")) Then udtDefault.LBDartLength = CDbl(dr("BLDart"))
                If Not System.DBNull.Value.Equals(dr("FUDart")) Then udtDefault.UFDartLength = CDbl(dr("FUDart"))
                If Not System.DBNull.Value.Equals(dr("BUDart")) Then udtDefault.UBDartLength = CDbl(dr("BUDart"))
                If Not System.DBNull.Value.Equals(dr("BShoulderDart")) Then udtDefault.BShoulderDartLength = CDbl(dr("BShoulderDart"))
                If Not System.DBNull.Value.Equals(dr("DartOverride")) Then udtDefault.DartOverride = CDbl(dr("DartOverride"))
                If Not System.DBNull.Value.Equals(dr("ShldBust")) Then udtDefault.ShldBust = CDbl(dr("ShldBust"))
                If Not System.DBNull.Value.Equals(dr("BustApex")) Then udtDefault.BustApex = CDbl(dr("BustApex"))
                ' The dart counts are read as whole numbers. UpdatePMBDesignDefaultsRecord does
                ' not write them, so whatever reaches the destination for these fields does not
                ' come from the UPDATE in this module.
                If Not System.DBNull.Value.Equals(dr("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = CInt(dr("FTorsoDarts"))
                If Not System.DBNull.Value.Equals(dr("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = CInt(dr("BTorsoDarts"))
                If Not System.DBNull.Value.Equals(dr("FWaistDarts")) Then udtDefault.NumFWaistDarts = CInt(dr("FWaistDarts"))
                If Not System.DBNull.Value.Equals(dr("BWaistDarts")) Then udtDefault.NumBWaistDarts = CInt(dr("BWaistDarts"))
                If Not System.DBNull.Value.Equals(dr("FDartPosition")) Then udtDefault.FDartPosition = CDbl(dr("FDartPosition"))
                If Not System.DBNull.Value.Equals(dr("BDartPosition")) Then udtDefault.BDartPosition = CDbl(dr("BDartPosition"))
                If Not System.DBNull.Value.Equals(dr("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = CDbl(dr("BTorsoDartPosition"))
                If Not System.DBNull.Value.Equals(dr("UpperBackDart")) Then udtDefault.BackDarts = CInt(dr("UpperBackDart"))
                If Not System.DBNull.Value.Equals(dr("SheathFinLength")) Then udtDefault.SheathFinLength = CInt(dr("SheathFinLength"))
                If Not System.DBNull.Value.Equals(dr("FinLength")) Then udtDefault.FinLength = CInt(dr("FinLength"))
                If Not System.DBNull.Value.Equals(dr("HemFlare")) Then udtDefault.HemFlare = CInt(dr("HemFlare"))
                If Not System.DBNull.Value.Equals(dr("HipDepth")) Then udtDefault.HipDepth = CDbl(dr("HipDepth"))
                If Not System.DBNull.Value.Equals(dr("FlareDepth")) Then udtDefault.FlareDepth = CInt(dr("FlareDepth"))
                If Not System.DBNull.Value.Equals(dr("CfExtension")) Then udtDefault.CfExtension = CDbl(dr("CfExtension"))
                If Not System.DBNull.Value.Equals(dr("CbExtension")) Then udtDefault.CbExtension = CDbl(dr("CbExtension"))
                If Not System.DBNull.Value.Equals(dr("FChestLevel")) Then udtDefault.FChestLevel = CDbl(dr("FChestLevel"))
                If Not System.DBNull.Value.Equals(dr("FChestWidth")) Then udtDefault.FChestWidth = CDbl(dr("FChestWidth"))
                If Not System.DBNull.Value.Equals(dr("BChestLevel")) Then udtDefault.BChestLevel = CDbl(dr("BChestLevel"))
                If Not System.DBNull.Value.Equals(dr("BChestWidth")) Then udtDefault.BChestWidth = CDbl(dr("BChestWidth"))
                If Not System.DBNull.Value.Equals(dr("FNeckHeight")) Then udtDefault.FNeckHeight = CDbl(dr("FNeckHeight"))
                If Not System.DBNull.Value.Equals(dr("FNeckWidth")) Then udtDefault.FNeckWidth = CDbl(dr("FNeckWidth"))
                If Not System.DBNull.Value.Equals(dr("BNeckHeight")) Then udtDefault.BNeckHeight = CDbl(dr("BNeckHeight"))
                If Not System.DBNull.Value.Equals(dr("BNeckWidth")) Then udtDefault.BNeckWidth = CDbl(dr("BNeckWidth"))
                If Not System.DBNull.Value.Equals(dr("SSMove")) Then udtDefault.SSMove = CDbl(dr("SsMove"))
                If Not System.DBNull.Value.Equals(dr("CfDrop")) Then udtDefault.CfDrop = CDbl(dr("CfDrop"))
                If Not System.DBNull.Value.Equals(dr("CbDrop")) Then udtDefault.CbDrop = CDbl(dr("CbDrop"))
                If Not System.DBNull.Value.Equals(dr("SsDrop")) Then udtDefault.SsDrop = CDbl(dr("SsDrop"))
                If Not System.DBNull.Value.Equals(dr("FCrotchExt")) Then udtDefault.FCrotchExt = CDbl(dr("FCrotchExt"))
                If Not System.DBNull.Value.Equals(dr("BCrotchExt")) Then udtDefault.BCrotchExt = CDbl(dr("BCrotchExt"))
                If Not System.DBNull.Value.Equals(dr("FCrotchBreak")) Then udtDefault.FCrotchBreak = CDbl(dr("FCrotchBreak"))
                If Not System.DBNull.Value.Equals(dr("BCrotchBreak")) Then udtDefault.BCrotchBreak = CDbl(dr("BCrotchBreak"))
                If Not System.DBNull.Value.Equals(dr("BCrotchCurve")) Then udtDefault.BCrotchCurve = CInt(dr("BCrotchCurve"))
                If Not System.DBNull.Value.Equals(dr("FCrotchCurve")) Then udtDefault.FCrotchCurve = CInt(dr("FCrotchCurve"))
                ' CBool turns a numeric 0 into False and any other number into True.
                If Not System.DBNull.Value.Equals(dr("WildCut")) Then udtDefault.WildCut = CBool(dr("WildCut"))
                If Not System.DBNull.Value.Equals(dr("WaistbandWidth")) Then udtDefault.WaistbandWidth = CDbl(dr("WaistbandWidth"))
                If Not System.DBNull.Value.Equals(dr("LowWaist")) Then udtDefault.LowWaist = CDbl(dr("LowWaist"))
                If Not System.DBNull.Value.Equals(dr("HipShape")) Then udtDefault.HipShape = CDbl(dr("HipShape"))
                If Not System.DBNull.Value.Equals(dr("KneeDepth")) Then udtDefault.KneeDepth = CDbl(dr("KneeDepth"))
                If Not System.DBNull.Value.Equals(dr("KneeWidth")) Then udtDefault.KneeWidth = CDbl(dr("KneeWidth"))
                If Not System.DBNull.Value.Equals(dr("PantFlare")) Then udtDefault.PantsFlare = CInt(dr("PantFlare"))
                If Not System.DBNull.Value.Equals(dr("InseamLength")) Then udtDefault.PantsFinLength = CInt(dr("InseamLength"))
                If Not System.DBNull.Value.Equals(dr("PantHemCir")) Then udtDefault.PantHemCir = CInt(dr("PantHemCir"))
                If Not System.DBNull.Value.Equals(dr("PantCrotchCut")) Then udtDefault.PantCrotchCut = CInt(dr("PantCrotchCut"))
                If Not System.DBNull.Value.Equals(dr("PktOpen")) Then udtDefault.PktOpen = CDbl(dr("PktOpen"))
                If Not System.DBNull.Value.Equals(dr("PktDepth")) Then udtDefault.PktDepth = CDbl(dr("PktDepth"))
                ' The field name BagDepth differs from the column name PktBag.
                ' UpdatePMBDesignDefaultsRecord writes BagDepth back to PktBag, so renaming either
                ' side means changing this read and that SET item together.
                If Not System.DBNull.Value.Equals(dr("PktBag")) Then udtDefault.BagDepth = CDbl(dr("PktBag"))
                If Not System.DBNull.Value.Equals(dr("FCrotchHeight")) Then udtDefault.FCrotchHeight = CDbl(dr("FCrotchHeight"))
                If Not System.DBNull.Value.Equals(dr("BCrotchHeight")) Then udtDefault.BCrotchHeight = CDbl(dr("BCrotchHeight"))
                If Not System.DBNull.Value.Equals(dr("FCrotchWidth")) Then udtDefault.FCrotchWidth = CDbl(dr("FCrotchWidth"))
                If Not System.DBNull.Value.Equals(dr("BCrotchWidth")) Then udtDefault.BCrotchWidth = CDbl(dr("BCrotchWidth"))
                If Not System.DBNull.Value.Equals(dr("SleeveShortLen")) Then udtDefault.SleeveShortLen = CDbl(dr("SleeveShortLen"))
                If Not System.DBNull.Value.Equals(dr("SleeveShortHem")) Then udtDefault.SleeveShortHem = CDbl(dr("SleeveShortHem"))
                If Not System.DBNull.Value.Equals(dr("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = CDbl(dr("SleeveElbowLen"))
                If Not System.DBNull.Value.Equals(dr("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = CDbl(dr("SleeveElbowHem"))
                If Not System.DBNull.Value.Equals(dr("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = CDbl(dr("SleeveThreeQtrLen"))
                If Not System.DBNull.Value.Equals(dr("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = CDbl(dr("SleeveThreeQtrHem"))
                If Not System.DBNull.Value.Equals(dr("SleeveWristLen")) Then udtDefault.SleeveWristLen = CDbl(dr("SleeveWristLen"))
                If Not System.DBNull.Value.Equals(dr("SleeveWristHem")) Then udtDefault.SleeveWristHem = CDbl(dr("SleeveWristHem"))
                If Not System.DBNull.Value.Equals(dr("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = CInt(dr("SleeveLengthOption"))
                If Not System.DBNull.Value.Equals(dr("SheathShortLen")) Then udtDefault.SheathShortLen = CInt(dr("SheathShortLen"))
                If Not System.DBNull.Value.Equals(dr("SheathMiniLen")) Then udtDefault.SheathMiniLen = CInt(dr("SheathMiniLen"))
                If Not System.DBNull.Value.Equals(dr("SheathKneeLen")) Then udtDefault.SheathKneeLen = CInt(dr("SheathKneeLen"))
                If Not System.DBNull.Value.Equals(dr("SheathMidiLen")) Then udtDefault.SheathMidiLen = CInt(dr("SheathMidiLen"))
                If Not System.DBNull.Value.Equals(dr("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = CInt(dr("SheathMaxiLen"))
                If Not System.DBNull.Value.Equals(dr("SheathFloorLen")) Then udtDefault.SheathFloorLen = CInt(dr("SheathFloorLen"))
                ' SheathLengthOption is stored in SheathLenOption, and SkirtLengthOption below is
                ' stored in SkirtLenOption. The update maps them back to the longer column names.
                If Not System.DBNull.Value.Equals(dr("SheathLengthOption")) Then udtDefault.SheathLenOption = CInt(dr("SheathLengthOption"))
                If Not System.DBNull.Value.Equals(dr("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = CInt(dr("SkirtMiniLen"))
                If Not System.DBNull.Value.Equals(dr("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = CInt(dr("SkirtKneeLen"))
                If Not System.DBNull.Value.Equals(dr("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = CInt(dr("SkirtMidiLen"))
                If Not System.DBNull.Value.Equals(dr("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = CInt(dr("SkirtMaxiLen"))
                If Not System.DBNull.Value.Equals(dr("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = CInt(dr("SkirtFloorLen"))
                If Not System.DBNull.Value.Equals(dr("SkirtLengthOption")) Then udtDefault.SkirtLenOption = CInt(dr("SkirtLengthOption"))
                ' The pant length columns PantsAnkle, PantsBermuda, PantsCapri, PantsKnee and
                ' PantsShorts are stored in fields ending in Len. They are read as whole numbers,
                ' while their hem columns are read as Double.
                If Not System.DBNull.Value.Equals(dr("PantsAnkle")) Then udtDefault.PantAnkleLen = CInt(dr("PantsAnkle"))
                If Not System.DBNull.Value.Equals(dr("PantsAnkleHem")) Then udtDefault.PantAnkleHem = CDbl(dr("PantsAnkleHem"))
                If Not System.DBNull.Value.Equals(dr("PantsBermuda")) Then udtDefault.PantBermudaLen = CInt(dr("PantsBermuda"))
                If Not System.DBNull.Value.Equals(dr("PantsBermudaHem")) Then udtDefault.PantBermudaHem = CDbl(dr("PantsBermudaHem"))
                If Not System.DBNull.Value.Equals(dr("PantsCapri")) Then udtDefault.PantCapriLen = CInt(dr("PantsCapri"))
                If Not System.DBNull.Value.Equals(dr("PantsCapriHem")) Then udtDefault.PantCapriHem = CDbl(dr("PantsCapriHem"))
                If Not System.DBNull.Value.Equals(dr("PantsKnee")) Then udtDefault.PantKneeLen = CInt(dr("PantsKnee"))
                If Not System.DBNull.Value.Equals(dr("PantsKneeHem")) Then udtDefault.PantKneeHem = CDbl(dr("PantsKneeHem"))
                If Not System.DBNull.Value.Equals(dr("PantsShorts")) Then udtDefault.PantShortsLen = CInt(dr("PantsShorts"))
                If Not System.DBNull.Value.Equals(dr("PantsShortsHem")) Then udtDefault.PantShortsHem = CDbl(dr("PantsShortsHem"))
                If Not System.DBNull.Value.Equals(dr("PantLengthOption")) Then udtDefault.PantLengthOption = CInt(dr("PantLengthOption"))
                ' Notes is the only free-text value copied. The update passes it as a parameter,
                ' so quotes or commas inside it cannot break the statement.
                If Not System.DBNull.Value.Equals(dr("Notes")) Then udtDefault.Notes = CStr(dr("Notes"))
                ' Rows with the last name "Temp" are still read into udtDefault above, though
                ' nothing is written for them.
                If udtDefault.LastName <> "Temp" Then
                    ' A destination row that already has this key is left as it is, because the
                    ' design columns are written only right after a fresh insert. Running the
                    ' import again therefore does not overwrite values the destination already
                    ' holds.
                    If Not CheckforPMBDesignDefaultsRecord() Then
                        SavePMBDesignDefaultsRecord()
                    End If
                    ' The fit check runs whatever the design check found, so a key whose design
                    ' row already exists can still get a fit record. Both checks and saves run
                    ' before the next iteration replaces udtDefault.
                    If Not modSavePMB5FitDefaults.CheckforPMBFitDefaultsRecord() Then
                        modSavePMB5FitDefaults.SavePMBFitDefaultsRecord()
                    End If
                End If
                ' Advancing i after every row, Temp or not, keeps Item(i) aligned with the next
                ' enumerated row.
                i = i + 1
            Next dr
        Catch ex As Exception
            ' The design check, insert and update handle failures of their own SQL, so those do
            ' not end the loop. An exception that does reach this handler, such as a failed source
            ' read or a column conversion, stops the remaining rows from being processed.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        Finally
            ' The source connection can be disposed once the loop ends, because every destination
            ' method creates and closes its own connection from gsChartsTo.
            dt.Dispose()
            cnn.Dispose()
        End Try
    End Sub

    Friend Sub SavePMBDesignDefaultsRecord()
        ' ** Purpose: Add a Defaults record.
        ' ** Arguments: None
        ' ** Returns: Nothing
        ' ** Called By: LoadPMB5DefaultsRecord
        ' **   Calls: UpdatePMBDesignDefaultsRecord
        ' ** Tables: Defaults
        ' ** Created: 05/18/99
        ' ** Revisions:
        ' ** 07/08/99 Changed the variables named "ChestLevel"
        ' **                                           to "ChestPoint"
        ' **                                       and "BackLevel"
        ' **                                           to "BackPoint"
        ' ** 07/27/00 Added NULL designer fields.
        ' **                Subdivided it into two sections (INSERT and Update)
        ' **                so that the code will skip the Update Version, if
        ' **                it fails.

        Dim cnn As New System.Data.SqlServerCe.SqlCeConnection(gsChartsTo)
        ' The command is tied to its own connection and has to be opened explicitly below.
        ' ExecuteNonQuery, unlike the adapter Fill used by the check, does not open the connection
        ' itself.
        Dim cmd As New System.Data.SqlServerCe.SqlCeCommand
        Dim strSql As String = Nothing
        Try
            cmd.Connection = cnn
            cnn.Open()

            ' Only the three key columns are inserted, and every other column takes its table
            ' default until the update sets it. With GarmentType 2 the text ends "VALUES
            ' (@FirstName, @LastName, 2)".
            strSql = "INSERT INTO Defaults(FirstName, LastName, GarmentType) " &
                    "VALUES (@FirstName, @LastName" &
                    ", " & udtDefault.GarmentType & ")"
            cmd.CommandText = strSql
            ' The same Nothing-to-empty substitution as the check is used, so a row inserted under
            ' an empty name is found again by a later check and by the update.
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' If this insert fails for any reason, including a key that already exists, the error
            ' goes to GeneralError and control still reaches the update after the Try block.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        Finally
            ' The connection is closed before the update, which opens a separate connection of its
            ' own to the same database.
            cnn.Close()
        End Try

        ' Called outside the Try so the update runs even when the insert threw. When no row
        ' matches the key, the UPDATE changes zero rows and raises no error, so nothing signals
        ' that the design values were not stored.
        UpdatePMBDesignDefaultsRecord()
    End Sub


    Friend Sub UpdatePMBDesignDefaultsRecord()
        ' ** Purpose: Update the Designer fields in the Defaults record.
        ' ** Arguments: None
        ' ** Returns: Nothing
        ' ** Called By: SavePMBDesignDefaultsRecord
        ' **   Calls: None
        ' ** Tables: Defaults
        ' ** Created: 07/27/00

        Dim cnn As New System.Data.SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmd As New System.Data.SqlServerCe.SqlCeCommand
        Dim strSql As String = Nothing

        Try
            ' The command is bound to cnn and the connection is opened before the long statement
            ' is built, mirroring the insert.
            cmd.Connection = cnn
            cnn.Open()

            ' Numbers are formatted with the invariant culture, so the decimal separator is always
            ' a period. A seam value of 0.625 is written as 0.625 even where the current culture
            ' would print 0,625, which would split into two items in the comma-separated SET list
            ' and break the statement. The SET list covers design options only; ease, dart, neck
            ' depth and crotch-extension values loaded by LoadPMB5DefaultsRecord are not written
            ' here. Several column names differ from their fields, such as PantFlare from
            ' PantsFlare and PantsAnkle from PantAnkleLen.
            strSql = "UPDATE Defaults " &
                    "SET Seams = " & udtDefault.SeamAll.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", Facing = " & udtDefault.FacingWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", Hem = " & udtDefault.HemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveFlare = " & udtDefault.SleeveFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveGathers = " & udtDefault.SleeveGathers.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", CollarWidth = " & udtDefault.CollarWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", HemFlare = " & udtDefault.HemFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", FlareDepth = " & udtDefault.FlareDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", CfExtension = " & udtDefault.CfExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", CbExtension = " & udtDefault.CbExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", WaistFit = " & udtDefault.WaistFit.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", KneeDepth = " & udtDefault.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", KneeWidth = " & udtDefault.KneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantFlare = " & udtDefault.PantsFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantHemCir = " & udtDefault.PantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PktOpen = " & udtDefault.PktOpen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PktDepth = " & udtDefault.PktDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PktBag = " & udtDefault.BagDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantLengthOption = " & udtDefault.PantLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathShortLen = " & udtDefault.SheathShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SheathLengthOption = " & udtDefault.SheathLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsAnkle = " & udtDefault.PantAnkleLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsBermuda = " & udtDefault.PantBermudaLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsCapri = " & udtDefault.PantCapriLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsCapriHem = " & udtDefault.PantCapriHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsKnee = " & udtDefault.PantKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsKneeHem = " & udtDefault.PantKneeHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsShorts = " & udtDefault.PantShortsLen.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", PantsShortsHem = " & udtDefault.PantShortsHem.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                        ", Notes = @Notes " &
                    "WHERE FirstName = @FirstName " &
                    "AND LastName = @LastName " &
                    "AND GarmentType = " & udtDefault.GarmentType

            ' The WHERE clause uses the same three-part key as the check and the insert, so the
            ' row just inserted by SavePMBDesignDefaultsRecord is the one that gets these values.
            cmd.CommandText = strSql
            ' Notes and both names are passed as parameters, with Nothing replaced by an empty
            ' string, so quotes in them cannot alter the statement and the key matches what the
            ' insert wrote.
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Every row with this key is updated, so duplicate keys in the destination would all
            ' receive the same design values.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' As in the other methods, a failed update is reported through GeneralError and not
            ' rethrown, so SavePMBDesignDefaultsRecord and the import loop carry on.
            GeneralError(strProc, ex)
        Finally
            ' Closing in Finally leaves the connection closed whether the update succeeded or
            ' failed.
            cnn.Close()
        End Try
    End Sub

End Module
