' Reads per-style option rows from SQL Server Compact tables and turns them into the shared
' udtCount flags that say which option groups are offered. It also adjusts those flags, and some
' udtStyle and udtStyleText selections, as the user's choices change. Each Load routine looks up
' one row by the current upper or lower style tag, copies every non-null column into udtCount, and
' then forces a fixed set of flags for that garment type. The Set routines run after a selection
' changes: they clear flags and reset dependent selections for combinations that cannot coexist,
' and where a choice is taken back they call a Load routine again to rebuild the flags from the
' table. GetOptionCount reads a single column for the current garment type without touching
' udtCount.
Imports System.Data.SqlServerCe

Module modStyleCounts
    ''' <summary>
    ''' Looks up the row whose Tag equals the current upper style. When no row matches, udtCount is
    ''' left exactly as it was, including the fixed flags set at the end of the If block.
    ''' </summary>
    Friend Sub LoadTopsOptionCounts()

        '******************************************************************************
        'Special Logic:
        '   See Sep  9 2019 log for development of dependence on values of other fields
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM TopsOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
            ' Fill opens and closes the connection itself when it is closed, which is why cn is
            ' never opened explicitly in any of these loaders.
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                ' VB turns the row count into a Boolean, so any count other than zero enters here;
                ' only the first row is read even if the tag appears more than once.
                myDR = dt.Rows(0)
                ' A null column leaves the flag as an earlier load or Set routine left it, so
                ' values can carry over from a previously selected style.
                If Not System.DBNull.Value.Equals(myDR.Item("FNeck")) Then udtCount.FNeck = myDR.Item("FNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("BNeck")) Then udtCount.BNeck = myDR.Item("BNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("UClosure")) Then udtCount.UClosure = myDR.Item("UClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("BClosure")) Then udtCount.BClosure = myDR.Item("BClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("Yoke")) Then udtCount.Yoke = myDR.Item("Yoke")
                If Not System.DBNull.Value.Equals(myDR.Item("FDarts")) Then udtCount.FDarts = myDR.Item("FDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("BDarts")) Then udtCount.BDarts = myDR.Item("BDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumFTorsoDarts")) Then udtCount.NumFTorsoDarts = myDR.Item("NumFTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumBTorsoDarts")) Then udtCount.NumBTorsoDarts = myDR.Item("NumBTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("CollarStyle")) Then udtCount.CollarStyle = myDR.Item("CollarStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("SleeveStyle")) Then udtCount.SleeveStyle = myDR.Item("SleeveStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("HemlineSweep")) Then udtCount.HemlineSweep = myDR.Item("HemlineSweep")
                If Not System.DBNull.Value.Equals(myDR.Item("HemlineTreatment")) Then udtCount.HemlineTreatment = myDR.Item("HemlineTreatment")
                If Not System.DBNull.Value.Equals(myDR.Item("HemShape")) Then udtCount.HemShape = myDR.Item("HemShape")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
                If Not System.DBNull.Value.Equals(myDR.Item("Pleats")) Then udtCount.Pleats = myDR.Item("Pleats")
                If Not System.DBNull.Value.Equals(myDR.Item("PanelStyle")) Then udtCount.PanelStyle = myDR.Item("PanelStyle")
                ' These flags are set whatever the row holds, so the table cannot change them for
                ' a top; of them only TrainStyle and LPocket are turned on.
                udtCount.LStyle = False
                udtCount.ULength = False
                udtCount.LWaist = False
                udtCount.LDarts = False
                udtCount.FWaistStyle = False
                udtCount.BWaistStyle = False
                udtCount.NumFWaistDarts = False
                udtCount.NumBWaistDarts = False
                udtCount.CollarStyleline = False
                udtCount.CollarShawlType = False
                udtCount.CollarLapelStyle = False
                udtCount.CollarRollType = False
                udtCount.SleeveSeam = False
                udtCount.SleeveRaglanStyle = False
                udtCount.SleeveHemShape = False
                udtCount.SleevePlacket = False
                udtCount.SleeveCuff = False
                udtCount.SleeveGodetStyle = False
                udtCount.SleevePleat = False
                udtCount.SleeveDetachable = False
                udtCount.SleeveLenOption = False
                udtCount.CbBackStyle = False
                udtCount.DartStyle = False
                udtCount.InsetPleats = False
                udtCount.TrainStyle = True
                udtCount.SheathLenOption = False
                udtCount.KimonoStyle = False
                udtCount.LPocket = True
            End If

        Catch ex As Exception
            ' Failures such as a missing column or an unreachable database are passed to
            ' GeneralError with this method's name, and udtCount keeps whatever was assigned
            ' before the failing line.
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same lookup by upper style as the tops loader, but only FDarts and WaistFit are copied and
    ''' no fixed flags are set, so every other flag keeps its previous value.
    ''' </summary>
    Friend Sub LoadFitGarmentOptionCounts()

        '******************************************************************************
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM FitGarmentOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                If Not System.DBNull.Value.Equals(myDR.Item("FDarts")) Then udtCount.FDarts = myDR.Item("FDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the value in column sStyleGroup of the current upper style's row, converted to
    ''' Boolean, so any non-zero number gives True. It returns False when no row matches, when the
    ''' column is null, or when the lookup fails.
    ''' </summary>
    Friend Function GetOptionCount(sStyleGroup As String) As Boolean

        '******************************************************************************
        'Date Created:  Aug  8 2020
        'Date Modified: Aug  8 2020
        '******************************************************************************

        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Dim sTable As String = ""
        ' Only tops, dresses and jumpsuits have a table here; for any other garment type sTable
        ' stays empty, the SELECT has no table name, and the resulting error goes to GeneralError
        ' with the result left False.
        Select Case giGarmentType
            Case gtTop : sTable = "TopsOptionCounts"
            Case gtDress : sTable = "DressOptionCounts"
            Case gtJumpsuit : sTable = "JumpsuitOptionCounts"
        End Select

        Try

            ' The table name comes from the fixed list above and is joined into the text, while
            ' the tag is passed as a parameter.
            Find = "SELECT * FROM " & sTable & " WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                ' sStyleGroup must name a column of the chosen table; an unknown name makes Item
                ' throw, which is handled in the Catch.
                If Not System.DBNull.Value.Equals(myDR.Item(sStyleGroup)) Then
                    GetOptionCount = myDR.Item(sStyleGroup)
                    ' Exit Try leaves the block, but the Finally still disposes dt.
                    Exit Try
                End If
            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Dress version of the tops loader: the row supplies the bodice options, while the hemline,
    ''' skirt length, train and pocket flags are forced on.
    ''' </summary>
    Friend Sub LoadDressOptionCounts()

        '******************************************************************************
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM DressOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                ' ULength is read from the row only for dresses; the tops loader always turns it
                ' off and the jumpsuit loader decides it from the style text.
                If Not System.DBNull.Value.Equals(myDR.Item("ULength")) Then udtCount.ULength = myDR.Item("ULength")
                If Not System.DBNull.Value.Equals(myDR.Item("FNeck")) Then udtCount.FNeck = myDR.Item("FNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("BNeck")) Then udtCount.BNeck = myDR.Item("BNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("UClosure")) Then udtCount.UClosure = myDR.Item("UClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("BClosure")) Then udtCount.BClosure = myDR.Item("BClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("Yoke")) Then udtCount.Yoke = myDR.Item("Yoke")
                If Not System.DBNull.Value.Equals(myDR.Item("FDarts")) Then udtCount.FDarts = myDR.Item("FDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("BDarts")) Then udtCount.BDarts = myDR.Item("BDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumFTorsoDarts")) Then udtCount.NumFTorsoDarts = myDR.Item("NumFTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumBTorsoDarts")) Then udtCount.NumBTorsoDarts = myDR.Item("NumBTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("CollarStyle")) Then udtCount.CollarStyle = myDR.Item("CollarStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("SleeveStyle")) Then udtCount.SleeveStyle = myDR.Item("SleeveStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
                If Not System.DBNull.Value.Equals(myDR.Item("PanelStyle")) Then udtCount.PanelStyle = myDR.Item("PanelStyle")
                ' LStyle is enabled here, unlike for tops, and the three hem flags are fixed to
                ' True rather than read from the row.
                udtCount.LStyle = True
                udtCount.LWaist = False
                udtCount.LDarts = False
                udtCount.HemlineSweep = True
                udtCount.HemShape = True
                udtCount.HemlineTreatment = True
                udtCount.CollarStyleline = False
                udtCount.CollarShawlType = False
                udtCount.CollarLapelStyle = False
                udtCount.CollarRollType = False
                udtCount.SleeveSeam = False
                udtCount.SleeveRaglanStyle = False
                udtCount.SleeveHemShape = False
                udtCount.SleevePlacket = False
                udtCount.SleeveCuff = False
                udtCount.SleeveGodetStyle = False
                udtCount.SleevePleat = False
                udtCount.SleeveDetachable = False
                udtCount.SleeveLenOption = False
                udtCount.CbBackStyle = False
                udtCount.DartStyle = False
                udtCount.InsetPleats = False
                udtCount.SkirtLenOption = True
                udtCount.KimonoStyle = False
                udtCount.TrainStyle = True
                udtCount.LPocket = True

            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Jumpsuit version, keyed on the upper style. After the copied columns, the fixed flags enable
    ''' the lower-body groups LStyle, PantLegStyle and PantLenOption, and two checks on the current
    ''' selections follow.
    ''' </summary>
    Friend Sub LoadJumpsuitOptionCounts()

        '******************************************************************************
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM JumpsuitOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.UStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                If Not System.DBNull.Value.Equals(myDR.Item("FNeck")) Then udtCount.FNeck = myDR.Item("FNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("BNeck")) Then udtCount.BNeck = myDR.Item("BNeck")
                If Not System.DBNull.Value.Equals(myDR.Item("UClosure")) Then udtCount.UClosure = myDR.Item("UClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("BClosure")) Then udtCount.BClosure = myDR.Item("BClosure")
                If Not System.DBNull.Value.Equals(myDR.Item("FDarts")) Then udtCount.FDarts = myDR.Item("FDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("BDarts")) Then udtCount.BDarts = myDR.Item("BDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumFTorsoDarts")) Then udtCount.NumFTorsoDarts = myDR.Item("NumFTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("NumBTorsoDarts")) Then udtCount.NumBTorsoDarts = myDR.Item("NumBTorsoDarts")
                If Not System.DBNull.Value.Equals(myDR.Item("CollarStyle")) Then udtCount.CollarStyle = myDR.Item("CollarStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("SleeveStyle")) Then udtCount.SleeveStyle = myDR.Item("SleeveStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("Yoke")) Then udtCount.Yoke = myDR.Item("Yoke")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
                If Not System.DBNull.Value.Equals(myDR.Item("PanelStyle")) Then udtCount.PanelStyle = myDR.Item("PanelStyle")
                udtCount.LStyle = True
                udtCount.PantLegStyle = True
                udtCount.LWaist = False
                udtCount.LDarts = False
                udtCount.FWaistStyle = False
                udtCount.BWaistStyle = False
                udtCount.NumFWaistDarts = False
                udtCount.NumBWaistDarts = False
                udtCount.CollarStyleline = False
                udtCount.CollarShawlType = False
                udtCount.CollarLapelStyle = False
                udtCount.CollarRollType = False
                udtCount.SleeveSeam = False
                udtCount.SleeveRaglanStyle = False
                udtCount.SleeveHemShape = False
                udtCount.SleevePlacket = False
                udtCount.SleeveCuff = False
                udtCount.SleeveGodetStyle = False
                udtCount.SleevePleat = False
                udtCount.SleeveDetachable = False
                udtCount.SleeveLenOption = False
                udtCount.CbBackStyle = False
                udtCount.InsetPleats = False
                udtCount.TrainStyle = False
                udtCount.PantLenOption = True
                udtCount.KimonoStyle = False
                udtCount.Pleats = False
                udtCount.LPocket = True
                ' Runs after PanelStyle was copied from the row, so a zero ULength selection
                ' overrides the table and hides panel styles.
                If udtStyle.ULength = 0 Then udtCount.PanelStyle = False

                ' ULength is never read from the table for jumpsuits; it is on for every style
                ' except the two named ones, matched by their display text.
                Select Case udtStyleText.UStyle
                    Case "Criss Cross", "Infinity" : udtCount.ULength = False
                    Case Else : udtCount.ULength = True
                End Select

            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Lower-garment loader keyed on udtStyle.LStyle rather than the upper style. Column names
    ''' differ from the udtCount members they feed: Waistline goes to LWaist, Closure to LClosure
    ''' and Hemline to PantsHemline. No upper-body flag is changed here.
    ''' </summary>
    Friend Sub LoadPantsOptionCounts()

        '******************************************************************************
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM PantsOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.LStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                If Not System.DBNull.Value.Equals(myDR.Item("Waistline")) Then udtCount.LWaist = myDR.Item("Waistline")
                If Not System.DBNull.Value.Equals(myDR.Item("Closure")) Then udtCount.LClosure = myDR.Item("Closure")
                If Not System.DBNull.Value.Equals(myDR.Item("PantLegStyle")) Then udtCount.PantLegStyle = myDR.Item("PantLegStyle")
                If Not System.DBNull.Value.Equals(myDR.Item("SkortPanel")) Then udtCount.SkortPanel = myDR.Item("SkortPanel")
                If Not System.DBNull.Value.Equals(myDR.Item("Hemline")) Then udtCount.PantsHemline = myDR.Item("Hemline")
                If Not System.DBNull.Value.Equals(myDR.Item("PantLenOption")) Then udtCount.PantLenOption = myDR.Item("PantLenOption")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
                ' Pockets are always offered and darts and trains never, whatever the row says,
                ' but only when a row was found.
                udtCount.LPocket = True
                udtCount.DartStyle = False
                udtCount.TrainStyle = False
            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Skirt loader, also keyed on LStyle; the HemTreatment and HemSweep columns feed
    ''' HemlineTreatment and HemlineSweep, and SkirtLenOption, TrainStyle and LPocket are forced on
    ''' when the row exists.
    ''' </summary>
    Friend Sub LoadSkirtOptionCounts()

        '******************************************************************************
        'Date Created:  Sep 11 2019
        'Date Modified: Sep 11 2019
        '******************************************************************************
        Dim cn As SqlCeConnection = New SqlCeConnection(gsDesignerData)
        Dim Find As String = ""
        Dim dt As DataTable = New DataTable()
        Dim myDR As DataRow

        Dim iHigh As Integer = 0

        Try

            Find = "SELECT * FROM SkirtOptionCounts WHERE Tag = @Tag"

            Dim da As New SqlCeDataAdapter(Find, cn)
            da.SelectCommand.Parameters.AddWithValue("@Tag", udtStyle.LStyle)
            da.Fill(dt)

            '---does the style to calculate exist?
            '---if so, set the count and routine numbers to required values
            If dt.Rows.Count Then
                myDR = dt.Rows(0)
                If Not System.DBNull.Value.Equals(myDR.Item("Waistline")) Then udtCount.LWaist = myDR.Item("Waistline")
                If Not System.DBNull.Value.Equals(myDR.Item("Closure")) Then udtCount.LClosure = myDR.Item("Closure")
                If Not System.DBNull.Value.Equals(myDR.Item("HemTreatment")) Then udtCount.HemlineTreatment = myDR.Item("HemTreatment")
                If Not System.DBNull.Value.Equals(myDR.Item("HemSweep")) Then udtCount.HemlineSweep = myDR.Item("HemSweep")
                If Not System.DBNull.Value.Equals(myDR.Item("HemShape")) Then udtCount.HemShape = myDR.Item("HemShape")
                If Not System.DBNull.Value.Equals(myDR.Item("WaistFit")) Then udtCount.WaistFit = myDR.Item("WaistFit")
                If Not System.DBNull.Value.Equals(myDR.Item("Pleats")) Then udtCount.Pleats = myDR.Item("Pleats")
                udtCount.SkirtLenOption = True
                udtCount.TrainStyle = True
                udtCount.LPocket = True
            End If

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Called with the name of the option group that just changed; names not listed below do
    ''' nothing. Each branch either narrows the offered options and resets dependent selections, or,
    ''' when the choice is taken back, rebuilds the flags by reloading a row, which also undoes
    ''' narrowing made by other branches.
    ''' </summary>
    Friend Sub SetTopsCounts(sStyleGroup As String)

        '******************************************************************************
        'Date Created:  Nov  7 2019
        'Date Modified: Nov  7 2019
        '******************************************************************************

        Try

            Select Case sStyleGroup
                Case "Back Closure"
                    ' A back closure on these upper styles, or on front necklines 20 and 33, hides
                    ' pleats; a BClosure of 0 leaves the pleat flag alone rather than turning it
                    ' back on.
                    Select Case udtStyleText.UStyle
                        Case "Twist", "Criss Cross"
                            If udtStyle.BClosure > 0 Then udtCount.Pleats = False
                    End Select
                    Select Case udtStyle.FNeckline
                        Case 20, 33
                            If udtStyle.BClosure > 0 Then udtCount.Pleats = False
                    End Select
                    ' BClosure 2 or 4 hides collar styles; other closures leave the collar flag as
                    ' it stands.
                    If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False
                Case "Hemline Sweep"
                    ' Sweep 2 forces HemShape to 1 'Straight' and hides hem shape and both waist
                    ' dart counts; any other sweep reloads the tops row to restore those flags,
                    ' whatever the garment type.
                    If udtStyle.HemlineSweep = 2 Then
                        udtCount.NumBWaistDarts = False
                        udtCount.NumFWaistDarts = False
                        udtCount.HemShape = False
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                    Else
                        LoadTopsOptionCounts()
                    End If
                Case "Hem Shape"
                    ' Any shape other than 1 removes the hemline treatment option and clears its
                    ' selection to 0 'None'.
                    If Not udtStyle.HemShape = 1 Then
                        udtCount.HemlineTreatment = False
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                    Else
                        LoadTopsOptionCounts()
                    End If

                ' Two group names share this branch. Any positive panel style first drops the
                ' upper closure and back darts from the selection; PanelStyle 1 and 2 then adjust
                ' further, while higher values stop there.
                Case "Panel Style", "Inset Panel Style"
                    If udtStyle.PanelStyle > 0 Then
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        Select Case udtStyle.PanelStyle
                            Case 1
                                ' Panel style 1 forces front darts to 8 'Shoulder Princess' and
                                ' hides front neck, closure, front darts and collar, while back
                                ' neck and both torso dart counts are offered.
                                udtStyle.FDarts = 8
                                udtStyleText.FDarts = "Shoulder Princess"
                                udtCount.FNeck = False
                                udtCount.BNeck = True
                                udtCount.UClosure = False
                                udtCount.FDarts = False
                                udtCount.CollarStyle = False
                                udtCount.NumFTorsoDarts = True
                                udtCount.NumBTorsoDarts = True
                            Case 2
                                ' For panel style 2 the result depends on InsetPanel: 1 behaves
                                ' like panel style 1 but also hides back neck and back darts, 2
                                ' restores neck, closure and collar with no darts, and any other
                                ' value leaves the flags unchanged.
                                If udtStyle.InsetPanel = 1 Then
                                    udtStyle.FDarts = 8
                                    udtStyleText.FDarts = "Shoulder Princess"
                                    udtCount.FNeck = False
                                    udtCount.BNeck = False
                                    udtCount.UClosure = False
                                    udtCount.FDarts = False
                                    udtCount.BDarts = False
                                    udtCount.CollarStyle = False
                                    ' ULength 3 hides both torso dart counts for this inset panel;
                                    ' every other length offers them.
                                    If udtStyle.ULength = 3 Then
                                        udtCount.NumFTorsoDarts = False
                                        udtCount.NumBTorsoDarts = False
                                    Else
                                        udtCount.NumFTorsoDarts = True
                                        udtCount.NumBTorsoDarts = True
                                    End If
                                ElseIf udtStyle.InsetPanel = 2 Then
                                    udtStyle.FDarts = 0
                                    udtStyleText.FDarts = "No Darts"
                                    udtCount.FNeck = True
                                    udtCount.BNeck = True
                                    udtCount.UClosure = True
                                    udtCount.FDarts = False
                                    udtCount.BDarts = False
                                    udtCount.CollarStyle = True
                                    udtCount.NumFTorsoDarts = False
                                    udtCount.NumBTorsoDarts = False
                                End If
                        End Select
                    ElseIf udtStyle.PanelStyle = 0 Then
                        ' Clearing the panel style reloads counts for the current garment type,
                        ' and other types get no reload. Selections changed by an earlier call,
                        ' such as UClosure and FDarts, are not put back; only the udtCount flags
                        ' are rebuilt.
                        Select Case giGarmentType
                            Case gtTop
                                LoadTopsOptionCounts()
                            Case gtDress
                                LoadDressOptionCounts()
                            Case gtJumpsuit
                                LoadJumpsuitOptionCounts()
                        End Select
                    End If
            End Select

        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether front and back waist styles are offered for dress lengths 3 and 4; for any
    ''' other ULength both flags keep their previous values. There is no error handler here, so an
    ''' exception reaches the caller.
    ''' </summary>
    Friend Sub SetDressCounts()

        '******************************************************************************
        'Date Created:  Oct 15 2019
        'Date Modified: Apr  9 2020
        '******************************************************************************

        Select Case udtStyle.ULength
            Case 4
                ' Front darts 13 hides the front waist style and back darts 4 hides the back waist
                ' style, while every other dart choice offers them; lengths 3 and 4 apply the same
                ' rule.
                Select Case udtStyle.FDarts
                    Case 13
                        udtCount.FWaistStyle = False
                    Case Else : udtCount.FWaistStyle = True
                End Select
                Select Case udtStyle.BDarts
                    Case 4
                        udtCount.BWaistStyle = False
                    Case Else : udtCount.BWaistStyle = True
                End Select
            Case 3
                Select Case udtStyle.FDarts
                    Case 13
                        udtCount.FWaistStyle = False
                    Case Else : udtCount.FWaistStyle = True
                End Select
                Select Case udtStyle.BDarts
                    Case 4
                        udtCount.BWaistStyle = False
                    Case Else : udtCount.BWaistStyle = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sets the hem option flags from the lower style's display text, then applies three ordered
    ''' checks on the current hem selections so that sweep, shape and treatment do not conflict.
    ''' </summary>
    Friend Sub SetDressSkirtCounts()

        '******************************************************************************
        'Date Created:  Oct 14 2019
        'Date Modified: Apr  9 2020
        '******************************************************************************

        Try
            ' Styles in the named groups hide some or all hem options. Yoked only sets the yoke
            ' selection and leaves the hem flags as they were, and any unlisted style offers all
            ' three.
            Select Case udtStyleText.LStyle
                Case "Gathered", "Pegged" : udtCount.HemlineSweep = False
                Case "Ruched", "Side Panel", "Contoured", "Scarf Hem" : udtCount.HemlineSweep = False : udtCount.HemShape = False
                Case "Yoked" : udtStyle.LYoke = 1 : udtStyleText.LYoke = "Straight"
                Case "Inset Hem" : udtCount.HemlineSweep = False : udtCount.HemlineTreatment = False : udtCount.HemShape = False : udtStyle.InsetPleats = 1 : udtStyleText.InsetPleats = "Side Panel"
                Case "Cabana", "Asymmetrical", "Wrap", "Circle", "Handkerchief", "Shirred", "Puzzle",
                         "Slash Waist", "Eight Panel", "Tiered", "Flounced", "Sarong", "Chevron" : udtCount.HemlineSweep = False : udtCount.HemlineTreatment = False : udtCount.HemShape = False
                Case Else : udtCount.HemlineSweep = True : udtCount.HemShape = True : udtCount.HemlineTreatment = True
            End Select
            ' In a single-line If every colon-separated statement is conditional. Order matters:
            ' the first two checks force HemShape to 1, so the third fires only when sweep is not
            ' 2 and no treatment is chosen. Example: sweep 2, treatment 0, shape 3 becomes shape
            ' 1, and the treatment flag keeps its value from the Select above; sweep 1, treatment
            ' 0, shape 3 keeps shape 3 and hides treatment.
            If udtStyle.HemlineSweep = 2 Then udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
            If udtStyle.HemlineTreatment > 0 Then udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
            If Not udtStyle.HemShape = 1 Then udtCount.HemlineTreatment = False : udtStyle.HemlineTreatment = 0 : udtStyleText.HemlineTreatment = "None"
        Catch ex As Exception
            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the lower-body flags from the current LStyle on every call, then handles the option
    ''' group that changed.
    ''' </summary>
    Friend Sub SetJumpsuitCounts(sStyleGroup As String)

        '******************************************************************************
        'Date Created:  Nov  7 2019
        'Date Modified: May  5 2020
        '******************************************************************************

        udtCount.PantLegStyle = True : udtCount.PantsHemline = True : udtCount.LStyle = True : udtCount.PantLenOption = True
        ' The four flags are first turned on and then switched off by lower style, so each call
        ' re-evaluates them from scratch: styles 3, 4, 6 and 7 hide leg styles, 4 and 7 hide the
        ' length option, and 6 hides the hemline. Example: LStyle 4 ends with PantLegStyle and
        ' PantLenOption off and PantsHemline on.
        Select Case udtStyle.LStyle
            Case 3, 4, 6, 7 : udtCount.PantLegStyle = False
        End Select
        Select Case udtStyle.LStyle
            Case 4, 7 : udtCount.PantLenOption = False
            Case 6 : udtCount.PantsHemline = False
        End Select
        ' ULength is only turned off here; for other styles it keeps its current value.
        Select Case udtStyleText.UStyle
            Case "Criss Cross", "Infinity" : udtCount.ULength = False
        End Select

        ' An empty group name matches none of these cases, which is what stops the recursive calls
        ' below after one level.
        Select Case sStyleGroup
            Case "Back Closure"
                If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then udtCount.CollarStyle = False
            Case "Pant Leg Style"
                Select Case udtStyle.PantLegStyle
                    ' Leg styles 3 and 5 hide the hemline and clear its selection to 0 'None'.
                    ' Because the preamble turns PantsHemline back on, a later call for another
                    ' group offers the hemline again unless LStyle is 6.
                    Case 3, 5
                        udtCount.PantsHemline = False
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                    ' When a row is found, the reload sets PantLegStyle and PantLenOption back to
                    ' True, so the lower-style checks above are applied again afterwards.
                    Case Else : LoadJumpsuitOptionCounts() : SetJumpsuitCounts("")
                End Select
            Case "Hemline"
                Select Case udtStyle.PantsHemline
                    ' Hemline 1 fixes the length to 5 'Pant' and hides the length option; the
                    ' preamble of the next call turns this flag back on unless LStyle is 4 or 7.
                    Case 1
                        udtCount.PantLenOption = False
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                    ' As with the leg-style reload, the lower-style checks are applied again after
                    ' the reload.
                    Case Else : LoadJumpsuitOptionCounts() : SetJumpsuitCounts("")
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Hides the pleats group and sets all five box and kick pleat selections in udtStyle to False,
    ''' so no pleat stays selected once the group is hidden.
    ''' </summary>
    Friend Sub ResetPleats()

        udtCount.Pleats = False
        udtStyle.CFBoxPleat = False
        udtStyle.CbBoxPleat = False
        udtStyle.SsBoxPleat = False
        udtStyle.FKickPleat = False
        udtStyle.BKickPleat = False

    End Sub

End Module
