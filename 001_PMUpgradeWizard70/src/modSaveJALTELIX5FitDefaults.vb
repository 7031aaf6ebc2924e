' Keeps one FitDefaults row per first name, last name and garment type, taking both the key and
' the stored values from the shared udtDefault and reaching the database through the gsChartsTo
' connection string. CheckforJALTELIXFitDefaultsRecord reports whether a row with the current key
' exists. SaveJALTELIXFitDefaultsRecord creates a row holding only the key and then calls
' UpdateJALTELIXFitDefaultsRecord, which writes the fit columns into the rows with that key.
' Update on its own changes nothing when no row has the key, so Check is what separates a new key
' from an existing one. Each method builds its own connection and passes exceptions to
' GeneralError instead of letting them reach the caller.
Imports System.Data.SqlServerCe

Module modSaveJALTELIX5FitDefaults

    ''' <summary>
    ''' Procedure that search if JALTELIX Default record exists.
    ''' </summary>
    ''' <returns>Return Boolean value</returns>
    Friend Function CheckforJALTELIXFitDefaultsRecord() As Boolean
        ' The connection is never opened here, because SqlCeDataAdapter.Fill opens a closed
        ' connection for the duration of the fill and closes it again.
        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sSQL As String = ""
        ' Only the row count of this table is used; the column values fetched by SELECT * are
        ' never read.
        Dim dtJalteLixDefaults As New DataTable
        ' ReSharper disable once RedundantAssignment
        Dim bFitDefaultsRecordExist As Boolean = False

        Try
            ' The names are bound as parameters while GarmentType is written into the statement
            ' text, so this key is the same three columns that Save inserts and Update targets.
            sSQL = "SELECT * FROM FitDefaults " & _
                   "WHERE FirstName = @FirstName" & _
                   " AND LastName = @LastName" & _
                   " AND GarmentType = " & udtDefault.GarmentType

            ' fill  DataTable / dataadapter
            Dim oAdapt As New SqlCeDataAdapter(sSQL, cnChartsTo)
            ' A Nothing name is sent as an empty string, as Save and Update also do, so a record
            ' stored for a missing name is found again by that same empty value.
            oAdapt.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            oAdapt.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            oAdapt.Fill(dtJalteLixDefaults)

            ' Any count of one or more counts as existing, so duplicate rows for one key look the
            ' same as a single row.
            If dtJalteLixDefaults.Rows.Count = 0 Then
                bFitDefaultsRecordExist = False
            Else
                bFitDefaultsRecordExist = True
            End If

        Catch exErr As Exception
            Dim sErrStr As String

            ' The method's own name identifies the failure for GeneralError; afterwards the
            ' function falls through and returns False, so a database error reads the same as no
            ' record.
            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' This runs on both paths; the result is already held in the Boolean returned below.
            dtJalteLixDefaults.Dispose()
        End Try

        Return bFitDefaultsRecordExist
    End Function

    ''' <summary>
    ''' Procedure that inset a record in the JALTELIXFitDefaults table.
    ''' </summary>
    Friend Sub SaveJALTELIXFitDefaultsRecord()

        ' Inserts only the key columns; UpdateJALTELIXFitDefaultsRecord writes the values afterwards.
        ' No check for an existing row is made here.
        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sqlCeCommand As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sqlCeCommand.Connection = cnChartsTo
            ' The explicit Open is needed because ExecuteNonQuery, unlike the adapter's Fill,
            ' requires an open connection.
            cnChartsTo.Open()

            ' GarmentType is concatenated as a literal using its default string conversion, while
            ' the two names are bound as parameters so quote characters in a name are passed as
            ' data, not as statement text.
            sSQL = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " & _
                   "VALUES (@FirstName" & _
                   ", @LastName" & _
                   ", " & udtDefault.GarmentType & ")"

            sqlCeCommand.CommandText = sSQL
            sqlCeCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            sqlCeCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' The affected-row count is ignored; a failure here goes to GeneralError and execution
            ' still continues to the Update call after the Finally block.
            sqlCeCommand.ExecuteNonQuery()

        Catch exErr As Exception
            Dim sErrStr As String

            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' Closing here releases this connection before Update opens a new one with the same
            ' connection string.
            cnChartsTo.Close()
            sqlCeCommand.Dispose()
            cnChartsTo.Dispose()
        End Try

        ' Runs whether or not the insert succeeded: after a fresh key row it fills in the values,
        ' and after a failed insert it changes any row already holding this key, or none.
        Call UpdateJALTELIXFitDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Procedure that update the fields values in the JALTELIXFitDefaults table.
    ''' </summary>
    Friend Sub UpdateJALTELIXFitDefaultsRecord()

        ' Update opens its own connection, so it can be called directly for a key that Check has
        ' already found.
        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sqlCeCommand As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sqlCeCommand.Connection = cnChartsTo
            cnChartsTo.Open()

            ' Each numeric value is formatted with the invariant culture so decimals are written
            ' with a point; for example an ease of 1.5 on a machine whose culture writes 1,5 would
            ' otherwise add a stray item to the SET list. Several columns take properties of other
            ' names, such as ArmHoleDepth from ArmDrop, Notes from FitNotes, and FinLength through
            ' SleeveHemCir from the Shell properties, so a rename must be matched on both sides.
            sSQL = "UPDATE FitDefaults SET " & _
                "ChestEase = " & udtDefault.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", WaistEase = " & udtDefault.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", HipEase = " & udtDefault.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CrotchEase = " & udtDefault.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ZeroEase = @ZeroEase" & _
                ", SideArmPoint = " & udtDefault.SideArmPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SideHipPoint = " & udtDefault.SideHipPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ArmHoleDepth = " & udtDefault.ArmDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", TummyAdj = " & udtDefault.TummyAdj.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ShoulderLength = " & udtDefault.ShoulderLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FNeckDepth = " & udtDefault.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BNeckDepth = " & udtDefault.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", NeckPoint = " & udtDefault.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", NeckWidth = " & udtDefault.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", DartOverride = " & udtDefault.DartOverride.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", ShldBust = " & udtDefault.ShldBust.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BustApex = " & udtDefault.BustApex.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SSMove = " & udtDefault.SSMove.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CfDrop = " & udtDefault.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CbDrop = " & udtDefault.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SsDrop = " & udtDefault.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FCrotchExt = " & udtDefault.FCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BCrotchExt = " & udtDefault.BCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FCrotchBreak = " & udtDefault.FCrotchBreak.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BCrotchBreak = " & udtDefault.BCrotchBreak.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BCrotchCurve = " & udtDefault.BCrotchCurve.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FCrotchCurve = " & udtDefault.FCrotchCurve.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", WildCut = @WildCut" & _
                ", HipShape = " & udtDefault.HipShape.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", LowWaist = " & udtDefault.LowWaist.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", HipDepth = " & udtDefault.HipDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FChestLevel = " & udtDefault.FChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FChestWidth = " & udtDefault.FChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BChestLevel = " & udtDefault.BChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BChestWidth = " & udtDefault.BChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FinLength = " & udtDefault.ShellFinLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", KneeDepth = " & udtDefault.ShellKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", KneeWidth = " & udtDefault.ShellKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantLength = " & udtDefault.ShellPantLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantHemCir = " & udtDefault.ShellPantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveLength = " & udtDefault.ShellSleeveLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", Notes = @Notes" & _
                " WHERE FirstName = @FirstName" & _
                " AND LastName = @LastName" & _
                " AND GarmentType = " & udtDefault.GarmentType

            ' The parameters below are added in the order their placeholders appear in the
            ' statement: ZeroEase, WildCut, Notes, then the two key names.
            sqlCeCommand.CommandText = sSQL
            ' ZeroEase and WildCut go in as their text; a Nothing Notes is stored as an empty string.
            sqlCeCommand.Parameters.AddWithValue("@ZeroEase", If(CStr(udtDefault.ZeroEase), ""))
            sqlCeCommand.Parameters.AddWithValue("@WildCut", If(CStr(udtDefault.WildCut), ""))
            sqlCeCommand.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            ' The key names are coalesced exactly as in Check and Save, so the WHERE clause finds
            ' the row those methods created for a Nothing name.
            sqlCeCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            sqlCeCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' When no row has the key the statement affects zero rows without raising an error,
            ' and the count is not examined, so nothing is written and nothing is reported.
            sqlCeCommand.ExecuteNonQuery()

        Catch exErr As Exception
            Dim sErrStr As String

            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' Cleanup runs after success and after GeneralError alike, so the connection does not
            ' stay open whichever way the update ends.
            cnChartsTo.Close()
            sqlCeCommand.Dispose()
            cnChartsTo.Dispose()
        End Try

    End Sub

End Module
