' Stores one person's pattern defaults for one garment type in a SQL Server Compact database
' opened from the connection string gsChartsTo, with design settings in the Defaults table and fit
' settings in the FitDefaults table. Every routine reads its values from the shared udtDefault
' structure, and the design update also reads udtStyle. Each row is keyed by first name, last name
' and garment type. For each table, a check function reports whether a key row exists. The save
' routine inserts a row holding only the key and then calls the update routine, which rewrites
' every other column of the rows that match that key. Errors are passed to GeneralError with the
' method name instead of being thrown to the caller.
Option Explicit On
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlServerCe

''' <summary>
''' Design settings: seams, hems, sleeve, collar, pocket, pant, sheath and skirt options, all
''' written to the Defaults table.
''' </summary>
Module modSavePMC5DesignDefaults
    ' *
    ' * CheckForPMCDesignDefaults
    ' *
    ' * Description
    ' *   Check for Design Defaults record
    ' *
    Friend Function CheckforPMCDesignDefaultsRecord() As Boolean
        ' The connection is never opened here; the data adapter's Fill opens a closed connection
        ' itself and closes it again when it finishes.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim sSQL As String = ""
        Dim dt As New DataTable    ' table that will contain column info

        ' Starting at False means any path that ends in the Catch block returns False.
        CheckforPMCDesignDefaultsRecord = False

        Try
            ' The names are bound as parameters, but GarmentType is joined in as its text form.
            ' For example, a GarmentType of 3 gives "... AND GarmentType = 3".
            sSQL = "SELECT * FROM Defaults WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            ' Init command object
            Dim dataAdp As New SqlCeDataAdapter(sSQL, conn)
            ' Appending "" turns a Nothing name into an empty string, so the parameter is never
            ' null. A blank name therefore matches rows that Save stored with an empty string.
            dataAdp.SelectCommand.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            dataAdp.SelectCommand.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            ' Fill sets the column information
            dataAdp.Fill(dt)

            ' Any row count of one or more returns True, so several matching rows cannot be told
            ' apart from one. Exit Function still runs the Finally block.
            If dt.Rows.Count = 0 Then
                CheckforPMCDesignDefaultsRecord = False
                Exit Function
            Else
                CheckforPMCDesignDefaultsRecord = True
                Exit Function
            End If

        Catch Ex As Exception
            ' After an error, the function returns the False set earlier, which is the same result
            ' as when no row is found.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            ' Runs on every exit path, including the Exit Function statements inside the Try.
            dt.Dispose()
        End Try

    End Function
    ' *
    ' * SavePMCDesignDefaultsRecord
    ' *
    ' * Description
    ' *   Save the Design Defaults record
    ' *
    Friend Sub SavePMCDesignDefaultsRecord()
        ' One connection and one command per call; nothing is kept between calls.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim comm As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            comm.Connection = conn

            ' ExecuteNonQuery needs an open connection, unlike the adapter Fill in the check
            ' function.
            conn.Open()

            ' Only the three key columns are written here, and the remaining columns take whatever
            ' the table supplies until the update below fills them in.
            sSQL = "INSERT INTO Defaults(FirstName, LastName, GarmentType) VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            comm.CommandText = sSQL
            ' The same empty-string conversion as in the check and update routines keeps the key
            ' identical across all three, so the update finds this new row.
            comm.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            comm.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            comm.ExecuteNonQuery()

        Catch Ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            ' Close is also reached when Open itself failed, and closing a connection that is not
            ' open does not raise an error.
            conn.Close()
        End Try

        ' This call sits outside the Try, so it runs after the insert whether the insert succeeded
        ' or GeneralError handled a failure. It locates the row by the same first name, last name
        ' and garment type.
        UpdatePMCDesignDefaultsRecord()

    End Sub
    ' *
    ' * UpdatePMCDesignDefaultsRecord
    ' *
    ' * Description
    ' *   Update the Design Defaults record
    ' *
    Friend Sub UpdatePMCDesignDefaultsRecord()
        ' Rewrites every non-key design column for the rows matching the current key.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim comm As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            comm.Connection = conn

            conn.Open()

            ' InvariantCulture makes each number use a period as its decimal point. With a culture
            ' that writes commas, a Seams value of 0.625 would become "Seams = 0,625, Facing =
            ' ...", which the SQL would parse as an extra list item. Some column names differ from
            ' their fields: PktBag comes from BagDepth, PantFlare from PantsFlare, and the
            ' Sheath/Skirt LengthOption columns from SheathLenOption and SkirtLenOption. WaistFit
            ' comes from udtStyle, not udtDefault, and is joined with the default string
            ' conversion.
            sSQL = "UPDATE Defaults SET Seams = " & udtDefault.SeamAll.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "Facing = " & udtDefault.FacingWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "Hem = " & udtDefault.HemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveFlare = " & udtDefault.SleeveFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveGathers = " & udtDefault.SleeveGathers.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CollarWidth = " & udtDefault.CollarWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "WaistFit = " & udtStyle.WaistFit & ", " & _
            "WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "KneeDepth = " & udtDefault.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "KneeWidth = " & udtDefault.KneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantFlare = " & udtDefault.PantsFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantLengthOption = " & udtDefault.PantLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantHemCir = " & udtDefault.PantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "HemFlare = " & udtDefault.HemFlare.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FlareDepth = " & udtDefault.FlareDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CfExtension = " & udtDefault.CfExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CbExtension = " & udtDefault.CbExtension.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PktOpen = " & udtDefault.PktOpen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PktDepth = " & udtDefault.PktDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PktBag = " & udtDefault.BagDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathShortLen = " & udtDefault.SheathShortLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SheathLengthOption = " & udtDefault.SheathLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsAnkle = " & udtDefault.PantAnkleLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsBermuda = " & udtDefault.PantBermudaLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsCapri = " & udtDefault.PantCapriLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsCapriHem = " & udtDefault.PantCapriHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsKnee = " & udtDefault.PantKneeLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsKneeHem = " & udtDefault.PantKneeHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsShorts = " & udtDefault.PantShortsLen.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantsShortsHem = " & udtDefault.PantShortsHem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "Notes = @Notes " & _
            "WHERE FirstName = @FirstName AND LastName = @LastName AND " & _
            "GarmentType = " & udtDefault.GarmentType

            ' Notes is bound as a parameter, so free text containing quotes or commas does not
            ' change the SQL text.
            comm.CommandText = sSQL
            comm.Parameters.AddWithValue("@Notes", udtDefault.Notes & "")
            ' The key parameters are built the same way as in the insert and the check, so a
            ' Nothing name matches the stored empty string.
            comm.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            comm.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            ' When no row matches the key, the UPDATE affects zero rows and raises no error, so
            ' nothing is written.
            comm.ExecuteNonQuery()

        Catch Ex As Exception
            ' A failure here leaves the row as it was before the call. After a save, that means
            ' only the key columns are filled.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            conn.Close()
        End Try

    End Sub
