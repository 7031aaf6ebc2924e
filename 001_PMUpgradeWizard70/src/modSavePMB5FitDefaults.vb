' Stores the fit defaults held in udtDefault in the FitDefaults table of the database named by
' gsChartsTo, keyed by first name, last name and garment type. One function reports whether a row
' with that key already exists. The insert routine creates a row holding only the key, then hands
' off to the update routine, which writes every fit column onto the rows with that key. All three
' read the shared udtDefault, so it must be filled before any call. Errors go to GeneralError and
' are not thrown to the caller.
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Reflection
Module modSavePMB5FitDefaults

    ''' <summary>
    ''' Returns True when at least one FitDefaults row matches the key in udtDefault. On any failure
    ''' the error is reported and False comes back, because the return value was set to False before
    ''' the Try and the Catch leaves it unchanged. A caller therefore cannot tell a missing row from
    ''' a failed query.
    ''' </summary>
    Friend Function CheckforPMBFitDefaultsRecord() As Boolean

        Dim Conn As New SqlCeConnection(gsChartsTo)
        Dim sql As String = ""
        Dim dt As New DataTable

        CheckforPMBFitDefaultsRecord = False

        Try

            sql = "SELECT * FROM FitDefaults " &
       "WHERE FirstName = @FirstName AND " &
       "LastName = @LastName AND " &
       "GarmentType = " & udtDefault.GarmentType

            Dim da As New SqlCeDataAdapter(sql, Conn)
            ' A Nothing name is bound as an empty string, the same way the insert and update bind
            ' it, so a row written with a missing name is still found here.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Fill opens a closed connection itself and closes it again afterwards, which is why
            ' no explicit Open appears in this function.
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                Return False
            End If

            Return True

        Catch ex As Exception

            ' GetCurrentMethod supplies this routine's own name, so the error report identifies
            ' where the failure happened.
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        Finally

            ' Runs after the early Return statements as well as after a caught error, so the table
            ' and connection are released on every path.
            dt.Dispose()
            Conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Creates the row with only the key columns, then fills in every other column through
    ''' UpdatePMBFitDefaultsRecord. This routine makes no existence check of its own;
    ''' CheckforPMBFitDefaultsRecord is the routine that answers whether the key is already stored.
    ''' </summary>
    Friend Sub SavePMBFitDefaultsRecord()

        Dim Conn As New SqlCeConnection(gsChartsTo)
        Dim Cmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try

            Cmd.Connection = Conn
            Conn.Open()

            ' GarmentType is placed straight into the SQL text, as in the select and update, so
            ' all three statements match on the same literal value.
            sql = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) " &
            "VALUES (@FirstName, " &
            "@LastName, " &
            "" & udtDefault.GarmentType & ")"

            Cmd.CommandText = sql
            Cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            Cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        Finally

            ' The connection is closed whether or not the insert succeeded, before the update
            ' opens its own connection.
            Conn.Close()

        End Try

        ' The call sits after the Try block, so the update runs even when the insert raised and
        ' was reported. In that case it changes something only if a row with this key already
        ' existed.
        UpdatePMBFitDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Overwrites all fit columns of every row whose first name, last name and garment type match
    ''' udtDefault. If no row matches, ExecuteNonQuery changes zero rows and nothing signals it, so
    ''' the row has to exist first, as the insert routine ensures.
    ''' </summary>
    Friend Sub UpdatePMBFitDefaultsRecord()

        Dim Conn As New SqlCeConnection(gsChartsTo)
        Dim Cmd As New SqlCeCommand
        Dim sql As String = Nothing

        Try

            Cmd.Connection = Conn
            Conn.Open()

            ' Each numeric field is formatted with InvariantCulture so that a decimal always uses
            ' a period. Under a comma-decimal culture, 1.5 would otherwise become 1,5, and the
            ' comma would split it into two entries of the SET list. Several columns take fields
            ' with other names, for example ArmHoleDepth from ArmDrop and FLDart from
            ' LFDartLength, so a new column has to be matched by hand between the table and
            ' udtDefault.
            sql = "UPDATE FitDefaults " &
            "SET ChestEase = " & udtDefault.ChestEase.ToString(CultureInfo.InvariantCulture) & ", " &
                "WaistEase = " & udtDefault.WaistEase.ToString(CultureInfo.InvariantCulture) & ", " &
                "HipEase = " & udtDefault.HipEase.ToString(CultureInfo.InvariantCulture) & ", " &
                "CrotchEase = " & udtDefault.CrotchEase.ToString(CultureInfo.InvariantCulture) & ", " &
                "SideArmPoint = " & udtDefault.SideArmPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                "SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                "SideHipPoint = " & udtDefault.SideHipPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                "TummyAdj = " & udtDefault.TummyAdj.ToString(CultureInfo.InvariantCulture) & ", " &
                "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                "ShoulderLength = " & udtDefault.ShoulderLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                "FNeckDepth = " & udtDefault.FNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                "BNeckDepth = " & udtDefault.BNeckDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                "NeckPoint = " & udtDefault.NeckPoint.ToString(CultureInfo.InvariantCulture) & ", " &
                "NeckWidth = " & udtDefault.NeckWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "FLDart = " & udtDefault.LFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "BLDart = " & udtDefault.LBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "FUDart = " & udtDefault.UFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "BUDart = " & udtDefault.UBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "BShoulderDart = " & udtDefault.BShoulderDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "DartOverride = " & udtDefault.DartOverride.ToString(CultureInfo.InvariantCulture) & ", " &
                "ShldBust = " & udtDefault.ShldBust.ToString(CultureInfo.InvariantCulture) & ", " &
                "BustApex = " & udtDefault.BustApex.ToString(CultureInfo.InvariantCulture) & ", " &
                "FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                "BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                "FWaistDarts = " & udtDefault.NumFWaistDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                "BWaistDarts = " & udtDefault.NumBWaistDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                "FDartPosition = " & udtDefault.FDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                "BDartPosition = " & udtDefault.BDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                "BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                "UpperBackDart = " & udtDefault.BackDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                "HipDepth = " & udtDefault.HipDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                "FChestLevel = " & udtDefault.FChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
                "FChestWidth = " & udtDefault.FChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "BChestLevel = " & udtDefault.BChestLevel.ToString(CultureInfo.InvariantCulture) & ", " &
                "BChestWidth = " & udtDefault.BChestWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "SSMove = " & udtDefault.SSMove.ToString(CultureInfo.InvariantCulture) & ", " &
                "CfDrop = " & udtDefault.CfDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                "CbDrop = " & udtDefault.CbDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                "SsDrop = " & udtDefault.SsDrop.ToString(CultureInfo.InvariantCulture) & ", " &
                "FCrotchExt = " & udtDefault.FCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
                "BCrotchExt = " & udtDefault.BCrotchExt.ToString(CultureInfo.InvariantCulture) & ", " &
                "FCrotchBreak = " & udtDefault.FCrotchBreak.ToString(CultureInfo.InvariantCulture) & ", " &
                "BCrotchBreak = " & udtDefault.BCrotchBreak.ToString(CultureInfo.InvariantCulture) & ", " &
                "BCrotchCurve = " & udtDefault.BCrotchCurve.ToString(CultureInfo.InvariantCulture) & ", " &
                "FCrotchCurve = " & udtDefault.FCrotchCurve.ToString(CultureInfo.InvariantCulture) & ", " &
                "WildCut = @WildCut, " &
                "LowWaist = " & udtDefault.LowWaist.ToString(CultureInfo.InvariantCulture) & ", " &
                "HipShape = " & udtDefault.HipShape.ToString(CultureInfo.InvariantCulture) & ", " &
                "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "FinLength = " & udtDefault.ShellFinLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                "PantLength = " & udtDefault.ShellPantLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(CultureInfo.InvariantCulture) & ", " &
                "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                "Notes = @Notes " &
            "WHERE FirstName = @FirstName AND " &
            "LastName = @LastName AND " &
            "GarmentType = " & udtDefault.GarmentType

            Cmd.CommandText = sql
            ' Only the text values are bound as parameters. WildCut is first converted with CStr,
            ' and any value that is Nothing is bound as an empty string, keeping the key
            ' comparison consistent with the insert and the existence check.
            Cmd.Parameters.AddWithValue("@WildCut", If(CStr(udtDefault.WildCut), ""))
            Cmd.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            Cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            Cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            Cmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            ' The error is reported rather than rethrown, so the caller carries on without knowing
            ' whether the fit values were saved.
            GeneralError(strProcName, ex)

        Finally

            ' Close runs on success and failure alike, so a failed update does not leave this
            ' connection open.
            Conn.Close()

        End Try

    End Sub

End Module
