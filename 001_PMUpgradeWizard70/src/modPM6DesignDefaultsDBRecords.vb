' Copies design-default records from the database named by gsChartsFrom into the one named by
' gsChartsTo. LoadPMB6DesignDefaultsRecord reads every row of the source Defaults table and fills
' the shared udtDefault from each row's non-null columns. For each row that passes its filter it
' calls SavePMB6DesignDefaultsRecord, which inserts only the FirstName, LastName and GarmentType
' key columns and then calls UpdatePMB6DesignDefaultsRecord to write every other column onto rows
' matching that key. The three procedures pass the record only through udtDefault, so it must be
' fully filled before Save runs and left unchanged until Update finishes. Errors go to
' GeneralError and are not rethrown.
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe
Imports FocusedTextBox
Imports DevExpress.XtraBars
Imports System.IO.Compression
''' <summary>
''' The current record travels between these procedures in udtDefault rather than in parameters, so
''' each call works on whatever that variable holds when it runs.
''' </summary>
Module modPM6DesignDefaultsDBRecords
	
	'**********************************************************************************************
	' This procedure reads all the records in the Defaults table of the old database, then
	' calls the save routine to put the records into the New PM database
	'**********************************************************************************************
    Friend Sub LoadPMB6DesignDefaultsRecord()
        ' The connection is never opened here; the data adapter opens a closed connection for Fill
        ' and closes it again afterwards.
        Dim conn As New SqlCeConnection(gsChartsFrom)
        Dim strSQL As String = ""
        ' The whole source table is loaded into memory before any row is written to the
        ' destination.
        Dim Dt As New DataTable

        Dim Dr As DataRow
        ' Starts at 0 and rises once per pass, so it always equals the index of the row the loop
        ' is on.
        Dim iRow As Integer
        Dim Da As SqlCeDataAdapter

        Try
            ' Every column is later read by name, so each name used below must exist in the source
            ' table. A missing column throws inside the loop and, through the Catch, stops all
            ' remaining rows.
            strSQL = "SELECT * FROM Defaults"

            Da = New SqlCeDataAdapter(strSQL, conn)
            Da.Fill(Dt)
            ' An empty source table skips the loop entirely, so nothing is written and no error is
            ' reported.
            If Dt.Rows.Count <> 0 Then
                For Each Dr In Dt.Rows
                    ' Because iRow rises in step with the loop, Dt.Rows(iRow) is the same row that
                    ' For Each has just supplied.
                    Dr = Dt.Rows(iRow)
                    ' A fresh instance for each row keeps a value from the previous row from
                    ' carrying into a row whose column is null.
                    udtDefault = New Defaults
                    ' Each field is copied only when its column is not DBNull. A null column
                    ' leaves that field of udtDefault empty.
                    If Not DBNull.Value.Equals(Dr("FirstName")) Then
                        udtDefault.FirstName = CStr(Dr("FirstName"))
                    End If
                    If Not DBNull.Value.Equals(Dr("LastName")) Then
                        udtDefault.LastName = CStr(Dr("LastName"))
                    End If
                    If Not DBNull.Value.Equals(Dr("GarmentType")) Then
                        ' GarmentType is part of the three-column key that Save inserts and Update
                        ' matches in its WHERE clause.
                        udtDefault.GarmentType = CInt(Dr("GarmentType"))
                    End If

                    If Not DBNull.Value.Equals(Dr("Seams")) Then
                        ' The source column Seams fills the field SeamAll. Update writes the same
                        ' pair back (Seams = SeamAll), so a renamed column must be changed in both
                        ' procedures.
                        udtDefault.SeamAll = CDbl(Dr("Seams"))
                    End If

                    If Not DBNull.Value.Equals(Dr("Facing")) Then
                        udtDefault.FacingWidth = CDbl(Dr("Facing"))
                    End If
                    If Not DBNull.Value.Equals(Dr("Hem")) Then
                        udtDefault.HemWidth = CDbl(Dr("Hem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveHemWidth")) Then
                        udtDefault.SleeveHemWidth = CDbl(Dr("SleeveHemWidth"))
                    End If

                    If Not DBNull.Value.Equals(Dr("SleeveElbowDepth")) Then
                        udtDefault.SleeveElbowDepth = CDbl(Dr("SleeveElbowDepth"))
                    End If

                    If Not DBNull.Value.Equals(Dr("SleeveElbowCir")) Then
                        udtDefault.SleeveElbowCir = CDbl(Dr("SleeveElbowCir"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveFlare")) Then
                        ' CInt rounds a fractional value to the nearest integer, half to even: a
                        ' stored 2.5 becomes 2 and 3.5 becomes 4.
                        udtDefault.SleeveFlare = CInt(Dr("SleeveFlare"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveCuffWidth")) Then
                        udtDefault.SleeveCuffWidth = CDbl(Dr("SleeveCuffWidth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveCuffLength")) Then
                        udtDefault.SleeveCuffLength = CDbl(Dr("SleeveCuffLength"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveCapHeight")) Then
                        udtDefault.SleeveCapHeight = CDbl(Dr("SleeveCapHeight"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveGathers")) Then
                        udtDefault.SleeveGathers = CDbl(Dr("SleeveGathers"))
                    End If
                    If Not DBNull.Value.Equals(Dr("CollarWidth")) Then
                        udtDefault.CollarWidth = CDbl(Dr("CollarWidth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("HemFlare")) Then
                        udtDefault.HemFlare = CInt(Dr("HemFlare"))
                    End If
                    If Not DBNull.Value.Equals(Dr("FlareDepth")) Then
                        udtDefault.FlareDepth = CInt(Dr("FlareDepth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("CfExtension")) Then
                        udtDefault.CfExtension = CDbl(Dr("CfExtension"))
                    End If
                    If Not DBNull.Value.Equals(Dr("CbExtension")) Then
                        udtDefault.CbExtension = CDbl(Dr("CbExtension"))
                    End If
                    If Not DBNull.Value.Equals(Dr("WaistbandWidth")) Then
                        udtDefault.WaistbandWidth = CDbl(Dr("WaistbandWidth"))
                    End If

                    If Not DBNull.Value.Equals(Dr("WaistFit")) Then
                        udtDefault.WaistFit = CInt(Dr("WaistFit"))
                    End If

                    If Not DBNull.Value.Equals(Dr("KneeDepth")) Then
                        ' The columns KneeDepth and KneeWidth fill the fields PantKneeDepth and
                        ' PantKneeWidth; Update maps them back under the same column names.
                        udtDefault.PantKneeDepth = CDbl(Dr("KneeDepth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("KneeWidth")) Then
                        udtDefault.PantKneeWidth = CDbl(Dr("KneeWidth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantFlare")) Then
                        udtDefault.PantFlare = CInt(Dr("PantFlare"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantHemCir")) Then
                        udtDefault.PantHemCir = CInt(Dr("PantHemCir"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantCrotchCut")) Then
                        udtDefault.PantCrotchCut = CInt(Dr("PantCrotchCut"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PktOpen")) Then
                        udtDefault.PktOpen = CDbl(Dr("PktOpen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PktDepth")) Then
                        udtDefault.PktDepth = CDbl(Dr("PktDepth"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PktBag")) Then
                        ' The column PktBag fills the field BagDepth, and Update writes BagDepth
                        ' back to PktBag.
                        udtDefault.BagDepth = CDbl(Dr("PktBag"))
                    End If

                    If Not DBNull.Value.Equals(Dr("SleeveShortLen")) Then
                        udtDefault.SleeveShortLen = CDbl(Dr("SleeveShortLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveShortHem")) Then
                        udtDefault.SleeveShortHem = CDbl(Dr("SleeveShortHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveElbowLen")) Then
                        udtDefault.SleeveElbowLen = CDbl(Dr("SleeveElbowLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveElbowHem")) Then
                        udtDefault.SleeveElbowHem = CDbl(Dr("SleeveElbowHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveThreeQtrLen")) Then
                        udtDefault.SleeveThreeQtrLen = CDbl(Dr("SleeveThreeQtrLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveThreeQtrHem")) Then
                        udtDefault.SleeveThreeQtrHem = CDbl(Dr("SleeveThreeQtrHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveWristLen")) Then
                        udtDefault.SleeveWristLen = CDbl(Dr("SleeveWristLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveWristHem")) Then
                        udtDefault.SleeveWristHem = CDbl(Dr("SleeveWristHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SleeveLengthOption")) Then
                        udtDefault.SleeveLengthOption = CInt(Dr("SleeveLengthOption"))
                    End If

                    If Not DBNull.Value.Equals(Dr("SheathShortLen")) Then
                        ' The sheath lengths go through CInt, so a fractional length such as 22.5
                        ' is stored as 22 in udtDefault and written back that way by Update.
                        udtDefault.SheathShortLen = CInt(Dr("SheathShortLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathMiniLen")) Then
                        udtDefault.SheathMiniLen = CInt(Dr("SheathMiniLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathKneeLen")) Then
                        udtDefault.SheathKneeLen = CInt(Dr("SheathKneeLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathMidiLen")) Then
                        udtDefault.SheathMidiLen = CInt(Dr("SheathMidiLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathMaxiLen")) Then
                        udtDefault.SheathMaxiLen = CInt(Dr("SheathMaxiLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathFloorLen")) Then
                        udtDefault.SheathFloorLen = CInt(Dr("SheathFloorLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SheathLengthOption")) Then
                        ' The column SheathLengthOption fills SheathLenOption. The skirt option
                        ' below follows the same pattern, SkirtLengthOption into SkirtLenOption.
                        udtDefault.SheathLenOption = CInt(Dr("SheathLengthOption"))
                    End If

                    If Not DBNull.Value.Equals(Dr("SkirtMiniLen")) Then
                        udtDefault.SkirtMiniLen = CInt(Dr("SkirtMiniLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SkirtKneeLen")) Then
                        udtDefault.SkirtKneeLen = CInt(Dr("SkirtKneeLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SkirtMidiLen")) Then
                        udtDefault.SkirtMidiLen = CInt(Dr("SkirtMidiLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SkirtMaxiLen")) Then
                        udtDefault.SkirtMaxiLen = CInt(Dr("SkirtMaxiLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SkirtFloorLen")) Then
                        udtDefault.SkirtFloorLen = CInt(Dr("SkirtFloorLen"))
                    End If
                    If Not DBNull.Value.Equals(Dr("SkirtLengthOption")) Then
                        udtDefault.SkirtLenOption = CInt(Dr("SkirtLengthOption"))
                    End If

                    If Not DBNull.Value.Equals(Dr("PantsAnkle")) Then
                        ' Each pant style has a length read with CInt and a hem read with CDbl;
                        ' the column PantsAnkle fills PantAnkleLen, and the other styles follow
                        ' the same naming.
                        udtDefault.PantAnkleLen = CInt(Dr("PantsAnkle"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsAnkleHem")) Then
                        udtDefault.PantAnkleHem = CDbl(Dr("PantsAnkleHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsBermuda")) Then
                        udtDefault.PantBermudaLen = CInt(Dr("PantsBermuda"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsBermudaHem")) Then
                        udtDefault.PantBermudaHem = CDbl(Dr("PantsBermudaHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsCapri")) Then
                        udtDefault.PantCapriLen = CInt(Dr("PantsCapri"))
                    End If

                    If Not DBNull.Value.Equals(Dr("PantsCapriHem")) Then
                        udtDefault.PantCapriHem = CDbl(Dr("PantsCapriHem"))
                    End If

                    If Not DBNull.Value.Equals(Dr("PantsKnee")) Then
                        udtDefault.PantKneeLen = CInt(Dr("PantsKnee"))
                    End If

                    If Not DBNull.Value.Equals(Dr("PantsKneeHem")) Then
                        udtDefault.PantKneeHem = CDbl(Dr("PantsKneeHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsShorts")) Then
                        udtDefault.PantShortsLen = CInt(Dr("PantsShorts"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantsShortsHem")) Then
                        udtDefault.PantShortsHem = CDbl(Dr("PantsShortsHem"))
                    End If
                    If Not DBNull.Value.Equals(Dr("PantLengthOption")) Then
                        udtDefault.PantLengthOption = CInt(Dr("PantLengthOption"))
                    End If
                    If Not DBNull.Value.Equals(Dr("Notes")) Then
                        ' Notes can stay Nothing when the column is null; Update sends Nothing as
                        ' an empty string.
                        udtDefault.Notes = CStr(Dr("Notes"))
                    End If

                    ' Rows whose LastName is exactly "Temp" are skipped; the default binary
                    ' comparison makes "temp" a different value. VB's And evaluates both sides, so
                    ' CheckforPMBDesignDefaultsRecord runs for every row, and a True result stops
                    ' the save.
                    If udtDefault.LastName <> "Temp" And Not CheckforPMBDesignDefaultsRecord() Then
                        SavePMB6DesignDefaultsRecord()
                    End If

                    ' Keeps iRow equal to the loop position for the next pass.
                    iRow = iRow + 1
                Next Dr
            End If

        Catch excep As Exception
            ' The name passed to GeneralError is that of this procedure, not of the one that
            ' threw.
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported but not rethrown. Rows saved before the failure stay in the
            ' destination, and the rows after it are not processed.
            GeneralError(currentMethodName, excep)
        Finally
            ' Runs on both the normal and the error path, releasing the in-memory table and the
            ' source connection.
            Dt.Dispose()
            Dt = Nothing
            conn.Dispose()
            conn = Nothing

        End Try
    End Sub


	'***********************************************************************************************************
	' This procedure writes a record to the Defaults table
	'***********************************************************************************************************
    Friend Sub SavePMB6DesignDefaultsRecord()
        ' Writes go to the destination database. Each call opens its own connection, and Update
        ' opens a second one.
        Dim Conn As New SqlCeConnection(gsChartsTo)
        Dim Cmd As New SqlCeCommand
        Dim StrSQL As String = Nothing

        Try
            Cmd.Connection = Conn
            ' Opened explicitly because ExecuteNonQuery, unlike the adapter's Fill, needs an open
            ' connection.
            Conn.Open()

            ' GarmentType is concatenated as an integer literal, so 3 gives "VALUES (@FirstName,
            ' @LastName, 3)". Only the key columns are inserted; the other columns keep the
            ' table's defaults until Update runs.
            StrSQL = "INSERT INTO Defaults(FirstName, LastName, GarmentType) " & "VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            ' A Nothing name becomes an empty string, matching the substitution Update uses, so
            ' Update's WHERE clause finds the row inserted here.
            Cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            Cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))

            Cmd.CommandText = StrSQL
            Cmd.ExecuteNonQuery()

        Catch excep As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, excep)
        Finally
            ' Closing in Finally releases the connection even when the insert throws.
            Conn.Close()

        End Try

        ' The call sits after the Try block, so Update runs even when the insert failed and was
        ' reported. In that case it changes only rows that already match the key.
        UpdatePMB6DesignDefaultsRecord()

    End Sub
    ''' <summary>
    ''' Writes every non-key field of udtDefault onto each destination row whose FirstName, LastName
    ''' and GarmentType match the current record. It relies on Save having inserted that row first.
    ''' </summary>
    Friend Sub UpdatePMB6DesignDefaultsRecord()
        Dim Conn As New SqlCeConnection(gsChartsTo)
        Dim Cmd As New SqlCeCommand
        Dim StrSQL As String = Nothing

        Try
            Cmd.Connection = Conn
            Conn.Open()

            ' Numbers are formatted with the invariant culture so the decimal separator is always
            ' a period. Under a comma-decimal culture, 0.625 would otherwise become "0,625", and
            ' the comma would split the SET list. Each column-to-field pair here mirrors the
            ' mapping in LoadPMB6DesignDefaultsRecord.
            StrSQL = "UPDATE Defaults SET Seams = " & udtDefault.SeamAll.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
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
            ", HemFlare = " & udtDefault.HemFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", FlareDepth = " & udtDefault.FlareDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", CfExtension = " & udtDefault.CfExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", CbExtension = " & udtDefault.CbExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", WaistFit = " & udtDefault.WaistFit.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", KneeDepth = " & udtDefault.PantKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", KneeWidth = " & udtDefault.PantKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PantFlare = " & udtDefault.PantFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PantHemCir = " & udtDefault.PantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PktOpen = " & udtDefault.PktOpen.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PktDepth = " & udtDefault.PktDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PktBag = " & udtDefault.BagDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ", PantLengthOption = " & udtDefault.PantLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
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
            " WHERE FirstName = @FirstName AND LastName = @LastName" & " AND GarmentType = " & udtDefault.GarmentType

            ' Notes is free text, so it goes in as a parameter rather than being concatenated into
            ' the statement.
            Cmd.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            ' Uses the same Nothing-to-empty substitution as the insert, so the WHERE clause
            ' compares against the values that were stored.
            Cmd.Parameters.AddWithValue("@FirstName", If(udtDefault.FirstName, ""))
            Cmd.Parameters.AddWithValue("@LastName", If(udtDefault.LastName, ""))

            Cmd.CommandText = StrSQL
            ' The affected-row count is ignored. No matching row means zero rows change without an
            ' error, and several rows sharing the key are all updated.
            Cmd.ExecuteNonQuery()

        Catch excep As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Failures are reported through GeneralError under this procedure's name and are not
            ' rethrown to Save or Load.
            GeneralError(currentMethodName, excep)
        Finally
            ' Closing in Finally releases the destination connection even when the update throws.
            Conn.Close()

        End Try

    End Sub
End Module
