' Chooses and places the back-view drawing symbols that show torso darts, waist pleats and empire
' seams for a dress or a jumpsuit. The choice depends on the style fields in
' modStructures.udtStyle, and one dress branch uses the text names in udtStyleText instead. The
' two Friend entry points walk decision trees over ULength, LStyle, BDarts, NumBTorsoDarts,
' TrainStyle and related fields. They place some empire symbols themselves and hand regular dart
' work to GetBackTorsoDartsDrawing or to the private GetBackTorsoDartsDrawingForDresses, passing
' flags that select upper and lower darts. Every placement sets the shared SymbolName just before
' the call and passes the shared point dpP0.
Imports CAMEOCNET
Imports PLANCNET
Module modDressDrawingsBack
    ''' <summary>
    ''' Point passed with every symbol placement in this module, so all symbols receive the same
    ''' point value.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Scratch holder for the symbol about to be placed; every branch assigns it immediately before
    ''' the placement call that reads it.
    ''' </summary>
    Dim SymbolName As String = ""

    ''' <summary>
    ''' Dress entry point: branches first on BDarts (0, or 1 to 4), then on ULength, then on LStyle,
    ''' and places nothing when BDarts or ULength falls outside the listed cases.
    ''' </summary>
    Friend Sub GetDressBackTorsoDartsDrawing()
        Dim bUpperDarts As Boolean = True, bLowerDarts As Boolean = True

        Select Case modStructures.udtStyle.BDarts
            Case 0
                Select Case udtStyle.ULength
                    Case 1
                        Select Case udtStyle.LStyle
                            Case 1, 3, 8, 9, 12, 16, 20, 21
                                ' A hemline sweep of 2 suppresses the lower waist darts for these
                                ' skirt styles, leaving only the upper torso darts.
                                If modStructures.udtStyle.HemlineSweep = 2 Then
                                    GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=False)
                                Else
                                    GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                                End If
                            ' Style 17 always gets both dart sets, whatever the hemline sweep.
                            Case 17
                                GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                            ' Any other skirt style at this length gets upper darts only.
                            Case Else
                                GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=False)
                        End Select
                    ' At this length the bodice is drawn as an empire piece, so only a single
                    ' torso dart becomes an empire symbol here and the helper is asked for lower
                    ' darts only.
                    Case 2
                        ' Pleats take precedence: with BWaistPleats set the pleat symbol replaces
                        ' the bodice dart.
                        If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                            Select Case modStructures.udtStyle.BWaistPleats
                                Case True
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case False
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' Styles not listed here get no waist darts at this length.
                        Select Case modStructures.udtStyle.LStyle
                            Case 1, 3, 8, 9, 12, 16, 20, 21
                                If Not modStructures.udtStyle.HemlineSweep = 2 Then
                                    GetBackTorsoDartsDrawingForDresses(bUpperDarts:=False, bLowerDarts:=True)
                                End If
                            Case 17
                                GetBackTorsoDartsDrawingForDresses(bUpperDarts:=False, bLowerDarts:=True)
                        End Select

                    ' Lengths 0 and 4 go to the general back dart routine with both dart sets
                    ' requested.
                    Case 0, 4
                        GetBackTorsoDartsDrawing(True, True)
                    Case 3
                        If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                            Select Case modStructures.udtStyle.BWaistPleats
                                Case True
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case False
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' The empire skirt dart is added only without pleats and only
                                    ' when TrainStyle is 0.
                                    If modStructures.udtStyle.TrainStyle = 0 Then
                                        Select Case modStructures.udtStyle.LStyle
                                            ' Style 4 needs BWaistStyle 3 before it gets a skirt
                                            ' dart, while the styles on the next case get one
                                            ' unconditionally.
                                            Case 4
                                                If modStructures.udtStyle.BWaistStyle = 3 Then
                                                    SymbolName = "EmpireSkirtDart"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End If
                                            Case 1, 3, 5, 8, 9, 12, 20, 21
                                                SymbolName = "EmpireSkirtDart"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    End If
                            End Select
                        End If
                        ' This second choice runs whether or not the block above placed anything,
                        ' so one style can receive both an empire symbol and regular darts.
                        Select Case modStructures.udtStyle.LStyle
                            ' Style 5 uses fixed "Dart" names, so these two symbols stay darts
                            ' even when BWaistPleats is set.
                            Case 5
                                SymbolName = "UpperWaistDart1R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Unlike every other placement here, this one uses
                            ' PlaceDrawingSymbolBP rather than the back variant.
                            Case 6
                                SymbolName = "EmpireSkirtPrincessPanel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Example: NumBTorsoDarts 1, TrainStyle 0 and no pleats place
                            ' EmpireBodiceDart and EmpireSkirtDart above, then the helper's
                            ' BDarts-0 path adds UpperWaistDart1R and 1L plus the waist darts.
                            Case 1, 3, 8, 9, 12, 20, 21
                                If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                                    If modStructures.udtStyle.TrainStyle = 0 Then
                                        GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                                    End If
                                End If
                        End Select
                End Select
                Exit Sub
            ' BDarts values 1 to 4 share one tree; in the helper these values drop the first upper
            ' dart pair except at ULength 3.
            Case 1, 2, 3, 4
                Select Case modStructures.udtStyle.ULength
                    ' Example: with NumBTorsoDarts 1 the helper places no upper dart because
                    ' ULength is not 3, so only the NumBWaistDarts waist symbols appear.
                    Case 1, 2
                        Select Case modStructures.udtStyle.LStyle
                            Case 1, 3, 5, 8, 9, 12, 20, 21
                                GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                        End Select

                    Case 0, 4
                        GetBackTorsoDartsDrawing(True, True)
                    Case 3
                        ' `And` evaluates both tests, and both must hold for any empire skirt
                        ' dart.
                        If modStructures.udtStyle.NumBTorsoDarts = 1 And modStructures.udtStyle.TrainStyle = 0 Then
                            ' This branch matches skirt styles by their text names rather than the
                            ' numeric LStyle codes used elsewhere.
                            Select Case modStructures.udtStyleText.LStyle
                                Case "Gathered"
                                    ' "Gathered" gets the skirt dart only with BWaistStyle 3,
                                    ' matching the numeric style-4 rule in the BDarts-0 branch.
                                    If modStructures.udtStyle.BWaistStyle = 3 Then
                                        SymbolName = "EmpireSkirtDart"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Gored", "Wrap"
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' Runs independently of the test above, so "Gored" gets its two darts even
                        ' when NumBTorsoDarts is not 1 or a train is set.
                        Select Case modStructures.udtStyleText.LStyle
                            Case "Gored"
                                SymbolName = "UpperWaistDart1R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' With NumBTorsoDarts 1, BDarts 1 to 4 and ULength 3, the helper
                            ' places UpperWaist pair 1 on both sides plus the waist darts.
                            Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Wrap"
                                If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                                    GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                                End If
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Jumpsuit entry point: branches on ULength only, so lengths other than 0 to 3 place nothing;
    ''' BDarts matters only inside the empire branches.
    ''' </summary>
    Friend Sub GetJumpsuitBackTorsoDartsDrawing()
        Dim bUpperDarts As Boolean = True, bLowerDarts As Boolean = True

        Select Case modStructures.udtStyle.ULength
            Case 0
                GetBackTorsoDartsDrawing(True, True)
            Case 1
                Select Case modStructures.udtStyle.LStyle
                    ' Styles 8 to 11 get upper darts only at this length, and every other style
                    ' gets both sets.
                    Case 8, 9, 10, 11
                        GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=False)
                    Case Else
                        GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                End Select
            Case 2
                If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                    Select Case modStructures.udtStyle.BWaistPleats
                        Case True
                            SymbolName = "EmpireUpperWaistPleats1"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case False
                            ' The bodice dart is placed only when BDarts is 0, so pleat-free
                            ' jumpsuits with BDarts 1 to 4 get no empire symbol here.
                            Select Case modStructures.udtStyle.BDarts
                                Case 0
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' Styles 8 to 11 fall into an empty case and get no waist darts at this length.
                Select Case modStructures.udtStyle.LStyle
                    Case 8, 9, 10, 11
                    Case Else
                        GetBackTorsoDartsDrawingForDresses(bUpperDarts:=False, bLowerDarts:=True)
                End Select
            Case 3
                If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                    Select Case modStructures.udtStyle.BWaistPleats
                        Case True
                            SymbolName = "EmpireUpperWaistPleats1"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case False
                            Select Case modStructures.udtStyle.BDarts
                                Case 0
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' The skirt dart depends only on LStyle and applies whether or not the
                            ' bodice dart above was placed.
                            Select Case modStructures.udtStyle.LStyle
                                Case 8, 9, 10, 11
                                Case Else
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                End If

                ' Repeats the style filter so that styles 8 to 11 get no regular darts at ULength
                ' 3.
                Select Case modStructures.udtStyle.LStyle
                    Case 8, 9, 10, 11
                    Case Else
                        ' This test reads the back torso dart count.
                        If modStructures.udtStyle.NumBTorsoDarts = 1 Then
                            ' Example: BDarts 0 without pleats yields EmpireBodiceDart,
                            ' EmpireSkirtDart, then UpperWaistDart1R, 1L and the waist darts from
                            ' the helper.
                            GetBackTorsoDartsDrawingForDresses(bUpperDarts:=True, bLowerDarts:=True)
                        End If
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Builds each symbol name from a prefix, "Dart" or "Pleat", a number and R or L, and places
    ''' all right-side symbols before the matching left-side ones. Upper torso darts follow
    ''' NumBTorsoDarts and BDarts, while lower waist darts follow NumBWaistDarts.
    ''' </summary>
    Private Sub GetBackTorsoDartsDrawingForDresses(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)
        Dim DartType As String = "Dart"

        ' One flag switches every name below, for example "UpperWaistDart2R" becomes
        ' "UpperWaistPleat2R".
        If modStructures.udtStyle.BWaistPleats Then DartType = "Pleat"
        If bUpperDarts Then
            ' Counts outside 1 to 4 place no upper symbols.
            Select Case modStructures.udtStyle.NumBTorsoDarts
                ' For one dart, BDarts 1 to 4 keep the dart only at ULength 3; any other BDarts
                ' value always keeps it.
                Case 1
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                            Select Case modStructures.udtStyle.ULength
                                Case 3
                                    SymbolName = "UpperWaist" & DartType & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Example: BDarts 2 places only 2R, BDarts 4 places nothing, and BDarts 0 places
                ' 1R and 2R.
                Case 2
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If modStructures.udtStyle.BDarts <> 4 Then
                        SymbolName = "UpperWaist" & DartType & "2R"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' For three or four darts, only dart 1 depends on BDarts; the higher-numbered
                ' darts are always placed.
                Case 3
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & DartType & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & DartType & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "4R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' Mirrors the right-side rules exactly for the left side, so each side always gets the
            ' same set.
            Select Case modStructures.udtStyle.NumBTorsoDarts
                Case 1
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                            Select Case modStructures.udtStyle.ULength
                                Case 3
                                    SymbolName = "UpperWaist" & DartType & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If modStructures.udtStyle.BDarts <> 4 Then
                        SymbolName = "UpperWaist" & DartType & "2L"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 3
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & DartType & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case modStructures.udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "UpperWaist" & DartType & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & DartType & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UpperWaist" & DartType & "4L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        ' A train style of 2 cancels the lower darts unless ULength is 4; the parameter is ByVal,
        ' so only this call's copy changes.
        If modStructures.udtStyle.TrainStyle = 2 And modStructures.udtStyle.ULength <> 4 Then bLowerDarts = False
        If bLowerDarts Then
            ' Waist darts ignore BDarts and use NumBWaistDarts alone; for example, 2 gives
            ' Waist{type}1R and 2R, then 1L and 2L.
            Select Case modStructures.udtStyle.NumBWaistDarts
                Case 1
                    SymbolName = "Waist" & DartType & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Waist" & DartType & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & DartType & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "Waist" & DartType & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "4R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' Left waist symbols mirror the right ones, and counts outside 1 to 4 place none.
            Select Case modStructures.udtStyle.NumBWaistDarts
                Case 1
                    SymbolName = "Waist" & DartType & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Waist" & DartType & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & DartType & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "Waist" & DartType & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waist" & DartType & "4L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

End Module
