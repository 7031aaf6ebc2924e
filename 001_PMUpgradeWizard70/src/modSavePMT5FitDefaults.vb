''' <summary>
''' Keeps one fit-default row for each first name, last name and garment type in the FitDefaults
''' table of the SQL Server Compact database at the connection string gsChartsTo, and takes every
''' value from the shared udtDefault structure. The lookup tells whether a row with that key exists.
''' The save path inserts a row that holds only the key and then hands over to the update, which
''' writes the remaining columns into the matching row. The UPDATE changes nothing when no row
''' matches, so the row must exist before the update can store anything, and the lookup lets a
''' caller choose between the save path and a direct update. Each method opens its own connection
''' and passes any exception to GeneralError with its own name instead of rethrowing it.
''' </summary>
Module modSavePMT5FitDefaults

    ''' <summary>
    ''' Returns True when one or more rows match the key, so duplicate rows still give True. Returns
    ''' False when none match or when the query throws.
    ''' </summary>
    Friend Function CheckforPMTFitDefaultsRecord() As Boolean

        ' checks to see if a fit default record exists

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim sSelect As String = ""
        Dim dtSelect As New DataTable

        ' Sets the return value in advance because the Catch block has no Return: after
        ' GeneralError runs, the function falls through and yields this False.
        CheckforPMTFitDefaultsRecord = False

        Try

            ' The names go in as parameters while GarmentType is joined into the text. This is the
            ' same key the insert and the update below use.
            sSelect = "SELECT * FROM FitDefaults WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            Dim da As New SqlServerCe.SqlCeDataAdapter(sSelect, Conn)
            ' If(..., "") turns a Nothing name into an empty string, so a missing name is searched
            ' for as "" rather than passed as Nothing.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Fill opens the closed connection itself and closes it again afterwards, which is why
            ' this method never calls Open or Close.
            da.Fill(dtSelect)

            If dtSelect.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Dim sCurrentProcedure As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sCurrentProcedure, ex)
        Finally
            ' Runs on both Return paths and after an error, and releases the table once the row
            ' count has been read.
            dtSelect.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Creates the key row that UpdatePMTFitDefaultsRecord needs, because that update can only
    ''' change a row that already exists.
    ''' </summary>
    Friend Sub SavePMTFitDefaultsRecord()

        ' saves the PMG default record

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sInsert As String = vbNullString

        Try
            cmd.Connection = Conn
            Conn.Open()

            ' there are no defaults for the firstname and lastname in the defaults table, so add it.  all other data is left set to zero

            sInsert = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            cmd.CommandText = sInsert
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentProcedure As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sCurrentProcedure, ex)
        Finally
            ' Closes the connection whether or not the insert succeeded; Close on a connection
            ' that never opened does not throw.
            Conn.Close()
        End Try
        ' Sits outside the Try, so the update runs even when the insert raised an error. It opens
        ' its own connection because this one is already closed.
        UpdatePMTFitDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Overwrites every fit column of the row whose first name, last name and garment type match
    ''' udtDefault. With no matching row the statement affects zero rows and raises no error, so
    ''' nothing is stored.
    ''' </summary>
    Friend Sub UpdatePMTFitDefaultsRecord()

        ' saves the user entered defaults

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sUpdate As String = vbNullString

        Try
            cmd.Connection = Conn
            Conn.Open()

            ' Numbers are written as literals formatted with the invariant culture, so the decimal
            ' separator is always a period: a ChestEase of 1.5 becomes "1.5", whereas a culture
            ' using commas would give "1,5" and that comma would split the SET list. ZeroEase and
            ' WildCut are wrapped in single quotes as text literals. Several columns take fields
            ' with other names, for example ArmHoleDepth from ArmDrop, FLDart from LFDartLength,
            ' UpperBackDart from BackDarts, and FinLength through SleeveHemCir from the Shell
            ' fields.
            sUpdate = "UPDATE FitDefaults SET " _
            & "ChestEase = " & udtDefault.ChestEase.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "WaistEase = " & udtDefault.WaistEase.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "HipEase = " & udtDefault.HipEase.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CrotchEase = " & udtDefault.CrotchEase.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "ZeroEase = '" & udtDefault.ZeroEase & "', " _
            & "SideArmPoint = " & udtDefault.SideArmPoint.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "ShoulderLength = " & udtDefault.ShoulderLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "TummyAdj = " & udtDefault.TummyAdj.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FNeckDepth = " & udtDefault.FNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BNeckDepth = " & udtDefault.BNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "NeckPoint = " & udtDefault.NeckPoint.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "NeckWidth = " & udtDefault.NeckWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FLDart = " & udtDefault.LFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BLDart = " & udtDefault.LBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FUDart = " & udtDefault.UFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BUDart = " & udtDefault.UBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BShoulderDart = " & udtDefault.BShoulderDartLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "DartWidth = " & udtDefault.DartWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FTorsoDartPosition = " & udtDefault.FTorsoDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FWaistDarts = " & udtDefault.NumFWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BWaistDarts = " & udtDefault.NumBWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FDartPosition = " & udtDefault.FDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BDartPosition = " & udtDefault.BDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "UpperBackDart = " & udtDefault.BackDarts.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SSMove = " & udtDefault.SSMove.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CfDrop = " & udtDefault.CfDrop.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CbDrop = " & udtDefault.CbDrop.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SsDrop = " & udtDefault.SsDrop.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FCrotchExt = " & udtDefault.FCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BCrotchExt = " & udtDefault.BCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FCrotchBreak = " & udtDefault.FCrotchBreak.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BCrotchBreak = " & udtDefault.BCrotchBreak.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BCrotchCurve = " & udtDefault.BCrotchCurve.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FCrotchCurve = " & udtDefault.FCrotchCurve.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "WildCut = '" & udtDefault.WildCut & "', " _
            & "HipShape = " & udtDefault.HipShape.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "LowWaist = " & udtDefault.LowWaist.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "HipDepth = " & udtDefault.HipDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FChestLevel = " & udtDefault.FChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FChestWidth = " & udtDefault.FChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BChestLevel = " & udtDefault.BChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BChestWidth = " & udtDefault.BChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "FinLength = " & udtDefault.ShellFinLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantLength = " & udtDefault.ShellPantLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "Notes = @Notes " _
            & "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            cmd.CommandText = sUpdate
            ' Notes and the two names are bound as parameters, with Nothing replaced by an empty
            ' string, so their text never has to be quoted inside the statement.
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentProcedure As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' The failure is reported but not rethrown, so a caller cannot tell from this Sub
            ' whether the row was written.
            GeneralError(sCurrentProcedure, ex)
        Finally
            Conn.Close()
        End Try

    End Sub

End Module
