' Picks which named dart, pleat and panel symbols to place on a front drawing of a dress or
' jumpsuit, using the numeric codes in udtStyle and the text values in udtStyleText. The two
' Friend routines branch on udtStyle.ULength and udtStyle.LStyle and place a few one-off symbols
' directly. They hand the repeated torso and waist dart placement to
' GetFrontTorsoDartsDrawingForDresses, passing two flags that turn the upper and lower sets on or
' off. Every placement goes through PlaceDrawingSymbolBP with the shared point dpP0, and each name
' is built in the module field SymbolName just before that call. Nothing is returned, so the order
' of the calls is the order in which symbols are placed.
Option Explicit On


Imports System.Math
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames


Module modDressDrawings

    ''' <summary>
    ''' Reassigned just before every PlaceDrawingSymbolBP call, so after any routine here it holds
    ''' only the name of the last symbol placed.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' The point given to every symbol placement in this module; no code here assigns it, so every
    ''' call receives the same value.
    ''' </summary>
    Private dpP0 As Point2d
    ''' <summary>
    ''' Places the front torso symbols for a dress, first by the FDarts code and then by ULength and
    ''' LStyle. Some branches place Empire symbols themselves; others call
    ''' GetFrontTorsoDartsDrawingForDresses or GetFrontTorsoDartsDrawing. Any FDarts value not
    ''' listed in the two outer cases, such as 10 or 11, places nothing here, even though the helper
    ''' has its own handling for 10.
    ''' </summary>
    Friend Sub GetDressFrontTorsoDartsDrawing()
        ' A Boolean True used as the Case value when matching udtStyle.FWaistPleats, so the pleat
        ' branch runs only when FWaistPleats equals True.
        Dim bTrue = True

        Select Case udtStyle.FDarts
            Case 0, 1, 2, 3, 4, 5, 6, 7
                Select Case udtStyle.ULength
                    Case 1
                        Select Case udtStyle.LStyle
                            Case 1, 3, 8, 9, 12, 20, 21
                                ' For this LStyle group, the upper torso darts are always drawn,
                                ' and the lower waist darts are left out only when HemlineSweep is
                                ' 2.
                                If udtStyle.HemlineSweep = 2 Then
                                    GetFrontTorsoDartsDrawingForDresses(True, False)
                                Else
                                    GetFrontTorsoDartsDrawingForDresses(True, True)
                                End If
                            ' LStyle 17 draws both sets whatever the hemline sweep is.
                            Case 17
                                GetFrontTorsoDartsDrawingForDresses(True, True)
                            ' Any other LStyle gets only the upper torso darts, with no waist
                            ' darts.
                            Case Else
                                GetFrontTorsoDartsDrawingForDresses(True, False)
                        End Select
                    Case 2
                        ' A single torso dart places one Empire symbol: the pleat version if waist
                        ' pleats are on, otherwise the bodice dart. Two or more torso darts place
                        ' neither of them.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            Select Case udtStyle.FWaistPleats
                                Case bTrue
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If
                        Select Case udtStyle.LStyle
                            Case 1, 3, 8, 9, 12, 20, 21
                                If udtStyle.HemlineSweep = 2 Then
                                    ' Exit Select leaves only this LStyle Select, so HemlineSweep
                                    ' 2 skips the helper call and nothing after it in the ULength
                                    ' case runs.
                                    Exit Select
                                End If
                                ' Lower set only, because the upper torso shaping for this length
                                ' is already the Empire symbol placed above. LStyle values outside
                                ' this group and 17 get no waist darts.
                                GetFrontTorsoDartsDrawingForDresses(False, True)
                            Case 17
                                GetFrontTorsoDartsDrawingForDresses(False, True)
                        End Select
                    ' These lengths use GetFrontTorsoDartsDrawing rather than the dress variant,
                    ' with both sets requested.
                    Case 0, 4
                        GetFrontTorsoDartsDrawing(True, True)
                    Case 3
                        ' With one torso dart, pleats give only the pleat symbol. Without pleats,
                        ' the bodice dart is placed, and a skirt dart is added for LStyle 4 only
                        ' when FWaistStyle is 3, or for the listed LStyle group always.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            Select Case udtStyle.FWaistPleats
                                Case bTrue
                                    SymbolName = "EmpireUpperWaistPleats1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.LStyle
                                        Case 4
                                            If udtStyle.FWaistStyle = 3 Then
                                                SymbolName = "EmpireSkirtDart"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 1, 3, 5, 8, 9, 12, 20, 21
                                            SymbolName = "EmpireSkirtDart"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                        ' This second LStyle switch runs whatever the dart count is. Example: one
                        ' torso dart, no pleats, LStyle 5 places EmpireBodiceDart,
                        ' EmpireSkirtDart, UpperWaistDart1R, UpperWaistDart1L in that order.
                        Select Case udtStyle.LStyle
                            Case 5
                                ' The name is fixed to "Dart", so these symbols ignore
                                ' FWaistPleats, unlike the names the helper builds.
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 6
                                SymbolName = "EmpireSkirtPrincessPanel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' The helper is called only for a single torso dart, so the upper
                            ' 1R/1L darts sit alongside the Empire symbols placed above. Other
                            ' counts add nothing here.
                            Case 1, 3, 8, 9, 12, 20, 21
                                Select Case udtStyle.NumFTorsoDarts
                                    Case 1
                                        GetFrontTorsoDartsDrawingForDresses(True, True)
                                End Select
                        End Select
                End Select
            Case 8, 9, 12, 13
                Select Case udtStyle.ULength
                    ' Lengths 1 and 2 share one path here, and LStyle 5 is included in the group.
                    ' With FDarts in this set and one torso dart, the helper skips upper dart 1
                    ' because ULength is not 3. The result is waist darts only.
                    Case 1, 2
                        Select Case udtStyle.LStyle
                            Case 1, 3, 5, 8, 9, 12, 20, 21
                                GetFrontTorsoDartsDrawingForDresses(True, True)
                        End Select
                    Case 0, 4
                        GetFrontTorsoDartsDrawing(True, True)
                    Case 3
                        If udtStyle.NumFTorsoDarts = 1 Then
                            ' This branch matches the text form of LStyle, not the numeric code,
                            ' so each name must equal the udtStyleText value exactly. A value not
                            ' listed places no skirt dart. No EmpireBodiceDart is placed for these
                            ' FDarts codes.
                            Select Case udtStyleText.LStyle
                                Case "Gathered"
                                    If udtStyle.FWaistStyle = 3 Then
                                        SymbolName = "EmpireSkirtDart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Gored", "Wrap", "Pleated", "Culottes"
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' Like the numeric switch above, this runs whatever the torso dart count
                        ' is. "Pleated" places four symbols, "Gored" places two, and the listed
                        ' styles call the helper only when there is one torso dart.
                        Select Case udtStyleText.LStyle
                            Case "Pleated"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Waist pleat symbols are placed here even when FWaistPleats is
                                ' False, because the names are written out in full.
                                SymbolName = "WaistPleat1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WaistPleat1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Gored"
                                SymbolName = "UpperWaistDart1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UpperWaistDart1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Classic", "Yoked", "Inset Hem", "Scarf Hem", "Flounced", "Wrap"
                                ' The helper runs with ULength 3, so its FDarts 8, 9, 10, 12, 13
                                ' exception still places UpperWaist 1R and 1L for the single torso
                                ' dart.
                                Select Case udtStyle.NumFTorsoDarts
                                    Case 1
                                        GetFrontTorsoDartsDrawingForDresses(True, True)
                                End Select
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The jumpsuit counterpart of the dress routine. It branches on ULength only, and treats
    ''' LStyle 8, 9, 10 and 11 as the styles that get no lower or skirt darts. FDarts is checked
    ''' only to decide whether EmpireBodiceDart is placed. ULength values other than 0 to 3 place
    ''' nothing.
    ''' </summary>
    Friend Sub GetJumpsuitFrontTorsoDartsDrawing()
        Dim bTrue = True

        Select Case udtStyle.ULength
            Case 0
                GetFrontTorsoDartsDrawing(True, True)
            Case 1
                ' LStyle 8 to 11 get upper torso darts only; every other LStyle gets both sets.
                Select Case udtStyle.LStyle
                    Case 8, 9, 10, 11
                        GetFrontTorsoDartsDrawingForDresses(True, False)
                    Case Else
                        GetFrontTorsoDartsDrawingForDresses(True, True)
                End Select
            Case 2
                ' A "Deco" upper style blocks both the pleat and the bodice dart symbol at this
                ' length. VB's And evaluates both sides before combining them.
                If udtStyle.NumFTorsoDarts = 1 And udtStyleText.UStyle <> "Deco" Then
                    Select Case udtStyle.FWaistPleats
                        Case bTrue
                            SymbolName = "EmpireUpperWaistPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' The bodice dart appears only for these FDarts codes; 0, 3 and any
                            ' value of 8 or more place no Empire symbol when pleats are off.
                            Select Case udtStyle.FDarts
                                Case 1, 2, 4, 5, 6, 7
                                    SymbolName = "EmpireBodiceDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' Every LStyle except 8 to 11 gets the lower waist darts only, matching the dress
                ' case for length 2.
                Select Case udtStyle.LStyle
                    Case 8, 9, 10, 11
                        Exit Select
                    Case Else
                        GetFrontTorsoDartsDrawingForDresses(False, True)
                End Select
            Case 3
                ' Unlike length 2, the pleat symbol here is placed even for "Deco". Only the
                ' bodice dart on the non-pleated path checks the UStyle text.
                If udtStyle.NumFTorsoDarts = 1 Then
                    Select Case udtStyle.FWaistPleats
                        Case bTrue
                            SymbolName = "EmpireUpperWaistPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            If udtStyleText.UStyle <> "Deco" Then
                                Select Case udtStyle.FDarts
                                    Case 1, 2, 4, 5, 6, 7
                                        SymbolName = "EmpireBodiceDart"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                            ' The skirt dart is tied to the non-pleated single-dart path and is
                            ' skipped for LStyle 8 to 11. Example: LStyle 2 with FDarts 3 places
                            ' only EmpireSkirtDart, because FDarts 3 is not in the bodice dart
                            ' list.
                            Select Case udtStyle.LStyle
                                Case 8, 9, 10, 11
                                    Exit Select
                                Case Else
                                    SymbolName = "EmpireSkirtDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' The helper call for both sets needs LStyle outside 8 to 11 and exactly one torso
                ' dart, which is the same condition as the skirt dart above except that pleats do
                ' not matter here.
                Select Case udtStyle.LStyle
                    Case 8, 9, 10, 11
                        Exit Select
                    Case Else
                        Select Case udtStyle.NumFTorsoDarts
                            Case 1
                                GetFrontTorsoDartsDrawingForDresses(True, True)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Places the right-side then the left-side upper torso symbols when bUpperDarts is set, then
    ''' the right-side then the left-side waist symbols when bLowerDarts is set. Names follow the
    ''' pattern prefix, Dart or Pleat, index, then R or L. Counts come from NumFTorsoDarts and
    ''' NumFWaistDarts, and only counts 1 to 4 place anything. A count of 0 or more than 4 silently
    ''' places nothing for that set.
    ''' </summary>
    Private Sub GetFrontTorsoDartsDrawingForDresses(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)
        Dim sDarts As String = "Dart"
        ' Every name built below takes this word, so turning on waist pleats switches the whole
        ' set, for example from UpperWaistDart2R to UpperWaistPleat2R.
        If udtStyle.FWaistPleats = True Then sDarts = "Pleat"

        If bUpperDarts = True Then
            ' Upper symbols run from 1 up to NumFTorsoDarts. Symbol 1 is dropped for FDarts 8, 9,
            ' 10, 12 and 13 unless there is one dart and ULength is 3. Example: three darts with
            ' FDarts 9 and pleats give UpperWaistPleat2R and 3R, then 2L and 3L.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                            If udtStyle.ULength = 3 Then
                                SymbolName = "UpperWaist" & sDarts & "1R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        ' The empty Case deliberately does nothing, so these FDarts codes fall
                        ' through without placing symbol 1.
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' With FDarts 13 and two torso darts, symbol 2 is also dropped, so together
                    ' with the skipped symbol 1 no upper symbols are placed on either side.
                    If udtStyle.FDarts <> 13 Then
                        SymbolName = "UpperWaist" & sDarts & "2R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 3
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDarts & "2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDarts & "2R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "3R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "4R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' The left side repeats the right-side rules exactly, so any change to the right-side
            ' cases has to be mirrored here to keep the drawing symmetric.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                            If udtStyle.ULength = 3 Then
                                SymbolName = "UpperWaist" & sDarts & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If udtStyle.FDarts <> 13 Then
                        SymbolName = "UpperWaist" & sDarts & "2L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 3
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDarts & "2L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "3L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            SymbolName = "UpperWaist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDarts & "2L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "3L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDarts & "4L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        If bLowerDarts = True Then
            ' Waist symbols run from 1 up to NumFWaistDarts. They do not depend on FDarts, only on
            ' the count and on LPocket.
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    Select Case udtStyle.LPocket
                        ' For LPocket 6, 7 or 9, the pocket text from udtStyleText is added to
                        ' each waist symbol name. Example: two darts and LPocket 7 give
                        ' "WaistDart1R" and "WaistDart2R", each followed by that text.
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "4R" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "4R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' The left-side waist symbols follow the same count and LPocket rules as the right
            ' side, and they are placed only after all the right-side ones.
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case udtStyle.LPocket
                        Case 6, 7, 9
                            SymbolName = "Waist" & sDarts & "1L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "4L" & udtStyleText.LPocket
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Waist" & sDarts & "1L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDarts & "4L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If
    End Sub

End Module
