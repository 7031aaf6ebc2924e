Imports System.Data.Common
Imports System.Data.SqlServerCe

''' <summary>
''' Copies fit-default rows from the database named by gsChartsFrom into the one named by
''' gsChartsTo. The three routines pass each row through the shared udtDefault rather than through
''' parameters, so SavePMB6FitDefaultsRecord and UpdatePMB6FitDefaultsRecord write whatever
''' udtDefault holds when they are called. Each copied row is written in two steps: an insert of the
''' key columns, then an update of every other column.
''' </summary>
Module modPM6FitDefaultsDBRecords
    ''' <summary>
    ''' Reads every FitDefaults row from the source database. For each row it fills a fresh
    ''' udtDefault and, unless the row is skipped by the test at the end of the loop, writes it to
    ''' the destination. One Try wraps the whole loop, so a missing column or a failed conversion in
    ''' any row is reported once through GeneralError, and the rows after it are not copied.
    ''' </summary>
    Friend Sub LoadPMB6FitDefaultsRecord()
        ' The connection is never opened here; Fill opens a closed connection itself and closes it
        ' again when it finishes.
        Dim ChartConnection As New SqlCeConnection(gsChartsFrom)
        Dim sSQL As String = ""
        Dim FitDefaultsTable As New DataTable
        Dim drFitDefault As DataRow
        Dim iRow As Integer
        Try
            sSQL = "SELECT * FROM FitDefaults"
            Using Adapter As New SqlCeDataAdapter(sSQL, ChartConnection)
                ' Disposes the SELECT command the adapter built from sSQL once the fill is done.
                ' The adapter itself is disposed by the outer Using.
                Using Adapter.SelectCommand
                    Adapter.Fill(FitDefaultsTable)
                End Using
            End Using
            ' Rows.Count is converted to Boolean, so any nonzero count counts as True. An empty
            ' table skips the loop, nothing is written, and no error is raised.
            If FitDefaultsTable.Rows.Count Then
                ' A copy is written from inside this loop, so each row is written before the next
                ' row is read.
                For Each drFitDefault In FitDefaultsTable.Rows
                    ' iRow starts at 0 and goes up by one at the end of each pass. Rows(iRow) is
                    ' therefore the same row the For Each has just given, and this reassignment
                    ' changes nothing as long as the two stay in step.
                    drFitDefault = FitDefaultsTable.Rows(iRow)
                    ' A new Defaults is made for every row. Without it, a column that is DBNull in
                    ' this row would keep the value left over from the previous row. With it, such
                    ' a field keeps whatever New Defaults starts it with.
                    udtDefault = New Defaults
                    With udtDefault
                        ' Each field is set only when its column is not DBNull. A null column
                        ' never reaches CStr, CDbl, CInt or CBool, which would throw on DBNull.
                        If Not DBNull.Value.Equals(drFitDefault.Item("FirstName")) Then udtDefault.FirstName = CStr(drFitDefault.Item("FirstName"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("LastName")) Then udtDefault.LastName = CStr(drFitDefault.Item("LastName"))
                        ' GarmentType is one of the three values that later pick out the
                        ' destination row, together with FirstName and LastName.
                        If Not DBNull.Value.Equals(drFitDefault.Item("GarmentType")) Then udtDefault.GarmentType = CInt(drFitDefault.Item("GarmentType"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("ChestEase")) Then udtDefault.ChestEase = CDbl(drFitDefault.Item("ChestEase"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("WaistEase")) Then udtDefault.WaistEase = CDbl(drFitDefault.Item("WaistEase"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("HipEase")) Then udtDefault.HipEase = CDbl(drFitDefault.Item("HipEase"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("CrotchEase")) Then udtDefault.CrotchEase = CDbl(drFitDefault.Item("CrotchEase"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SideArmPoint")) Then udtDefault.SideArmPoint = CDbl(drFitDefault.Item("SideArmPoint"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SideWaistPoint")) Then udtDefault.SideWaistPoint = CDbl(drFitDefault.Item("SideWaistPoint"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SideHipPoint")) Then udtDefault.SideHipPoint = CDbl(drFitDefault.Item("SideHipPoint"))
                        ' This test uses "ArmHoleDepth" but the read uses "ArmholeDepth". DataRow
                        ' lookup by name falls back to a case-insensitive match, so both reach the
                        ' same column. The value is stored in ArmDrop, which the update writes
                        ' back to ArmHoleDepth.
                        If Not DBNull.Value.Equals(drFitDefault.Item("ArmHoleDepth")) Then udtDefault.ArmDrop = CDbl(drFitDefault.Item("ArmholeDepth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("TummyAdj")) Then udtDefault.TummyAdj = CDbl(drFitDefault.Item("TummyAdj"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("ShoulderHeight")) Then udtDefault.ShoulderHeight = CDbl(drFitDefault.Item("ShoulderHeight"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("ShoulderPoint")) Then udtDefault.ShoulderPoint = CDbl(drFitDefault.Item("ShoulderPoint"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FNeckDepth")) Then udtDefault.FNeckDepth = CDbl(drFitDefault.Item("FNeckDepth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BNeckDepth")) Then udtDefault.BNeckDepth = CDbl(drFitDefault.Item("BNeckDepth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("NeckPoint")) Then udtDefault.NeckPoint = CDbl(drFitDefault.Item("NeckPoint"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("NeckWidth")) Then udtDefault.NeckWidth = CDbl(drFitDefault.Item("NeckWidth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("NeckSplit")) Then udtDefault.NeckSplit = CDbl(drFitDefault.Item("NeckSplit"))
                        ' Several columns go into fields with other names: FLDart to LFDartLength,
                        ' BLDart to LBDartLength, FUDart to UFDartLength and BUDart to
                        ' UBDartLength. The update maps them back the same way, so the two lists
                        ' must be changed together.
                        If Not DBNull.Value.Equals(drFitDefault.Item("FLDart")) Then udtDefault.LFDartLength = CDbl(drFitDefault.Item("FLDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BLDart")) Then udtDefault.LBDartLength = CDbl(drFitDefault.Item("BLDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FUDart")) Then udtDefault.UFDartLength = CDbl(drFitDefault.Item("FUDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BUDart")) Then udtDefault.UBDartLength = CDbl(drFitDefault.Item("BUDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BShoulderDart")) Then udtDefault.BShoulderDartLength = CDbl(drFitDefault.Item("BShoulderDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("DartOverride")) Then udtDefault.DartOverride = CDbl(drFitDefault.Item("DartOverride"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("ShldBust")) Then udtDefault.ShldBust = CDbl(drFitDefault.Item("ShldBust"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BustApex")) Then udtDefault.BustApex = CDbl(drFitDefault.Item("BustApex"))
                        ' The four dart-count columns are converted with CInt. CInt rounds to the
                        ' nearest whole number and sends halves to the even one, so a stored 2.5
                        ' becomes 2 and 3.5 becomes 4.
                        If Not DBNull.Value.Equals(drFitDefault.Item("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = CInt(drFitDefault.Item("FTorsoDarts"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = CInt(drFitDefault.Item("BTorsoDarts"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FWaistDarts")) Then udtDefault.NumFWaistDarts = CInt(drFitDefault.Item("FWaistDarts"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BWaistDarts")) Then udtDefault.NumBWaistDarts = CInt(drFitDefault.Item("BWaistDarts"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FDartPosition")) Then udtDefault.FDartPosition = CDbl(drFitDefault.Item("FDartPosition"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BDartPosition")) Then udtDefault.BDartPosition = CDbl(drFitDefault.Item("BDartPosition"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = CDbl(drFitDefault.Item("BTorsoDartPosition"))
                        ' UpperBackDart is stored as an Integer in BDarts, not as a Double like
                        ' the other dart values.
                        If Not DBNull.Value.Equals(drFitDefault.Item("UpperBackDart")) Then udtDefault.BDarts = CInt(drFitDefault.Item("UpperBackDart"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FChestLevel")) Then udtDefault.FChestLevel = CDbl(drFitDefault.Item("FChestLevel"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FChestWidth")) Then udtDefault.FChestWidth = CDbl(drFitDefault.Item("FChestWidth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BChestLevel")) Then udtDefault.BChestLevel = CDbl(drFitDefault.Item("BChestLevel"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BChestWidth")) Then udtDefault.BChestWidth = CDbl(drFitDefault.Item("BChestWidth"))
                        ' "SSMove" and "SsMove" differ only in case and resolve to the same column
                        ' by the same case-insensitive fallback.
                        If Not DBNull.Value.Equals(drFitDefault.Item("SSMove")) Then udtDefault.SSMove = CDbl(drFitDefault.Item("SsMove"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("PantHemMove")) Then udtDefault.PantHemMove = CDbl(drFitDefault.Item("PantHemMove"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("CfDrop")) Then udtDefault.CfDrop = CDbl(drFitDefault.Item("CfDrop"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("CbDrop")) Then udtDefault.CbDrop = CDbl(drFitDefault.Item("CbDrop"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SsDrop")) Then udtDefault.SsDrop = CDbl(drFitDefault.Item("SsDrop"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FCrotchExt")) Then udtDefault.FCrotchExt = CDbl(drFitDefault.Item("FCrotchExt"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BCrotchExt")) Then udtDefault.BCrotchExt = CDbl(drFitDefault.Item("BCrotchExt"))
                        ' CBool turns a nonzero number into True and zero into False. It also
                        ' accepts the strings "True" and "False".
                        If Not DBNull.Value.Equals(drFitDefault.Item("WildCut")) Then udtDefault.WildCut = CBool(drFitDefault.Item("WildCut"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("HipDepth")) Then udtDefault.HipDepth = CDbl(drFitDefault.Item("HipDepth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("LowWaist")) Then udtDefault.LowWaist = CDbl(drFitDefault.Item("LowWaist"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("HipShape")) Then udtDefault.HipShape = CDbl(drFitDefault.Item("HipShape"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FCrotchHeight")) Then udtDefault.FCrotchHeight = CDbl(drFitDefault.Item("FCrotchHeight"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BCrotchHeight")) Then udtDefault.BCrotchHeight = CDbl(drFitDefault.Item("BCrotchHeight"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("FCrotchWidth")) Then udtDefault.FCrotchWidth = CDbl(drFitDefault.Item("FCrotchWidth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("BCrotchWidth")) Then udtDefault.BCrotchWidth = CDbl(drFitDefault.Item("BCrotchWidth"))
                        ' FinLength, PantLength and PantHemCir are also converted with CInt, with
                        ' the same rounding: a stored 30.5 becomes 30. SleeveLength, SleeveHemCir,
                        ' KneeDepth and KneeWidth keep their fractions as Doubles.
                        If Not DBNull.Value.Equals(drFitDefault.Item("FinLength")) Then udtDefault.ShellFinLength = CInt(drFitDefault.Item("FinLength"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SleeveLength")) Then udtDefault.ShellSleeveLength = CDbl(drFitDefault.Item("SleeveLength"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("SleeveHemCir")) Then udtDefault.ShellSleeveHemCir = CDbl(drFitDefault.Item("SleeveHemCir"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("KneeDepth")) Then udtDefault.ShellKneeDepth = CDbl(drFitDefault.Item("KneeDepth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("KneeWidth")) Then udtDefault.ShellKneeWidth = CDbl(drFitDefault.Item("KneeWidth"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("PantLength")) Then udtDefault.ShellPantLength = CInt(drFitDefault.Item("PantLength"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("PantHemCir")) Then udtDefault.ShellPantHemCir = CInt(drFitDefault.Item("PantHemCir"))
                        If Not DBNull.Value.Equals(drFitDefault.Item("Notes")) Then udtDefault.FitNotes = CStr(drFitDefault.Item("Notes"))
                        ' A row is copied only when its LastName is not "Temp" and
                        ' CheckforPMBFitDefaultsRecord returns False. A null LastName leaves the
                        ' field Nothing, and VB compares Nothing as an empty string, so such a row
                        ' passes the first test. Because And does not short-circuit,
                        ' CheckforPMBFitDefaultsRecord is called even for "Temp" rows.
                        If udtDefault.LastName <> "Temp" And Not CheckforPMBFitDefaultsRecord() Then
                            ' The save inserts the row and then runs the update itself, so nothing
                            ' more is needed here for this row.
                            Call SavePMB6FitDefaultsRecord()
                        End If
                    End With
                    ' Keeps iRow in step with the For Each so that the lookup at the top of the
                    ' loop lands on the same row.
                    iRow += 1
                Next
            End If
        Catch ex As Exception
            ' GetCurrentMethod().Name gives "LoadPMB6FitDefaultsRecord", so GeneralError reports
            ' which routine failed along with the exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs on success and on error alike. It releases the table and the source connection
            ' even when the loop stopped partway.
            FitDefaultsTable.Dispose()
            ChartConnection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a new destination row holding only FirstName, LastName and GarmentType from
    ''' udtDefault, then fills in every other column through UpdatePMB6FitDefaultsRecord. The update
    ''' finds its row by those same three values, so the insert must come first or the update has no
    ''' row to change.
    ''' </summary>
    Friend Sub SavePMB6FitDefaultsRecord()
        ' gsChartsTo is the destination database, while the load reads from gsChartsFrom.
        Dim ChartConnection As New SqlCeConnection(gsChartsTo)
        Dim cmdInsert As New SqlCeCommand
        Dim sInsertCommand As String = Nothing
        Try
            cmdInsert.Connection = ChartConnection
            ChartConnection.Open()
            ' GarmentType is an Integer and is written straight into the SQL text as a number. The
            ' two names are passed as parameters.
            sInsertCommand = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " &
                                                  "VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"
            cmdInsert.CommandText = sInsertCommand
            ' If() replaces a name that is Nothing with an empty string, so the parameter always
            ' carries a string value. The update builds its WHERE values the same way, so both
            ' statements agree on the row.
            cmdInsert.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdInsert.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            cmdInsert.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cmdInsert.Dispose()
            ' Closes the connection whether or not the insert succeeded.
            ChartConnection.Close()
        End Try
        ' This call sits after End Try, so the update runs even when the insert failed and was
        ' reported. If no matching row exists, the update changes nothing and raises no error.
        Call UpdatePMB6FitDefaultsRecord()
    End Sub
    ''' <summary>
    ''' Writes every field of udtDefault except the three key values into the destination row whose
    ''' FirstName, LastName and GarmentType match udtDefault. Every row matching those three values
    ''' is updated. When none match, zero rows change and no error is raised.
    ''' </summary>
    Friend Sub UpdatePMB6FitDefaultsRecord()
        Dim ChartConnection As New SqlCeConnection(gsChartsTo)
        Dim cmdUpdate As New SqlCeCommand
        Dim sUpdateCommand As String = Nothing
        Try
            cmdUpdate.Connection = ChartConnection
            ChartConnection.Open()
            ' Each number is written into the SQL text with InvariantCulture, so a Double always
            ' uses a period. In a culture that writes 1.5 as "1,5", the comma would split the SET
            ' list and break the statement. The column list here must match the fields the load
            ' fills in. DartWidth is written from udtDefault.DartWidth, which the load never sets,
            ' so it carries whatever New Defaults gives it.
            sUpdateCommand = "UPDATE FitDefaults SET ChestEase = " & CStr(udtDefault.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", WaistEase = " & CStr(udtDefault.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", HipEase = " & CStr(udtDefault.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", CrotchEase = " & CStr(udtDefault.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", SideArmPoint = " & CStr(udtDefault.SideArmPoint.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", SideWaistPoint = " & CStr(udtDefault.SideWaistPoint.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", SideHipPoint = " & CStr(udtDefault.SideHipPoint.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", TummyAdj = " & CStr(udtDefault.TummyAdj.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", ArmHoleDepth = " & CStr(udtDefault.ArmDrop.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", ShoulderHeight = " & CStr(udtDefault.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", ShoulderPoint = " & CStr(udtDefault.ShoulderPoint.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FNeckDepth = " & CStr(udtDefault.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BNeckDepth = " & CStr(udtDefault.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", NeckPoint = " & CStr(udtDefault.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", NeckWidth = " & CStr(udtDefault.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", NeckSplit = " & CStr(udtDefault.NeckSplit.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", FLDart = " & CStr(udtDefault.LFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", BLDart = " & CStr(udtDefault.LBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", FUDart = " & CStr(udtDefault.UFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", BUDart = " & CStr(udtDefault.UBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BShoulderDart = " & CStr(udtDefault.BShoulderDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", DartOverride = " & CStr(udtDefault.DartOverride.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", DartWidth = " & CStr(udtDefault.DartWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", ShldBust = " & CStr(udtDefault.ShldBust.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BustApex = " & CStr(udtDefault.BustApex.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FTorsoDarts = " & CStr(udtDefault.NumFTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BTorsoDarts = " & CStr(udtDefault.NumBTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FWaistDarts = " & CStr(udtDefault.NumFWaistDarts.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BWaistDarts = " & CStr(udtDefault.NumBWaistDarts.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FDartPosition = " & CStr(udtDefault.FDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BDartPosition = " & CStr(udtDefault.BDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", BTorsoDartPosition = " & CStr(udtDefault.BTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", UpperBackDart = " & CStr(udtDefault.BDarts.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", HipDepth = " & CStr(udtDefault.HipDepth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", FChestLevel = " & CStr(udtDefault.FChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FChestWidth = " & CStr(udtDefault.FChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BChestLevel = " & CStr(udtDefault.BChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", BChestWidth = " & CStr(udtDefault.BChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", SSMove = " & CStr(udtDefault.SSMove.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", PantHemMove = " & CStr(udtDefault.PantHemMove.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", CfDrop = " & CStr(udtDefault.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", CbDrop = " & CStr(udtDefault.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", SsDrop = " & CStr(udtDefault.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FCrotchExt = " & CStr(udtDefault.FCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BCrotchExt = " & CStr(udtDefault.BCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", WildCut = '" & udtDefault.WildCut & "', LowWaist = " & CStr(udtDefault.LowWaist.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", HipShape = " & CStr(udtDefault.HipShape.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FCrotchHeight = " & CStr(udtDefault.FCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BCrotchHeight = " & CStr(udtDefault.BCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FCrotchWidth = " & CStr(udtDefault.FCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", BCrotchWidth = " & CStr(udtDefault.BCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", FinLength = " & CStr(udtDefault.ShellFinLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", KneeDepth = " & CStr(udtDefault.ShellKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", KneeWidth = " & CStr(udtDefault.ShellKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", PantLength = " & CStr(udtDefault.ShellPantLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", PantHemCir = " & CStr(udtDefault.ShellPantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", SleeveLength = " & CStr(udtDefault.ShellSleeveLength.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", SleeveHemCir = " & CStr(udtDefault.ShellSleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture)) &
                                                ", Notes = @Notes" & " WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType
            ' The finished statement has three placeholders (@Notes, @FirstName and @LastName),
            ' and each gets a value below. All other values are already part of the text.
            cmdUpdate.CommandText = sUpdateCommand
            ' Notes that are Nothing are stored as an empty string, not left unset.
            cmdUpdate.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            ' These name values are built exactly as in the insert, so the WHERE clause finds the
            ' row that was just inserted.
            cmdUpdate.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmdUpdate.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' The count of affected rows is not checked, so updating zero rows looks the same as
            ' updating one.
            cmdUpdate.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Releases the command and closes the connection even if building or running the
            ' statement threw.
            cmdUpdate.Dispose()
            ChartConnection.Close()
        End Try
    End Sub
End Module
