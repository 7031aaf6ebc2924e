' Reads, writes and deletes rows of the Defaults table in the SQL Server Compact database named by
' gsChartsData, moving values between those rows and the shared udtDefault structure. It handles
' two kinds of row. One is keyed by gsFirstName, gsLastName and a garment type. The other is a
' temp row keyed by FirstName 'Defaults', LastName 'Temp' and GarmentType 0. Loading builds
' udtDefault in layers: factory settings, then the temp row, then the owner's row, with each
' non-null column overriding the layer before it, after which front and back neck and shoulder
' points are derived. Saving is two steps, an INSERT of the key columns followed by an UPDATE of
' every value column, so an existing row can be refreshed with the update routine alone. Every
' routine opens its own connection and hands any exception to GeneralError instead of raising it.
Imports System.Data.SqlServerCe
Imports System.Globalization

''' <summary>
''' Holds no state of its own. Every routine reads or writes the globals udtDefault, udtMeas,
''' gsFirstName, gsLastName, gsChartsData and gbLoadStyle, so their values at the moment of the call
''' decide which row is touched and what is written.
''' </summary>
Module modDesignDefaultsDBRecords
    ' Purpose: This module contains all the database routines that add, update, and remove records from the Design Defaults table

    Friend Function CheckforDesignDefaultsRecord() As Boolean

        ' Returns True when at least one Defaults row matches the current owner names and
        ' udtDefault.GarmentType. It returns False when none matches or when the query throws.
        ' SaveDesignDefaultsRecord does no existence test of its own, so this is the routine that
        ' tells whether the owner's row is already there.
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        ' Receives the matched rows; the Finally block disposes it on every path, including the
        ' early Return and the Exit Function.
        Dim DesignDefaultsTbl As New DataTable

        ' Presetting the result matters because the Catch block below never assigns one, so a
        ' thrown exception makes the function return False.
        CheckforDesignDefaultsRecord = False

        Try
            ' The names are sent as parameters, while the integer garment type is joined into the
            ' text; with GarmentType 3 the clause ends "GarmentType = 3".
            sSQL = "SELECT * " &
                   "FROM Defaults " &
                   "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            Dim DBCommand As New SqlCeDataAdapter(sSQL, cn)
            ' If turns a Nothing name into an empty string, so the parameter always carries a
            ' string and an unset owner matches only rows stored with empty names.
            DBCommand.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            DBCommand.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            ' Fill opens cn if it is closed and closes it again afterwards, which is why this read
            ' never calls Open.
            DBCommand.Fill(DesignDefaultsTbl)

            'returns 0 records if does not exist
            If DesignDefaultsTbl.Rows.Count = 0 Then
                ' Zero rows means no saved defaults exist for this owner and garment type.
                Return False
            Else
                ' Any positive count gives True, so two duplicate rows are reported the same way
                ' as one.
                CheckforDesignDefaultsRecord = True
                ' Exit Function keeps the True just assigned, and the Finally block still runs to
                ' dispose the table.
                Exit Function
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The method name is found by reflection so the error report names this routine;
            ' execution then falls out of the Try and the preset False is returned.
            GeneralError(currentMethod, ex)
        Finally
            DesignDefaultsTbl.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Runs the same test as CheckforDesignDefaultsRecord, but against the fixed temp key. Its
    ''' answer therefore does not depend on gsFirstName, gsLastName or the current garment type. It
    ''' returns False when no temp row exists or when the query throws.
    ''' </summary>
    Friend Function CheckforTempDesignDefaultsRecord() As Boolean
        ' gets the temp record values to be used when a non-set DD is loaded or created

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DesignDefaultsTbl As New DataTable

        ' As in the owner check, an exception leaves this preset False as the result.
        CheckforTempDesignDefaultsRecord = False

        Try
            ' The temp key is literal text, so no parameters are attached. Every temp routine in
            ' this module uses the same three values, and all of them must stay in step for the
            ' temp row to be found, updated and deleted.
            sSQL = "SELECT * " &
                   "FROM Defaults " &
                   "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"

            Dim DBCommand As New SqlCeDataAdapter(sSQL, cn)
            ' Fill opens and closes the connection itself, just as in the owner check.
            DBCommand.Fill(DesignDefaultsTbl)

            'returns 0 records if does not exist
            If DesignDefaultsTbl.Rows.Count = 0 Then
                Return False
            Else
                CheckforTempDesignDefaultsRecord = True
                Exit Function
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            DesignDefaultsTbl.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Fills udtDefault for the garment type passed in. When gbLoadStyle is False it builds the
    ''' result in three layers: factory settings first, then the temp row, then the owner's row for
    ''' iGarmentType. A DBNull column, or a missing row, leaves the value from the previous layer in
    ''' place. The filter uses the argument, while the save, update, check and delete routines use
    ''' udtDefault.GarmentType, so the two must agree for a load to read back what was saved.
    ''' </summary>
    Friend Sub LoadDesignDefaultsRecord(ByVal iGarmentType As Integer)
        ' load the values from the chart based on the current garment selected

        If gbLoadStyle = False Then
            'load the Factory defaults
            LoadFactoryDesignDefaultSettings()
            'load the temp defaults based on factory values
            LoadTempDesignDefaultsRecord()
        End If

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DesignDefaultsTbl As New DataTable

        Try
            ' This is the same key as the owner check except that the garment type comes from
            ' iGarmentType; with iGarmentType 2 the query selects the owner's rows where
            ' GarmentType = 2.
            sSQL = "SELECT * " &
                   "FROM Defaults " &
                   "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & iGarmentType

            Dim DBCommand As New SqlCeDataAdapter(sSQL, cn)
            DBCommand.SelectCommand.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            DBCommand.SelectCommand.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            ' If several rows match, all of them are loaded, but only Rows(0) is read below.
            DBCommand.Fill(DesignDefaultsTbl)

            ' When no row matches, every assignment is skipped. udtDefault then stays exactly as
            ' the factory and temp layers left it, or as the caller left it when gbLoadStyle is
            ' True, and the neck and shoulder derivation below still runs.
            If DesignDefaultsTbl.Rows.Count <> 0 Then

                With DesignDefaultsTbl.Rows(0)

                    ' Each line copies one column only when it is not DBNull, so a partly filled
                    ' row overrides only the columns it holds. A value that CDbl or CInt cannot
                    ' convert throws and stops the copy at that column.
                    If Not System.DBNull.Value.Equals(.Item("Seams")) Then udtDefault.SeamAll = CDbl(.Item("Seams"))
                    If Not System.DBNull.Value.Equals(.Item("Facing")) Then udtDefault.FacingWidth = CDbl(.Item("Facing"))
                    If Not System.DBNull.Value.Equals(.Item("Hem")) Then udtDefault.HemWidth = CDbl(.Item("Hem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = CDbl(.Item("SleeveHemWidth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = CDbl(.Item("SleeveElbowDepth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = CDbl(.Item("SleeveElbowCir"))
                    ' CInt rounds a fractional value to the nearest whole number, with ties going
                    ' to the even number, so a stored 2.5 becomes 2 and 3.5 becomes 4. The same
                    ' applies to every CInt field in this block.
                    If Not System.DBNull.Value.Equals(.Item("SleeveFlare")) Then udtDefault.SleeveFlare = CInt(.Item("SleeveFlare"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = CDbl(.Item("SleeveCuffWidth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = CDbl(.Item("SleeveCuffLength"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = CDbl(.Item("SleeveCapHeight"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveGathers")) Then udtDefault.SleeveGathers = CDbl(.Item("SleeveGathers"))
                    If Not System.DBNull.Value.Equals(.Item("CollarWidth")) Then udtDefault.CollarWidth = CDbl(.Item("CollarWidth"))
                    If Not System.DBNull.Value.Equals(.Item("HemFlare")) Then udtDefault.HemFlare = CInt(.Item("HemFlare"))
                    If Not System.DBNull.Value.Equals(.Item("FlareDepth")) Then udtDefault.FlareDepth = CInt(.Item("FlareDepth"))
                    If Not System.DBNull.Value.Equals(.Item("CfExtension")) Then udtDefault.CfExtension = CDbl(.Item("CfExtension"))
                    If Not System.DBNull.Value.Equals(.Item("CbExtension")) Then udtDefault.CbExtension = CDbl(.Item("CbExtension"))
                    ' Column and field prefixes are swapped: FLDart feeds LFDartLength, BLDart
                    ' feeds LBDartLength, FUDart feeds UFDartLength and BUDart feeds UBDartLength.
                    ' The update routines write them back under the same pairs, as they do for
                    ' PktBag and BagDepth.
                    If Not System.DBNull.Value.Equals(.Item("FLDart")) Then udtDefault.LFDartLength = CDbl(.Item("FLDart"))
                    If Not System.DBNull.Value.Equals(.Item("BLDart")) Then udtDefault.LBDartLength = CDbl(.Item("BLDart"))
                    If Not System.DBNull.Value.Equals(.Item("FUDart")) Then udtDefault.UFDartLength = CDbl(.Item("FUDart"))
                    If Not System.DBNull.Value.Equals(.Item("BUDart")) Then udtDefault.UBDartLength = CDbl(.Item("BUDart"))
                    If Not System.DBNull.Value.Equals(.Item("FDarts")) Then udtDefault.FDarts = CInt(.Item("FDarts"))
                    If Not System.DBNull.Value.Equals(.Item("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = CInt(.Item("FTorsoDarts"))
                    If Not System.DBNull.Value.Equals(.Item("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = CInt(.Item("BTorsoDarts"))
                    If Not System.DBNull.Value.Equals(.Item("FDartPosition")) Then udtDefault.FDartPosition = CDbl(.Item("FDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("BDartPosition")) Then udtDefault.BDartPosition = CDbl(.Item("BDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = CDbl(.Item("BTorsoDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("WaistbandWidth")) Then udtDefault.WaistbandWidth = CDbl(.Item("WaistbandWidth"))
                    If Not System.DBNull.Value.Equals(.Item("KneeDepth")) Then udtDefault.KneeDepth = CDbl(.Item("KneeDepth"))
                    If Not System.DBNull.Value.Equals(.Item("KneeWidth")) Then udtDefault.KneeWidth = CDbl(.Item("KneeWidth"))
                    If Not System.DBNull.Value.Equals(.Item("PantFlare")) Then udtDefault.PantFlare = CInt(.Item("PantFlare"))
                    If Not System.DBNull.Value.Equals(.Item("PantHemCir")) Then udtDefault.PantHemCir = CInt(.Item("PantHemCir"))
                    If Not System.DBNull.Value.Equals(.Item("PantCrotchCut")) Then udtDefault.PantCrotchCut = CInt(.Item("PantCrotchCut"))
                    If Not System.DBNull.Value.Equals(.Item("WaistFit")) Then udtDefault.WaistFit = CInt(.Item("WaistFit"))
                    If Not System.DBNull.Value.Equals(.Item("PktOpen")) Then udtDefault.PktOpen = CDbl(.Item("PktOpen"))
                    If Not System.DBNull.Value.Equals(.Item("PktDepth")) Then udtDefault.PktDepth = CDbl(.Item("PktDepth"))
                    If Not System.DBNull.Value.Equals(.Item("PktBag")) Then udtDefault.BagDepth = CDbl(.Item("PktBag"))

                    ' Each named sleeve length has a Len and Hem pair, and both are read as
                    ' Double; SleeveLengthOption is read as an integer.
                    If Not System.DBNull.Value.Equals(.Item("SleeveShortLen")) Then udtDefault.SleeveShortLen = CDbl(.Item("SleeveShortLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveShortHem")) Then udtDefault.SleeveShortHem = CDbl(.Item("SleeveShortHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = CDbl(.Item("SleeveElbowLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = CDbl(.Item("SleeveElbowHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = CDbl(.Item("SleeveThreeQtrLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = CDbl(.Item("SleeveThreeQtrHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveWristLen")) Then udtDefault.SleeveWristLen = CDbl(.Item("SleeveWristLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveWristHem")) Then udtDefault.SleeveWristHem = CDbl(.Item("SleeveWristHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = CInt(.Item("SleeveLengthOption"))

                    ' Sheath and skirt lengths are all read with CInt, unlike the sleeve lengths
                    ' above, so a fractional stored length is rounded on load.
                    If Not System.DBNull.Value.Equals(.Item("SheathShortLen")) Then udtDefault.SheathShortLen = CInt(.Item("SheathShortLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMiniLen")) Then udtDefault.SheathMiniLen = CInt(.Item("SheathMiniLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathKneeLen")) Then udtDefault.SheathKneeLen = CInt(.Item("SheathKneeLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMidiLen")) Then udtDefault.SheathMidiLen = CInt(.Item("SheathMidiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = CInt(.Item("SheathMaxiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathFloorLen")) Then udtDefault.SheathFloorLen = CInt(.Item("SheathFloorLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathLengthOption")) Then udtDefault.SheathLenOption = CInt(.Item("SheathLengthOption"))

                    If Not System.DBNull.Value.Equals(.Item("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = CInt(.Item("SkirtMiniLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = CInt(.Item("SkirtKneeLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = CInt(.Item("SkirtMidiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = CInt(.Item("SkirtMaxiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = CInt(.Item("SkirtFloorLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtLengthOption")) Then udtDefault.SkirtLenOption = CInt(.Item("SkirtLengthOption"))

                    ' Pant lengths are read as integers but their hems as Doubles, so PantsAnkle
                    ' is rounded while PantsAnkleHem keeps its fraction.
                    If Not System.DBNull.Value.Equals(.Item("PantsAnkle")) Then udtDefault.PantAnkleLen = CInt(.Item("PantsAnkle"))
                    If Not System.DBNull.Value.Equals(.Item("PantsAnkleHem")) Then udtDefault.PantAnkleHem = CDbl(.Item("PantsAnkleHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsBermuda")) Then udtDefault.PantBermudaLen = CInt(.Item("PantsBermuda"))
                    If Not System.DBNull.Value.Equals(.Item("PantsBermudaHem")) Then udtDefault.PantBermudaHem = CDbl(.Item("PantsBermudaHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsCapri")) Then udtDefault.PantCapriLen = CInt(.Item("PantsCapri"))
                    If Not System.DBNull.Value.Equals(.Item("PantsCapriHem")) Then udtDefault.PantCapriHem = CDbl(.Item("PantsCapriHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsKnee")) Then udtDefault.PantKneeLen = CInt(.Item("PantsKnee"))
                    If Not System.DBNull.Value.Equals(.Item("PantsKneeHem")) Then udtDefault.PantKneeHem = CDbl(.Item("PantsKneeHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsShorts")) Then udtDefault.PantShortsLen = CInt(.Item("PantsShorts"))
                    If Not System.DBNull.Value.Equals(.Item("PantsShortsHem")) Then udtDefault.PantShortsHem = CDbl(.Item("PantsShortsHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantLengthOption")) Then udtDefault.PantLengthOption = CInt(.Item("PantLengthOption"))

                    ' A DBNull here keeps the previous notes. The update routines write an empty
                    ' string when udtDefault.Notes is Nothing, so rows they have saved never
                    ' return null notes.
                    If Not System.DBNull.Value.Equals(.Item("Notes")) Then udtDefault.Notes = CStr(.Item("Notes"))

                End With

            End If

            'set the Global variables to the current Design Defaults
            If gbLoadStyle = False Then SetNewGlobals()

            ' The column block above never sets NeckPoint, so this derivation uses whatever value
            ' udtDefault already holds, even when no row was found. A zero gives zero front and
            ' back. Any other value sets the back to NeckPoint and the front to its negation: 0.25
            ' gives front -0.25 and back 0.25. A NaN matches none of the three tests and leaves
            ' both fields unchanged.
            If udtDefault.NeckPoint = 0.0! Then
                udtDefault.FNeckPoint = 0.0!
                udtDefault.BNeckPoint = 0.0!
            ElseIf udtDefault.NeckPoint > 0.0 Then  'a new value if the design is from an override file
                udtDefault.FNeckPoint = -udtDefault.NeckPoint
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            ElseIf udtDefault.NeckPoint < 0.0 Then  'a new value if the design is from an override file
                ' Math.Abs of a negative value equals its negation, so -0.25 gives front 0.25 and
                ' back -0.25. This branch therefore ends with the same front = -NeckPoint, back =
                ' NeckPoint relation as the branch above.
                udtDefault.FNeckPoint = Math.Abs(udtDefault.NeckPoint)
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            End If

            ' Shoulder points follow the same rule as neck points: a ShoulderPoint of 0.5 gives
            ' front -0.5 and back 0.5, -0.5 gives front 0.5 and back -0.5, and 0 gives zero for
            ' both.
            If udtDefault.ShoulderPoint = 0.0! Then
                udtDefault.FShoulderPoint = 0.0!
                udtDefault.BShoulderPoint = 0.0!
            ElseIf udtDefault.ShoulderPoint > 0.0 Then  'a new value if the design is from an override file
                udtDefault.FShoulderPoint = -udtDefault.ShoulderPoint
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            ElseIf udtDefault.ShoulderPoint < 0.0 Then  'a new value if the design is from an override file
                udtDefault.FShoulderPoint = Math.Abs(udtDefault.ShoulderPoint)
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' An exception anywhere stops the work at that point, including a failed conversion
            ' partway through the copy block. Fields already copied keep their new values, and the
            ' neck and shoulder derivation is skipped for that call.
            GeneralError(currentMethod, ex)
        Finally
            DesignDefaultsTbl.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Creates the owner's row in two steps. An INSERT sets only FirstName, LastName and
    ''' GarmentType, and UpdateDesignDefaultsRecord then writes every value column from udtDefault.
    ''' No existence test is made here, so each call inserts another row unless the table rejects
    ''' it.
    ''' </summary>
    Friend Sub SaveDesignDefaultsRecord()
        ' adds a new record to the db

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            ' The connection is opened explicitly because ExecuteNonQuery, unlike an adapter's
            ' Fill, requires an open connection.
            cn.Open()

            ' Only the key columns are given; every other column starts at its column default or
            ' NULL until the follow-up update fills it.
            sSQL = "INSERT INTO Defaults(FirstName, LastName, GarmentType) VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            ' The connection is closed before the update runs, because UpdateDesignDefaultsRecord
            ' opens its own. Calling Close on a connection that never opened does nothing.
            cn.Close()
        End Try

        ' This call sits outside the Try, so it runs even when the INSERT failed. If no row then
        ' matches, the UPDATE changes nothing and raises no error.
        UpdateDesignDefaultsRecord()

    End Sub

    ''' <summary>
    ''' Writes every value column of the owner's row for udtDefault.GarmentType from udtDefault and
    ''' leaves the key columns alone. When no row matches, nothing changes, and because the
    ''' affected-row count is ignored that case goes unreported. When several rows match, all of
    ''' them receive the same values.
    ''' </summary>
    Friend Sub UpdateDesignDefaultsRecord()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' Numbers are formatted with InvariantCulture so the decimal separator is always a
            ' period; under a culture that writes 1.5 as "1,5", the comma would split the SET list
            ' and break the statement. Only the notes and names are parameters, and the numeric
            ' values are literal text. Fields of udtDefault not named here, such as NeckPoint,
            ' ShoulderPoint and LowWaist, are not written by this statement.
            sSQL = "UPDATE Defaults " &
                   "SET Seams = " & udtDefault.SeamAll.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Facing = " & udtDefault.FacingWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Hem = " & udtDefault.HemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveFlare = " & udtDefault.SleeveFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveGathers = " & udtDefault.SleeveGathers.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CollarWidth = " & udtDefault.CollarWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "KneeDepth = " & udtDefault.KneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "KneeWidth = " & udtDefault.KneeWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantFlare = " & udtDefault.PantFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantLengthOption = " & udtDefault.PantLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantHemCir = " & udtDefault.PantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(CultureInfo.InvariantCulture) & ", " &
                   "WaistFit = " & udtDefault.WaistFit.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FLDart = " & udtDefault.LFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BLDart = " & udtDefault.LBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FUDart = " & udtDefault.UFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BUDart = " & udtDefault.UBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FDarts = " & udtDefault.FDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FDartPosition = " & udtDefault.FDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BDartPosition = " & udtDefault.BDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "HemFlare = " & udtDefault.HemFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FlareDepth = " & udtDefault.FlareDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CfExtension = " & udtDefault.CfExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CbExtension = " & udtDefault.CbExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktOpen = " & udtDefault.PktOpen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktDepth = " & udtDefault.PktDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktBag = " & udtDefault.BagDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathShortLen = " & udtDefault.SheathShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathLengthOption = " & udtDefault.SheathLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsAnkle = " & udtDefault.PantAnkleLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsBermuda = " & udtDefault.PantBermudaLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsCapri = " & udtDefault.PantCapriLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsCapriHem = " & udtDefault.PantCapriHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsKnee = " & udtDefault.PantKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsKneeHem = " & udtDefault.PantKneeHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsShorts = " & udtDefault.PantShortsLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsShortsHem = " & udtDefault.PantShortsHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Notes = @Notes " &
                   "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            cmd.CommandText = sSQL
            ' A Nothing value for Notes becomes an empty string, so this routine never stores null
            ' notes.
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            ' Close runs on every path, including when Open itself threw.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the temp row into udtDefault, skipping DBNull columns as the owner load does. It then
    ''' sets LowWaist from the current measurements and, unless gbLoadStyle is True, refreshes the
    ''' globals. A missing temp row leaves udtDefault unchanged apart from LowWaist.
    ''' LoadDesignDefaultsRecord calls this after the factory settings, so temp values override
    ''' factory ones and are in turn overridden by the owner's row.
    ''' </summary>
    Friend Sub LoadTempDesignDefaultsRecord()
        ' load the temp values from the chart record

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim DesignDefaultsTbl As New DataTable

        Try
            sSQL = "SELECT * " &
                   "FROM Defaults " &
                   "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"

            Dim DBCommand As New SqlCeDataAdapter(sSQL, cn)
            DBCommand.Fill(DesignDefaultsTbl)
            Dim iPntLenOption As Integer = 0

            ' Only the first matching row is read; any further row with the temp key is ignored.
            If DesignDefaultsTbl.Rows.Count <> 0 Then

                With DesignDefaultsTbl.Rows(0)

                    ' The column-to-field pairs and conversions are the same as in
                    ' LoadDesignDefaultsRecord, only grouped in a different order. The order is
                    ' harmless because each line sets a different field.
                    If Not System.DBNull.Value.Equals(.Item("Seams")) Then udtDefault.SeamAll = CDbl(.Item("Seams"))
                    If Not System.DBNull.Value.Equals(.Item("Facing")) Then udtDefault.FacingWidth = CDbl(.Item("Facing"))
                    If Not System.DBNull.Value.Equals(.Item("Hem")) Then udtDefault.HemWidth = CDbl(.Item("Hem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveHemWidth")) Then udtDefault.SleeveHemWidth = CDbl(.Item("SleeveHemWidth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowDepth")) Then udtDefault.SleeveElbowDepth = CDbl(.Item("SleeveElbowDepth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowCir")) Then udtDefault.SleeveElbowCir = CDbl(.Item("SleeveElbowCir"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveFlare")) Then udtDefault.SleeveFlare = CInt(.Item("SleeveFlare"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCuffWidth")) Then udtDefault.SleeveCuffWidth = CDbl(.Item("SleeveCuffWidth"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCuffLength")) Then udtDefault.SleeveCuffLength = CDbl(.Item("SleeveCuffLength"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveCapHeight")) Then udtDefault.SleeveCapHeight = CDbl(.Item("SleeveCapHeight"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveGathers")) Then udtDefault.SleeveGathers = CDbl(.Item("SleeveGathers"))
                    If Not System.DBNull.Value.Equals(.Item("CollarWidth")) Then udtDefault.CollarWidth = CDbl(.Item("CollarWidth"))
                    If Not System.DBNull.Value.Equals(.Item("HemFlare")) Then udtDefault.HemFlare = CInt(.Item("HemFlare"))
                    If Not System.DBNull.Value.Equals(.Item("FlareDepth")) Then udtDefault.FlareDepth = CInt(.Item("FlareDepth"))
                    If Not System.DBNull.Value.Equals(.Item("CfExtension")) Then udtDefault.CfExtension = CDbl(.Item("CfExtension"))
                    If Not System.DBNull.Value.Equals(.Item("CbExtension")) Then udtDefault.CbExtension = CDbl(.Item("CbExtension"))

                    If Not System.DBNull.Value.Equals(.Item("FLDart")) Then udtDefault.LFDartLength = CDbl(.Item("FLDart"))
                    If Not System.DBNull.Value.Equals(.Item("BLDart")) Then udtDefault.LBDartLength = CDbl(.Item("BLDart"))
                    If Not System.DBNull.Value.Equals(.Item("FUDart")) Then udtDefault.UFDartLength = CDbl(.Item("FUDart"))
                    If Not System.DBNull.Value.Equals(.Item("BUDart")) Then udtDefault.UBDartLength = CDbl(.Item("BUDart"))
                    If Not System.DBNull.Value.Equals(.Item("FTorsoDarts")) Then udtDefault.NumFTorsoDarts = CInt(.Item("FTorsoDarts"))
                    If Not System.DBNull.Value.Equals(.Item("BTorsoDarts")) Then udtDefault.NumBTorsoDarts = CInt(.Item("BTorsoDarts"))
                    If Not System.DBNull.Value.Equals(.Item("FDarts")) Then udtDefault.FDarts = CInt(.Item("FDarts"))
                    If Not System.DBNull.Value.Equals(.Item("FDartPosition")) Then udtDefault.FDartPosition = CDbl(.Item("FDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("BDartPosition")) Then udtDefault.BDartPosition = CDbl(.Item("BDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("BTorsoDartPosition")) Then udtDefault.BTorsoDartPosition = CDbl(.Item("BTorsoDartPosition"))
                    If Not System.DBNull.Value.Equals(.Item("WaistbandWidth")) Then udtDefault.WaistbandWidth = CDbl(.Item("WaistbandWidth"))

                    If Not System.DBNull.Value.Equals(.Item("KneeDepth")) Then udtDefault.KneeDepth = CDbl(.Item("KneeDepth"))
                    If Not System.DBNull.Value.Equals(.Item("KneeWidth")) Then udtDefault.KneeWidth = CDbl(.Item("KneeWidth"))
                    If Not System.DBNull.Value.Equals(.Item("PantFlare")) Then udtDefault.PantFlare = CInt(.Item("PantFlare"))
                    If Not System.DBNull.Value.Equals(.Item("PantHemCir")) Then udtDefault.PantHemCir = CInt(.Item("PantHemCir"))
                    If Not System.DBNull.Value.Equals(.Item("PantCrotchCut")) Then udtDefault.PantCrotchCut = CInt(.Item("PantCrotchCut"))
                    If Not System.DBNull.Value.Equals(.Item("WaistFit")) Then udtDefault.WaistFit = CInt(.Item("WaistFit"))

                    If Not System.DBNull.Value.Equals(.Item("PktOpen")) Then udtDefault.PktOpen = CDbl(.Item("PktOpen"))
                    If Not System.DBNull.Value.Equals(.Item("PktDepth")) Then udtDefault.PktDepth = CDbl(.Item("PktDepth"))
                    If Not System.DBNull.Value.Equals(.Item("PktBag")) Then udtDefault.BagDepth = CDbl(.Item("PktBag"))

                    ' Temp notes replace the current notes when they are not null, and the owner's
                    ' row, read afterwards in LoadDesignDefaultsRecord, replaces them again if it
                    ' holds notes.
                    If Not System.DBNull.Value.Equals(.Item("Notes")) Then udtDefault.Notes = CStr(.Item("Notes"))
                    If Not System.DBNull.Value.Equals(.Item("PantLengthOption")) Then udtDefault.PantLengthOption = CInt(.Item("PantLengthOption"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtLengthOption")) Then udtDefault.SkirtLenOption = CInt(.Item("SkirtLengthOption"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveLengthOption")) Then udtDefault.SleeveLengthOption = CInt(.Item("SleeveLengthOption"))
                    If Not System.DBNull.Value.Equals(.Item("SheathLengthOption")) Then udtDefault.SheathLenOption = CInt(.Item("SheathLengthOption"))

                    If Not System.DBNull.Value.Equals(.Item("SleeveShortHem")) Then udtDefault.SleeveShortHem = CDbl(.Item("SleeveShortHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowHem")) Then udtDefault.SleeveElbowHem = CDbl(.Item("SleeveElbowHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveThreeQtrHem")) Then udtDefault.SleeveThreeQtrHem = CDbl(.Item("SleeveThreeQtrHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveWristHem")) Then udtDefault.SleeveWristHem = CDbl(.Item("SleeveWristHem"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveShortLen")) Then udtDefault.SleeveShortLen = CDbl(.Item("SleeveShortLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveElbowLen")) Then udtDefault.SleeveElbowLen = CDbl(.Item("SleeveElbowLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveThreeQtrLen")) Then udtDefault.SleeveThreeQtrLen = CDbl(.Item("SleeveThreeQtrLen"))
                    If Not System.DBNull.Value.Equals(.Item("SleeveWristLen")) Then udtDefault.SleeveWristLen = CDbl(.Item("SleeveWristLen"))

                    If Not System.DBNull.Value.Equals(.Item("SheathShortLen")) Then udtDefault.SheathShortLen = CInt(.Item("SheathShortLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMiniLen")) Then udtDefault.SheathMiniLen = CInt(.Item("SheathMiniLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathKneeLen")) Then udtDefault.SheathKneeLen = CInt(.Item("SheathKneeLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMidiLen")) Then udtDefault.SheathMidiLen = CInt(.Item("SheathMidiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathMaxiLen")) Then udtDefault.SheathMaxiLen = CInt(.Item("SheathMaxiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SheathFloorLen")) Then udtDefault.SheathFloorLen = CInt(.Item("SheathFloorLen"))

                    If Not System.DBNull.Value.Equals(.Item("SkirtMiniLen")) Then udtDefault.SkirtMiniLen = CInt(.Item("SkirtMiniLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtKneeLen")) Then udtDefault.SkirtKneeLen = CInt(.Item("SkirtKneeLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtMidiLen")) Then udtDefault.SkirtMidiLen = CInt(.Item("SkirtMidiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtMaxiLen")) Then udtDefault.SkirtMaxiLen = CInt(.Item("SkirtMaxiLen"))
                    If Not System.DBNull.Value.Equals(.Item("SkirtFloorLen")) Then udtDefault.SkirtFloorLen = CInt(.Item("SkirtFloorLen"))

                    If Not System.DBNull.Value.Equals(.Item("PantsAnkle")) Then udtDefault.PantAnkleLen = CInt(.Item("PantsAnkle"))
                    If Not System.DBNull.Value.Equals(.Item("PantsAnkleHem")) Then udtDefault.PantAnkleHem = CDbl(.Item("PantsAnkleHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsBermuda")) Then udtDefault.PantBermudaLen = CInt(.Item("PantsBermuda"))
                    If Not System.DBNull.Value.Equals(.Item("PantsBermudaHem")) Then udtDefault.PantBermudaHem = CDbl(.Item("PantsBermudaHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsCapri")) Then udtDefault.PantCapriLen = CInt(.Item("PantsCapri"))
                    If Not System.DBNull.Value.Equals(.Item("PantsCapriHem")) Then udtDefault.PantCapriHem = CDbl(.Item("PantsCapriHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsKnee")) Then udtDefault.PantKneeLen = CInt(.Item("PantsKnee"))
                    If Not System.DBNull.Value.Equals(.Item("PantsKneeHem")) Then udtDefault.PantKneeHem = CDbl(.Item("PantsKneeHem"))
                    If Not System.DBNull.Value.Equals(.Item("PantsShorts")) Then udtDefault.PantShortsLen = CInt(.Item("PantsShorts"))
                    If Not System.DBNull.Value.Equals(.Item("PantsShortsHem")) Then udtDefault.PantShortsHem = CDbl(.Item("PantsShortsHem"))

                End With

            End If

            ' Whether or not a temp row exists, LowWaist is copied from udtMeas.WaistCir on every
            ' call that reaches this line. It therefore reflects whatever udtMeas holds at the
            ' time of the call, not a stored column.
            udtDefault.LowWaist = udtMeas.WaistCir

            'set the Global variables to the current Design Defaults
            If gbLoadStyle = False Then SetNewGlobals()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            DesignDefaultsTbl.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Creates the temp row with a key-only INSERT, after which UpdateTempDesignDefaults writes all
    ''' value columns from udtDefault. The temp row thus becomes a snapshot of the current defaults.
    ''' As with SaveDesignDefaultsRecord, no existence test is made here;
    ''' CheckforTempDesignDefaultsRecord provides one.
    ''' </summary>
    Friend Sub SaveTempDesignDefaults()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' The owner names and the current garment type are ignored; the new row is keyed
            ' 'Defaults', 'Temp', 0 whoever is loaded.
            sSQL = "INSERT INTO Defaults(FirstName, LastName, GarmentType) VALUES ('Defaults', 'Temp', 0)"

            cmd.CommandText = sSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            ' The connection is closed before the update, which opens a connection of its own.
            cn.Close()
        End Try

        ' This runs even if the INSERT threw, and it updates whatever temp row exists, or none.
        UpdateTempDesignDefaults()

    End Sub

    ''' <summary>
    ''' Applies the same SET list and formatting as UpdateDesignDefaultsRecord, but to the temp row
    ''' instead of the owner's row. A column added or renamed in one SET list needs the same change
    ''' in the other, and in both load routines, for its value to round-trip.
    ''' </summary>
    Friend Sub UpdateTempDesignDefaults()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            ' InvariantCulture keeps the period as decimal separator, as in the owner update. Only
            ' Notes is passed as a parameter, because the key is literal text.
            sSQL = "UPDATE Defaults " &
                   "SET Seams = " & udtDefault.SeamAll.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Facing = " & udtDefault.FacingWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Hem = " & udtDefault.HemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveFlare = " & udtDefault.SleeveFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveGathers = " & udtDefault.SleeveGathers.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CollarWidth = " & udtDefault.CollarWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "KneeDepth = " & udtDefault.KneeDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "KneeWidth = " & udtDefault.KneeWidth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantFlare = " & udtDefault.PantFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantLengthOption = " & udtDefault.PantLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantHemCir = " & udtDefault.PantHemCir.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(CultureInfo.InvariantCulture) & ", " &
                   "WaistFit = " & udtDefault.WaistFit.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FLDart = " & udtDefault.LFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BLDart = " & udtDefault.LBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FUDart = " & udtDefault.UFDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BUDart = " & udtDefault.UBDartLength.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FDarts = " & udtDefault.FDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FDartPosition = " & udtDefault.FDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BDartPosition = " & udtDefault.BDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(CultureInfo.InvariantCulture) & ", " &
                   "HemFlare = " & udtDefault.HemFlare.ToString(CultureInfo.InvariantCulture) & ", " &
                   "FlareDepth = " & udtDefault.FlareDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CfExtension = " & udtDefault.CfExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                   "CbExtension = " & udtDefault.CbExtension.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktOpen = " & udtDefault.PktOpen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktDepth = " & udtDefault.PktDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PktBag = " & udtDefault.BagDepth.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathShortLen = " & udtDefault.SheathShortLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SheathLengthOption = " & udtDefault.SheathLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsAnkle = " & udtDefault.PantAnkleLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsBermuda = " & udtDefault.PantBermudaLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsCapri = " & udtDefault.PantCapriLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsCapriHem = " & udtDefault.PantCapriHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsKnee = " & udtDefault.PantKneeLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsKneeHem = " & udtDefault.PantKneeHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsShorts = " & udtDefault.PantShortsLen.ToString(CultureInfo.InvariantCulture) & ", " &
                   "PantsShortsHem = " & udtDefault.PantShortsHem.ToString(CultureInfo.InvariantCulture) & ", " &
                   "Notes = @Notes " &
                   "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            ' When no temp row exists, this statement changes nothing and reports nothing.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removes every row matching the current owner names and udtDefault.GarmentType, whether that
    ''' is none, one or several duplicates. Rows for other garment types and the temp row are
    ''' untouched, and udtDefault itself is not cleared.
    ''' </summary>
    Friend Sub DeleteDesignDefaultsRecord()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "DELETE FROM Defaults " &
                   "WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            cmd.CommandText = sSQL
            ' Nothing names become empty strings, as in the other routines, so a delete with no
            ' owner set removes only rows stored with empty names for that garment type.
            cmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, ""))
            cmd.Parameters.AddWithValue("@LastName", If(gsLastName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removes the temp row, and any duplicates of it, regardless of the current owner or garment
    ''' type. Unless the delete threw, CheckforTempDesignDefaultsRecord returns False afterwards
    ''' until SaveTempDesignDefaults inserts a new one.
    ''' </summary>
    Friend Sub DeleteTempDesignDefaultsRecord()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sSQL = "DELETE FROM Defaults " &
                   "WHERE FirstName = 'Defaults' AND LastName = 'Temp' AND GarmentType = 0"

            cmd.CommandText = sSQL
            ' The affected-row count is discarded, so deleting an absent temp row is silent.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            cn.Close()
        End Try

    End Sub

End Module
