' Decides how garment length, trouser leg, closures and back darts are shown on the back drawing,
' working entirely from shared globals. GetDrawingLength sorts the finished length into a 1/2/3
' band and turns style codes into short text labels, all returned through ByRef parameters.
' GetBackTorsoDartsDrawing builds dart or pleat symbol names from the style fields. It stores each
' name in the shared SymbolName variable and hands it to PlaceBackDrawingSymbolBP at dpP0.
' Right-side symbols are always placed before left-side ones, and upper darts before lower darts.
' The two routines share no state with each other apart from the style globals they both read.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports DevExpress.XtraEditors
Imports System.Data.SqlServerCe
Partial Module modDrawingsBack

    ''' <summary>
    ''' Every output is ByRef and is only assigned when a matching case exists. An unlisted code
    ''' leaves the caller's value untouched, so callers should initialise all five arguments,
    ''' sLength and the closures included. iLength is worked out first because the length label for
    ''' non-trouser garments is read back from it.
    ''' </summary>
    Friend Sub GetDrawingLength(ByRef iLength As Integer, ByRef sLength As String, ByRef sPantLeg As String, ByRef sClosure As String, ByRef sBClosure As String)
        'Get the finished Skirt length.
        Select Case giGarmentType
            ' Dresses and skirts only ever reach band 2 or 3, never 1.
            Case gtDress, gtSkirt
                ' Interface style 0 classifies by the chosen skirt length option code. Any other
                ' interface style compares the measured finished length against knee depth
                ' instead.
                If udtGlobal.InterfaceStyle = 0 Then
                    Select Case udtStyle.SkirtLenOption
                        Case 4, 5
                            iLength = 3
                        Case Else
                            iLength = 2
                    End Select
                Else
                    ' The comparison is strict and uses a fixed 5-unit margin. With KneeDepth 22,
                    ' FinLength 28 gives band 3 (28 > 27), while FinLength 27 gives band 2.
                    If udtSetting.FinLength > udtSetting.KneeDepth + 5 Then
                        iLength = 3
                    Else
                        iLength = 2
                    End If
                End If
            Case gtJacket, gtSheath
                If udtGlobal.InterfaceStyle = 0 Then
                    ' This Select has no Case Else, so a SheathLenOption outside 1 to 5 leaves
                    ' iLength at whatever the caller passed in.
                    Select Case udtStyle.SheathLenOption
                        Case 1, 2
                            iLength = 1
                        Case 3
                            iLength = 2
                        Case 4, 5
                            iLength = 3
                    End Select
                Else
                    ' The threshold is the midpoint between knee depth and side seam, because S -
                    ' (S - K) / 2 equals (S + K) / 2. With gdSideseam 40 and KneeDepth 22 the
                    ' midpoint is 31, so FinLength 32 gives band 3, 25 gives band 2 and 20 gives
                    ' band 1.
                    If udtSetting.FinLength > gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                        iLength = 3
                    ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                        ' The ElseIf upper bound repeats the first test, so in practice only the
                        ' knee-depth lower bound decides between band 2 and band 1.
                        iLength = 2
                    Else
                        iLength = 1
                    End If
                End If
            ' Tops and jumpsuits are fixed at band 1 whatever their measurements.
            Case gtTop, gtJumpsuit
                iLength = 1

            ' Every other garment type, pants included, uses the midpoint rule directly and
            ' ignores the interface style.
            Case Else
                If udtSetting.FinLength > gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                    iLength = 3
                ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2 Then
                    iLength = 2
                Else
                    iLength = 1
                End If

        End Select
        ' The length label comes from PantLenOption for trouser-type garments and from the iLength
        ' band for everything else.
        Select Case giGarmentType
            ' For jumpsuits and pants iLength plays no part in the label. A PantLenOption outside
            ' 1 to 5 leaves sLength unchanged.
            Case gtJumpsuit, gtPants
                Select Case udtStyle.PantLenOption
                    Case 1
                        sLength = "Shorts"
                    Case 2
                        sLength = "Bermuda"
                    Case 3
                        sLength = "Knee"
                    Case 4
                        sLength = "Capri"
                    Case 5
                        sLength = "Ankle"
                End Select
            ' Case Else catches band 1 and any other value, so every non-trouser garment is
            ' guaranteed a label.
            Case Else
                Select Case iLength
                    Case 3
                        sLength = "Long"
                    Case 2
                        sLength = "Knee"
                    Case Else
                        sLength = "Short"
                End Select
        End Select
        ' The pant leg label is set for every garment type, not only trousers. Codes outside 1 to
        ' 5 leave sPantLeg as passed in.
        Select Case udtStyle.PantLegStyle
            Case 2
                sPantLeg = "Tapered"
            Case 1
                sPantLeg = "Slim"
            Case 4
                sPantLeg = "Straight"
            Case 3
                sPantLeg = "Flared"
            Case 5
                sPantLeg = "BootCut"
        End Select
        ' Several upper-closure codes share a label: 0, 6 and 17 all give "Back". Codes 10 and 13
        ' deliberately return an empty string, and any code not listed keeps the caller's value.
        Select Case udtStyle.UClosure
            Case 3
                sClosure = "Sng"
            Case 4
                sClosure = "Dbl"
            Case 2
                sClosure = "Zip"
            Case 17
                sClosure = "Back"
            Case 5
                sClosure = "Bp"
            Case 8
                sClosure = "Hid"
            Case 0, 6
                sClosure = "Back"
            Case 11
                sClosure = "Dia"
            Case 12
                sClosure = "Surplice"
            Case 13
                sClosure = "" 'No U closure
            Case 10
                sClosure = ""
        End Select
        ' The bottom-closure label is read from LClosure for pants and skirts and from BClosure
        ' for all other garments. Only the listed codes assign sBClosure.
        Select Case giGarmentType
            Case gtPants, gtSkirt
                Select Case udtStyle.LClosure
                    Case 1
                        sBClosure = "Zip"
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 1
                        sBClosure = "Zip"
                    Case 3
                        sBClosure = "Sng"
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Both flags are passed ByVal, so the train-style override further down changes only the local
    ''' copy of bLowerDarts. Nothing is drawn for a dart count outside 1 to 4.
    ''' </summary>
    Friend Sub GetBackTorsoDartsDrawing(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)
        Dim sDartStyle As String

        ' This word is spliced into every symbol name, so a pleated waist swaps the whole symbol
        ' family. For example "UpperWaistDart1R" becomes "UpperWaistPleat1R".
        sDartStyle = "Dart"

        If udtStyle.BWaistPleats = True Then
            sDartStyle = "Pleat"
        End If
        
        
        ' Upper symbols follow NumBTorsoDarts. The right side is placed first, then the same
        ' selection is repeated with L-suffixed names for the left side.
        If bUpperDarts = True Then
            'now print upper part of darts
            
            Select Case udtStyle.NumBTorsoDarts
                ' In every count the first dart is placed only when BDarts is outside 1 to 4, for
                ' example 0. BDarts values 1 to 4 suppress it.
                Case 1

                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            ' A wrap dress uses the shorter "Upper...Short" symbol family. Every
                            ' other upper style uses the "UpperWaist" family.
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                ' With two darts, BDarts 4 also suppresses the second dart. For a non-wrap style,
                ' BDarts 4 therefore draws nothing, while BDarts 3 draws only "UpperWaistDart2R".
                Case 2
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                    ' This BDarts 4 exception exists only in the two-dart case; the three- and
                    ' four-dart cases draw darts 2 onward unconditionally.
                    If udtStyle.BDarts <> 4 Then
                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & sDartStyle & "2ShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & sDartStyle & "2R"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                ' Darts 2 and 3 are placed whatever BDarts holds; only dart 1 is conditional.
                Case 3
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                    ' No BDarts check guards this block, so a wrap dress always receives the Short
                    ' variants of darts 2 and 3 here.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartStyle & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartStyle & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' With four darts, darts 2 to 4 are always placed, and dart 1 follows the same
                ' BDarts rule as the other counts.
                Case 4
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1R"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartStyle & "2ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "3ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "4ShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartStyle & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            'Now print left upper darts
            Select Case udtStyle.NumBTorsoDarts
                ' This left-side pass mirrors the right-side selection exactly, with L in place of
                ' R. Any change made to one side must be copied to the other, or the drawing
                ' becomes lopsided.
                Case 1
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' As on the right, BDarts 4 removes both darts here, and BDarts 1 to 3 remove only
                ' the first.
                Case 2
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' The same BDarts 4 exception as on the right side keeps the left second dart
                    ' in step.
                    If udtStyle.BDarts <> 4 Then
                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & sDartStyle & "2ShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & sDartStyle & "2L"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                ' Three left darts: dart 1 is conditional on BDarts, while darts 2 and 3 always
                ' appear.
                Case 3
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartStyle & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartStyle & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Four left darts: darts 2 to 4 are placed unconditionally.
                Case 4
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & sDartStyle & "1ShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & sDartStyle & "1L"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & sDartStyle & "2ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "3ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & sDartStyle & "4ShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & sDartStyle & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & sDartStyle & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        ' Train style 2 turns off the lower darts unless ULength is 4, and this overrides whatever
        ' the caller requested.
        If udtStyle.TrainStyle = 2 And Not (udtStyle.ULength = 4) Then
            bLowerDarts = False
        End If

        ' Lower symbols are driven by NumBWaistDarts rather than NumBTorsoDarts, use the "Waist"
        ' prefix and have no wrap-dress variant. The right side is placed first, then the left.
        If bLowerDarts = True Then
            'First print right side lower part of darts, if any
            Select Case udtStyle.NumBWaistDarts
                ' A single waist dart is skipped for BDarts 1 to 4, which matches the upper
                ' first-dart rule.
                Case 1
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' With two or more waist darts, only BDarts 4 suppresses them, and it suppresses
                ' all of them. For example, NumBWaistDarts 3 with BDarts 2 and pleats places
                ' "WaistPleat1R", "WaistPleat2R" and "WaistPleat3R".
                Case 2
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Four waist darts are placed in index order unless BDarts is 4.
                Case 4
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "3R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "4R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            'Now print left lower darts 
            Select Case udtStyle.NumBWaistDarts
                ' This left lower pass mirrors the right lower pass with L suffixes and must stay
                ' in step with it.
                Case 1
                    Select Case udtStyle.BDarts
                        Case 1, 2, 3, 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' As on the right, BDarts 4 is the only value that removes the left waist darts
                ' when there are two or more.
                Case 2
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case udtStyle.BDarts
                        Case 4
                        Case Else
                            SymbolName = "Waist" & sDartStyle & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "2L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "3L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waist" & sDartStyle & "4L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If
    End Sub


End Module
