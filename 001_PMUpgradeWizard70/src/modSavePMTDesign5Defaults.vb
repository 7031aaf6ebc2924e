''' <summary>
''' Stores design defaults (seam, facing and hem allowances, and sleeve, pant, pocket and
''' garment-length settings) in the Defaults table. The rows use the same key as the fit defaults,
''' first name, last name and garment type, and are filled from the shared udtDefault structure over
''' the gsChartsTo connection. The flow is a lookup that reports whether the key row exists, then an
''' insert of a key-only row that chains straight into the update, and an update that writes every
''' design column of the matching row. The update only touches an existing row, so a new key has to
''' go through the insert path first. Errors in each step go to GeneralError and are not passed on,
''' so later steps still run.
''' </summary>
Module modSavePMTDesign5Defaults

    ''' <summary>
    ''' Returns True for any non-zero count of matching Defaults rows and False for none. An
    ''' exception also ends in False, through the value set before the Try.
    ''' </summary>
    Friend Function CheckforPMTDesignDefaultsRecord() As Boolean

        ' checks to see if a design default record exists

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim sSelect As String = ""
        Dim dtSelect As New DataTable

        CheckforPMTDesignDefaultsRecord = False

        Try

            ' Uses the same three-part key as the insert and the update, so True here means
            ' UpdatePMTDesignDefaultsRecord will find a row to change.
            sSelect = "SELECT * FROM Defaults WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            Dim da As New SqlServerCe.SqlCeDataAdapter(sSelect, Conn)
            ' Missing names are replaced by "", which matches how the insert stores them, so a key
            ' saved with no name is found again.
            da.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            da.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' The adapter opens and closes the connection around the query on its own.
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
            dtSelect.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Adds the key row and then fills it. The later UPDATE changes every row that matches the key,
    ''' so any rows sharing a key end up with identical design values.
    ''' </summary>
    Friend Sub SavePMTDesignDefaultsRecord()

        ' saves the PMG default record

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sInsert As String = vbNullString

        Try
            cmd.Connection = Conn
            ' Opened here because ExecuteNonQuery, unlike the adapter's Fill, needs an already
            ' open connection.
            Conn.Open()

            ' there are no defaults for the firstname and lastname in the defaults table, so add it.  all other data is left set to zero

            sInsert = "INSERT INTO Defaults(FirstName, LastName, GarmentType) VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            cmd.CommandText = sInsert
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentProcedure As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sCurrentProcedure, ex)
        Finally
            Conn.Close()
        End Try
        ' Reached whether or not the insert succeeded, since it follows the Try block. The update
        ' runs over a fresh connection.
        UpdatePMTDesignDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Writes all design columns of the matching row from udtDefault at once, so fields the user
    ''' did not change are rewritten with their current values in udtDefault.
    ''' </summary>
    Friend Sub UpdatePMTDesignDefaultsRecord()

        ' saves the user entered defaults

        Dim Conn As New SqlServerCe.SqlCeConnection(gsChartsTo)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sUpdate As String = vbNullString

        Try
            cmd.Connection = Conn
            Conn.Open()

            ' Each number is formatted with the invariant culture, so 0.625 is written as 0.625
            ' and never with a comma that would break the column list. Some columns take
            ' differently named fields: PktBag from BagDepth, PantFlare from PantsFlare, and the
            ' Sheath length columns from the Shirt fields, with SheathMiniLen from ShirtThighLen,
            ' SheathMidiLen from ShirtCalfLen and SheathMaxiLen from ShirtAnkleLen. The three
            ' LengthOption columns use the same numeric formatting.
            sUpdate = "UPDATE Defaults SET " _
            & "Seams = " & udtDefault.SeamAll.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "Facing = " & udtDefault.FacingWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "Hem = " & udtDefault.HemWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveFlare = " & udtDefault.SleeveFlare.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveGathers = " & udtDefault.SleeveGathers.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CollarWidth = " & udtDefault.CollarWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "KneeDepth = " & udtDefault.KneeDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "KneeWidth = " & udtDefault.KneeWidth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantFlare = " & udtDefault.PantsFlare.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantHemCir = " & udtDefault.PantHemCir.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "HemFlare = " & udtDefault.HemFlare.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CfExtension = " & udtDefault.CfExtension.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "CbExtension = " & udtDefault.CbExtension.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PktOpen = " & udtDefault.PktOpen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PktDepth = " & udtDefault.PktDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PktBag = " & udtDefault.BagDepth.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathShortLen = " & udtDefault.ShirtShortLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathMiniLen = " & udtDefault.ShirtThighLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathKneeLen = " & udtDefault.ShirtKneeLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathMidiLen = " & udtDefault.ShirtCalfLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathMaxiLen = " & udtDefault.ShirtAnkleLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathFloorLen = " & udtDefault.ShirtFloorLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SheathLengthOption = " & udtDefault.ShirtLengthOption.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsAnkle = " & udtDefault.PantAnkleLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsBermuda = " & udtDefault.PantBermudaLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsCapri = " & udtDefault.PantCapriLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsCapriHem = " & udtDefault.PantCapriHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsKnee = " & udtDefault.PantKneeLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsKneeHem = " & udtDefault.PantKneeHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsShorts = " & udtDefault.PantShortsLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantsShortsHem = " & udtDefault.PantShortsHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "PantLengthOption = " & udtDefault.PantLengthOption.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(Globalization.CultureInfo.InvariantCulture) & ", " _
            & "Notes = @Notes " _
            & "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            cmd.CommandText = sUpdate
            ' The notes come from udtDefault.Notes, not from the FitNotes field used for the fit
            ' table, so the two tables keep separate note text.
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Zero matching rows is not an error here, so an update for a key that was never
            ' inserted finishes silently without storing anything.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentProcedure As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sCurrentProcedure, ex)
        Finally
            ' Closes the connection both on success and after a reported error.
            Conn.Close()
        End Try

    End Sub

End Module