End Module
''' <summary>
''' Fit settings: ease, shoulder and neck, dart counts and positions, crotch shape and shell
''' measurements, all written to the FitDefaults table.
''' </summary>
Module modSavePMC5FitDefaults
    ' *
    ' * CheckForPMCFitDefaults
    ' *
    ' * Description
    ' *   Check for Fit Defaults record
    ' *
    Friend Function CheckforPMCFitDefaultsRecord() As Boolean
        ' As in the design check, the adapter's Fill opens and closes this connection itself.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim sSQL As String = ""
        Dim dt As New DataTable    ' table that will contain column info

        ' Any exception path returns this False.
        CheckforPMCFitDefaultsRecord = False

        Try
            ' Uses the same key as the design table: names as parameters and GarmentType joined in
            ' as text.
            sSQL = "SELECT * FROM FitDefaults WHERE FirstName = @FirstName AND LastName = @LastName AND GarmentType = " & udtDefault.GarmentType

            ' Init command object
            Dim dataAdp As New SqlCeDataAdapter(sSQL, conn)
            ' Appending "" maps a Nothing name to an empty string so the lookup matches the rows
            ' the fit save inserts.
            dataAdp.SelectCommand.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            dataAdp.SelectCommand.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            ' Fill sets the column information
            dataAdp.Fill(dt)

            ' One or more matching rows return True. Exit Function still disposes the table in
            ' Finally.
            If dt.Rows.Count = 0 Then
                CheckforPMCFitDefaultsRecord = False
                Exit Function
            Else
                CheckforPMCFitDefaultsRecord = True
                Exit Function
            End If

        Catch Ex As Exception
            ' A caught error returns False, the same result as a missing row.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            ' Runs on every exit path, including the Exit Function statements inside the Try.
            dt.Dispose()
        End Try

    End Function
    ' *
    ' * SavePMCFitDefaultsRecord
    ' *
    ' * Description
    ' *   Save the Fit Defaults record
    ' *
    Friend Sub SavePMCFitDefaultsRecord()
        ' Fit counterpart of the design save, with the same insert-then-update sequence.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim comm As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            comm.Connection = conn

            ' Opened explicitly because ExecuteNonQuery needs an open connection.
            conn.Open()

            ' Inserts only the key, leaving the measurement columns for the update call below.
            sSQL = "INSERT INTO FitDefaults(FirstName, LastName, GarmentType) VALUES (@FirstName, @LastName, " & udtDefault.GarmentType & ")"

            comm.CommandText = sSQL
            ' Same key conversion as the fit check and the fit update, so the follow-up update
            ' finds this row.
            comm.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            comm.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            comm.ExecuteNonQuery()

        Catch Ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            ' Runs even if Open failed.
            conn.Close()
        End Try

        ' Runs outside the Try, so it executes after the insert regardless of whether the insert
        ' succeeded.
        UpdatePMCFitDefaultsRecord()

    End Sub
    ' *
    ' * UpdatePMCFitDefaultsRecord
    ' *
    ' * Description
    ' *   Update the PMC Fit Defaults record
    ' *
    Friend Sub UpdatePMCFitDefaultsRecord()
        ' Rewrites every non-key fit column for the rows matching the current key.
        Dim conn As New SqlCeConnection(gsChartsTo)
        Dim comm As New SqlCeCommand()
        Dim sSQL As String = Nothing

        Try

            comm.Connection = conn

            conn.Open()

            ' Numbers use InvariantCulture so the decimal separator cannot be read as a list
            ' comma. Several columns come from differently named fields: ArmHoleDepth comes from
            ' ArmDrop, and FLDart, BLDart, FUDart and BUDart come from LFDartLength, LBDartLength,
            ' UFDartLength and UBDartLength. KneeDepth, KneeWidth and PantHemCir share their names
            ' with Defaults columns but here come from the Shell fields.
            sSQL = "UPDATE FitDefaults SET ChestEase = " & udtDefault.ChestEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "WaistEase = " & udtDefault.WaistEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "HipEase = " & udtDefault.HipEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CrotchEase = " & udtDefault.CrotchEase.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "ZeroEase = @ZeroEase, " & _
            "SideArmPoint = " & udtDefault.SideArmPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "ArmHoleDepth = " & udtDefault.ArmDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "ShoulderLength = " & udtDefault.ShoulderLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FNeckDepth = " & udtDefault.FNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BNeckDepth = " & udtDefault.BNeckDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "NeckPoint = " & udtDefault.NeckPoint.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "NeckWidth = " & udtDefault.NeckWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FLDart = " & udtDefault.LFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BLDart = " & udtDefault.LBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FUDart = " & udtDefault.UFDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BUDart = " & udtDefault.UBDartLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FWaistDarts = " & udtDefault.NumFWaistDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BWaistDarts = " & udtDefault.NumBWaistDarts.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FDartPosition = " & udtDefault.FDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BDartPosition = " & udtDefault.BDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FTorsoDartPosition = " & udtDefault.FTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SSMove = " & udtDefault.SSMove.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CfDrop = " & udtDefault.CfDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "CbDrop = " & udtDefault.CbDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SsDrop = " & udtDefault.SsDrop.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FCrotchExt = " & udtDefault.FCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BCrotchExt = " & udtDefault.BCrotchExt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FCrotchBreak = " & udtDefault.FCrotchBreak.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BCrotchBreak = " & udtDefault.BCrotchBreak.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BCrotchCurve = " & udtDefault.BCrotchCurve.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FCrotchCurve = " & udtDefault.FCrotchCurve.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "WildCut = @WildCut, " & _
            "HipShape = " & udtDefault.HipShape.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "LowWaist = " & udtDefault.LowWaist.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "HipDepth = " & udtDefault.HipDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FChestLevel = " & udtDefault.FChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FChestWidth = " & udtDefault.FChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BChestLevel = " & udtDefault.BChestLevel.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BChestWidth = " & udtDefault.BChestWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "FinLength = " & udtDefault.ShellFinLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "KneeDepth = " & udtDefault.ShellKneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "KneeWidth = " & udtDefault.ShellKneeWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantLength = " & udtDefault.ShellPantLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "PantHemCir = " & udtDefault.ShellPantHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveLength = " & udtDefault.ShellSleeveLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
            "Notes = @Notes " & _
            "WHERE FirstName = @FirstName AND LastName = @LastName AND " & _
            "GarmentType = " & udtDefault.GarmentType

            comm.CommandText = sSQL
            ' ZeroEase and WildCut are bound as parameters carrying their CStr text, unlike the
            ' numeric columns, which are joined into the SQL.
            comm.Parameters.AddWithValue("@ZeroEase", CStr(udtDefault.ZeroEase) & "")
            comm.Parameters.AddWithValue("@WildCut", CStr(udtDefault.WildCut) & "")
            ' The fit row takes its notes from FitNotes, while the design row uses Notes.
            comm.Parameters.AddWithValue("@Notes", udtDefault.FitNotes & "")
            comm.Parameters.AddWithValue("@FirstName", udtDefault.FirstName & "")
            comm.Parameters.AddWithValue("@LastName", udtDefault.LastName & "")

            ' Matches by key; with no matching row, zero rows change and no error is raised.
            comm.ExecuteNonQuery()

        Catch Ex As Exception
            ' On failure, the existing fit row keeps its previous values.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Ex)
        Finally
            conn.Close()
        End Try

    End Sub
End Module
