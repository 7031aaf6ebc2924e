' Stores design defaults such as seams, hems, sleeve, pant, sheath, skirt, dart and pocket
' settings in the Defaults table, one row per first name, last name and garment type, with key and
' values taken from the shared udtDefault. CheckforJALTELIXDesignDefaultsRecord counts rows with
' the current key. SaveJALTELIXDesignDefaultsRecord inserts a key-only row and then hands over to
' UpdateJALTELIXDesignDefaultsRecord, which writes every design column and the notes into all rows
' with that key. Every method builds its own connection from gsChartsTo and catches exceptions,
' passing them to GeneralError.
Imports System.Data.SqlServerCe

Module modSaveJALTELIXDesign5Defaults
    ''' <summary>
    ''' Procedure that search if JALTELIX Default record exists.
    ''' </summary>
    ''' <returns>Return Boolean value</returns>
    Friend Function CheckforJALTELIXDesignDefaultsRecord() As Boolean
        ' Fill opens and closes this connection by itself, which is why this function has no Open
        ' call.
        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sSQL As String = ""
        ' The table only serves to count matches; none of the selected columns is read.
        Dim dtJalteLixDefaults As New DataTable
        ' ReSharper disable once RedundantAssignment
        Dim bDesignDefaultsRecordExist As Boolean = False

        Try
            ' This is the same key as the insert and update below: two bound name parameters plus
            ' GarmentType as a literal in the text. Writing any of the three differently here than
            ' there would make Check disagree with the rows Save creates.
            sSQL = "SELECT * FROM Defaults " & _
                   "WHERE FirstName = @FirstName" & _
                   " AND LastName = @LastName" & _
                   " AND GarmentType = " & udtDefault.GarmentType

            ' fill  DataTable / dataadapter
            Dim oAdapt As New SqlCeDataAdapter(sSQL, cnChartsTo)
            ' Nothing becomes an empty string, so a record saved for an unnamed person is matched
            ' by the empty string rather than by a comparison with NULL, which is never true in
            ' SQL.
            oAdapt.SelectCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            oAdapt.SelectCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' If the query throws, control goes straight to the Catch block and the flag keeps its
            ' initial False.
            oAdapt.Fill(dtJalteLixDefaults)


            ' For example zero rows gives False, while one row or two rows both give True.
            If dtJalteLixDefaults.Rows.Count = 0 Then
                bDesignDefaultsRecordExist = False
            Else
                bDesignDefaultsRecordExist = True
            End If

        Catch exErr As Exception
            Dim sErrStr As String

            ' GetCurrentMethod names this function for the error report; afterwards the function
            ' still returns, with False.
            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' Only the DataTable is released here; the Boolean is returned after the block.
            dtJalteLixDefaults.Dispose()
        End Try

        Return bDesignDefaultsRecordExist

    End Function

    ''' <summary>
    ''' Procedure that insert a record in the JALTELIXDefaults table.
    ''' </summary>
    Friend Sub SaveJALTELIXDesignDefaultsRecord()

        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sqlCeCommand As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sqlCeCommand.Connection = cnChartsTo
            ' ExecuteNonQuery does not open the connection itself, so it is opened before the
            ' statement runs.
            cnChartsTo.Open()

            ' This does not look for an existing row first; CheckforJALTELIXDesignDefaultsRecord is the
            ' check for that.
            sSQL = "INSERT INTO Defaults(FirstName, LastName, GarmentType) " & _
                   "VALUES (@FirstName" & _
                   ", @LastName" & _
                   ", " & udtDefault.GarmentType & ")"

            ' The insert's affected count is not checked; any failure goes to GeneralError and
            ' Save still proceeds to the update.
            sqlCeCommand.CommandText = sSQL
            sqlCeCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            sqlCeCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            sqlCeCommand.ExecuteNonQuery()

        Catch exErr As Exception
            Dim sErrStr As String

            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' Close and Dispose free this connection before UpdateJALTELIXDesignDefaultsRecord
            ' opens its own.
            cnChartsTo.Close()
            sqlCeCommand.Dispose()
            cnChartsTo.Dispose()
        End Try

        ' The values are written only by this call, so a row created by the insert holds just its
        ' key until this update runs; if the insert failed, the update still runs and alters any
        ' row already holding this key.
        Call UpdateJALTELIXDesignDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Procedure that update the fields values in the JALTELIXDefaults table.
    ''' </summary>
    Friend Sub UpdateJALTELIXDesignDefaultsRecord()

        ' Update can also be called on its own for a key that already exists, as it needs nothing
        ' from Save beyond the row.
        Dim cnChartsTo As New SqlCeConnection(gsChartsTo)
        Dim sqlCeCommand As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            sqlCeCommand.Connection = cnChartsTo
            cnChartsTo.Open()

            ' Each value is rendered with the invariant culture so fractional numbers always use a
            ' point; with a culture that writes 0.625 as 0,625 the comma would be read as a list
            ' separator and the statement would fail. Several columns and properties differ in
            ' name, for instance Seams from SeamAll, PktBag from BagDepth, FLDart from
            ' LFDartLength, PantFlare from PantsFlare, FTorsoDarts from NumFTorsoDarts and the
            ' Pants length columns from the Pant...Len properties, so a rename must be matched on
            ' both sides.
            sSQL = "UPDATE Defaults SET " & _
                "Seams = " & udtDefault.SeamAll.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", Facing = " & udtDefault.FacingWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", Hem = " & udtDefault.HemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveFlare = " & udtDefault.SleeveFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveGathers = " & udtDefault.SleeveGathers.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CollarWidth = " & udtDefault.CollarWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", KneeDepth = " & udtDefault.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", KneeWidth = " & udtDefault.KneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantFlare = " & udtDefault.PantsFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantLengthOption = " & udtDefault.PantLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantHemCir = " & udtDefault.PantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", WaistFit = " & udtDefault.WaistFit.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FLDart = " & udtDefault.LFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BLDart = " & udtDefault.LBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FUDart = " & udtDefault.UFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BUDart = " & udtDefault.UBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FDarts = " & udtDefault.FDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FDartPosition = " & udtDefault.FDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BDartPosition = " & udtDefault.BDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", HemFlare = " & udtDefault.HemFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", FlareDepth = " & udtDefault.FlareDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CfExtension = " & udtDefault.CfExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", CbExtension = " & udtDefault.CbExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PktOpen = " & udtDefault.PktOpen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PktDepth = " & udtDefault.PktDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PktBag = " & udtDefault.BagDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathShortLen = " & udtDefault.SheathShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SheathLengthOption = " & udtDefault.SheathLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsAnkle = " & udtDefault.PantAnkleLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsBermuda = " & udtDefault.PantBermudaLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsCapri = " & udtDefault.PantCapriLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsCapriHem = " & udtDefault.PantCapriHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsKnee = " & udtDefault.PantKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsKneeHem = " & udtDefault.PantKneeHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsShorts = " & udtDefault.PantShortsLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", PantsShortsHem = " & udtDefault.PantShortsHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                ", Notes = @Notes" & _
                " WHERE FirstName = @FirstName" & _
                " AND LastName = @LastName" & _
                " AND GarmentType = " & udtDefault.GarmentType

            ' Notes is the only value passed as a parameter, so free text with quotes or commas
            ' does not change the statement; the key parameters follow in the order they appear in
            ' the WHERE clause.
            sqlCeCommand.CommandText = sSQL
            ' The notes here come from udtDefault.Notes, whereas the fit defaults store FitNotes;
            ' Nothing is stored as an empty string.
            sqlCeCommand.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            sqlCeCommand.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            sqlCeCommand.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))
            ' Zero matching rows is not an error for UPDATE and the count is discarded, so calling
            ' this before any insert leaves the table unchanged; if several rows share the key,
            ' all of them receive the same values.
            sqlCeCommand.ExecuteNonQuery()

        Catch exErr As Exception
            Dim sErrStr As String

            sErrStr = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sErrStr, exErr)
        Finally
            ' Runs after success and after GeneralError alike, so the connection is closed before
            ' the sub returns.
            cnChartsTo.Close()
            sqlCeCommand.Dispose()
            cnChartsTo.Dispose()
        End Try

    End Sub

End Module
