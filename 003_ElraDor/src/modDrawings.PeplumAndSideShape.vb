' Builds a garment drawing by choosing named drawing symbols from the current style settings and
' placing each one at the shared point dpP0 through PlaceDrawingSymbolBP. The choices come from
' shared module-level state, not parameters: udtStyle and udtStyleText give the style codes and
' texts, and iLength gives the length. SymbolName is overwritten before every placement. Neither
' routine returns a value; a call's only effect is the run of placements it makes, in the order
' written. GetSideShapeDrawing calls GetDrawingLength with iLength before it reads iLength, while
' GetPeplumDrawing reads iLength as it already stands when called.
Option Explicit On
Imports System.Math
Imports System.Security.Policy
Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.Internal
Imports DevExpress.Utils.Base
Imports DevExpress.Utils.Extensions
Imports DevExpress.Pdf.Native
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.Export.Xl
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports System.Windows
Imports DevExpress.Emf
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting.Native
Imports System.Xml.Serialization
Imports DevExpress.Pdf.Common

Partial Module modDrawings

    ''' <summary>
    ''' Places the bodice-waist symbols and then the peplum symbols, so every call makes at least
    ''' one placement before the peplum style is examined. It does not call GetDrawingLength, so
    ''' iLength must already hold the intended length when this routine runs. Across the length
    ''' cases, 3 picks symbols whose names end in Long, 2 picks Knee and 1 picks Short. Any other
    ''' iLength places no length symbol in the branches that switch on it.
    ''' </summary>
    Private Sub GetPeplumDrawing()

        ' The upper half branches twice, first on BeltedFront and then on whether FDarts equals
        ' 11. That gives four fixed sets of waist symbols, and only one of them (belted, FDarts
        ' not 11) adds a midriff symbol.
        If udtStyle.BeltedFront Then
            ' With BeltedFront set and FDarts 11, exactly two symbols are placed: EmpireBlouson
            ' and then FittedWaistline. No midriff symbol and no FittedUpperSide are placed in
            ' this case.
            If udtStyle.FDarts = 11 Then
                SymbolName = "EmpireBlouson"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Else
                ' This is the belted case for any FDarts other than 11. It always places three
                ' symbols here and can add a fourth from MidriffStyle.
                SymbolName = "EmpireFittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' MidriffStyle is compared as text. A value other than "Gathered", "Pleated" or
                ' "Cummerbund", including an empty one, adds no midriff symbol and leaves the
                ' three symbols above as the whole belted upper part.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        Else
            ' Without a belted front, FDarts 11 gives a single Blouson symbol. Any other value
            ' gives FittedWaistline followed by FittedUpperSide.
            If udtStyle.FDarts = 11 Then
                SymbolName = "Blouson"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Else
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If

        ' The peplum part is picked by the text in PeplumStyle. A value that matches none of the
        ' cases places nothing further, so the drawing keeps only the waist symbols placed above.
        Select Case udtStyleText.PeplumStyle
            ' For "Straight", FittedLowerSide is placed before the length switch, so it appears
            ' even when iLength is outside 1 to 3. Longer lengths stack more segments: 3 places
            ' knee, long and long-hem symbols, 2 places knee and knee-hem, and 1 places only the
            ' short hem.
            Case "Straight"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For "Gathered", FittedLowerSide is placed only for lengths 3 and 2. Length 1 places
            ' StraightGatheredShort by itself.
            Case "Gathered"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightGatheredShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Flounce" follows the same pattern as "Gathered" but uses the circle-skirt symbols.
            ' The short length again omits FittedLowerSide.
            Case "Flounce"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "CircleSkirtShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Graduated" places one symbol per length and never places FittedLowerSide.
            Case "Graduated"
                Select Case iLength
                    Case 3
                        SymbolName = "GraduatedLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GraduatedKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "GraduatedShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Split" ignores iLength and always places the single SplitPeplum symbol.
            Case "Split"
                SymbolName = "SplitPeplum"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Unlike "Gathered", "Flounce" and "Handkerchief", "Pleated" places FittedLowerSide
            ' for all three lengths, including the short one.
            Case "Pleated"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsPeplum"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Handkerchief" places FittedLowerSide for lengths 3 and 2 only. Length 1 places
            ' HandkerchiefShort alone.
            Case "Handkerchief"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "HandkerchiefShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Waistband" ignores iLength. It always places PeplumWaistband first and then adds a
            ' closure-specific band symbol chosen by UClosure.
            Case "Waistband"
                SymbolName = "PeplumWaistband"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' UClosure codes 6 and 7 are matched but add nothing, and any code not listed also
                ' adds nothing. In both cases PeplumWaistband is the only symbol placed for this
                ' style.
                Select Case udtStyle.UClosure
                    Case 3 'Single Band Peplum Waistband 
                        SymbolName = "SngPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'Double Band Peplum Waistband 
                        SymbolName = "DblPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Zip Peplum Waistband
                        SymbolName = "ZipPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 'Button Placket Peplum Waistband
                        SymbolName = "BpPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8 'Hidden Peplum Waistband 
                        SymbolName = "HidPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17
                        SymbolName = "FOpenPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                    Case 7
                End Select
            ' "Petal" always starts with FittedLowerSide and then adds hem and straight segments
            ' for the length, plus one petal closure symbol. Example: belted front, FDarts 5,
            ' MidriffStyle "Pleated", iLength 2 and UClosure 12 place EmpireFittedWaistline,
            ' FittedWaistline, FittedUpperSide, MidriffPleats, FittedLowerSide, StraightKneeHem,
            ' PetalDblKnee and StraightKnee, in that order.
            Case "Petal"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The closure switch below is repeated for each length with the same mapping: 3
                ' gives Sng, 4 and 12 give Dbl, 2 gives Zip, 8 gives Hid, and any other code falls
                ' back to Zip. So every valid length places exactly one petal closure symbol.
                Select Case iLength
                    Case 3
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' At length 3 the hem and both straight segments are placed before the
                        ' closure symbol.
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "PetalSngLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalDblLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalZipLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 8
                                SymbolName = "PetalHidLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Code 12 shares the double-band symbol with code 4.
                            Case 12
                                SymbolName = "PetalDblLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Any UClosure not listed above, including 0, draws the zip variant,
                            ' so a petal closure symbol is never left out.
                            Case Else
                                SymbolName = "PetalZipLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' At knee length StraightKnee is placed after the closure symbol, not before
                    ' it as at length 3.
                    Case 2
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "PetalSngKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalDblKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalZipKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 8
                                SymbolName = "PetalHidKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 12
                                SymbolName = "PetalDblKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PetalZipKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' At short length only the short hem and the closure symbol follow
                    ' FittedLowerSide, with no straight segment.
                    Case 1
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.UClosure
                            Case 3
                                SymbolName = "PetalSngShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalDblShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalZipShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 8
                                SymbolName = "PetalHidShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 12
                                SymbolName = "PetalDblShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PetalZipShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' "Shirred" places FittedLowerSide once and then, for each length, the front and back
            ' shirring symbols for that length and every shorter one. Example: iLength 2 places
            ' ShirredShort, ShirredKnee, ShirredBackShort and ShirredBackKnee, then the knee
            ' straight segment and the knee hem.
            Case "Shirred"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Lengths outside 1 to 3 leave FittedLowerSide as the only peplum symbol for this
                ' style.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirredShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Length 1 places both short shirring symbols and the short hem, with no
                    ' straight segment.
                    Case 1
                        SymbolName = "ShirredShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' "Scarf Hem" places one symbol per length and no FittedLowerSide. Any other iLength
            ' places nothing for the peplum.
            Case "Scarf Hem"
                Select Case iLength
                    Case 3
                        SymbolName = "ScarfHemLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ScarfHemKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ScarfHemShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Draws the side silhouette. It first refreshes the length values, then places an upper side
    ''' symbol and lower side and length symbols chosen from WaistFit, SleeveStyle, HemlineSweep and
    ''' iLength. A WaistFit outside 1 to 3 places no symbols at all.
    ''' </summary>
    Friend Sub GetSideShapeDrawing()

        ' This runs before any branch reads iLength, so every length decision below uses the
        ' values passed to GetDrawingLength on this call. The other variables passed to it are not
        ' read again in this routine.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' Each silhouette code leads to its own family of upper and lower side symbols. The
        ' straight, knee and long segments, and the flared and tapered ones, are shared across all
        ' three families.
        Select Case udtStyle.WaistFit
            Case 1 'Fitted Silhouette
                ' SleeveStyle 22 and 23 swap in the kimono upper side. This kimono symbol is
                ' placed even for "Wrap Dress", because the wrap check applies only to the plain
                ' FittedUpperSide.
                Select Case udtStyle.SleeveStyle
                    Case 22, 23
                        SymbolName = "KimonoFittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' For "Wrap Dress" with any other sleeve, no upper side symbol is placed
                        ' at all.
                        If udtStyleText.UStyle <> "Wrap Dress" Then
                            SymbolName = "FittedUpperSide"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' A HemlineSweep other than 1, 2 or 3 leaves the upper side as the only symbol
                ' placed for a fitted silhouette.
                Select Case udtStyle.HemlineSweep
                    Case 1 'Straight

                        ' "Wrap Dress" skips the lower side here, but the straight length segments
                        ' below are still placed.
                        If udtStyleText.UStyle <> "Wrap Dress" Then
                            SymbolName = "FittedLowerSide"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Length 3 stacks the knee and long segments, and length 2 adds only the
                        ' knee segment. Length 1 or any other value adds no segment.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' With sweep 2, lengths 3 and 2 keep the fitted lower side and add flared
                    ' segments. Any other length swaps in FlaredLowerSide instead, and "Wrap
                    ' Dress" suppresses either lower side. Example: WaistFit 1, SleeveStyle 22,
                    ' "Wrap Dress", sweep 2 and iLength 1 place only KimonoFittedUpperSide.
                    Case 2
                        Select Case iLength
                            Case 3
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FittedLowerSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                SymbolName = "FlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FittedLowerSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                If udtStyleText.UStyle <> "Wrap Dress" Then
                                    SymbolName = "FlaredLowerSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' With sweep 3, FittedLowerSide is placed for lengths 3 and 2 without the
                    ' "Wrap Dress" check used by sweeps 1 and 2. Any other length places
                    ' TaperedLowerSide in its place.
                    Case 3
                        Select Case iLength
                            ' At length 3 the tapered long segment sits on a straight knee
                            ' segment, not a tapered knee one.
                            Case 3
                                SymbolName = "FittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Exit Select
                End Select
            ' The semi-fitted branch mirrors the fitted one with SemiFitted symbols. It has no
            ' "Wrap Dress" checks, so its upper and lower sides are always placed.
            Case 2 'Semi Fitted Silhouette
                Select Case udtStyle.SleeveStyle
                    Case 22, 23
                        SymbolName = "KimonoSemiFittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SemiFittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' A HemlineSweep outside 1 to 3 leaves only the semi-fitted upper side.
                Select Case udtStyle.HemlineSweep
                    Case 1 'Straight
                        SymbolName = "SemiFittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' For a semi-fitted flared sweep at any length other than 3 or 2, one
                            ' combined flared lower side replaces both the lower side and the
                            ' flared segments.
                            Case Else
                                SymbolName = "SemiFittedFlaredLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Lengths other than 3 or 2 use the same TaperedLowerSide symbol as the fitted
                    ' branch.
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Exit Select
                End Select
            ' In the unfitted branch the sleeve check sits inside each sweep case rather than
            ' before them. So a HemlineSweep outside 1 to 3 places no upper side either, and
            ' nothing is drawn.
            Case 3 'Unfitted Silhouette
                Select Case udtStyle.HemlineSweep
                    Case 1 'Straight
                        ' Both sleeve choices place UnfittedLowerSide, and only the upper side
                        ' differs.
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23
                                SymbolName = "KimonoUnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The flared unfitted sweep never checks SleeveStyle, so kimono sleeves still
                    ' get UnfittedUpperSide here. At lengths 3 and 2 the flared segments are
                    ' placed before the upper and lower sides.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Lengths other than 3 or 2 replace both side symbols with their
                            ' flared unfitted forms.
                            Case Else
                                SymbolName = "UnfittedFlaredUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedFlaredLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The tapered unfitted sweep picks the upper side by sleeve first, then picks
                    ' the lower side and segments by length.
                    Case 3
                        Select Case udtStyle.SleeveStyle
                            Case 22, 23
                                SymbolName = "KimonoUnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Here the fallback is UnfittedTaperedLowerSide, not the
                            ' TaperedLowerSide used by the fitted and semi-fitted branches.
                            Case Else
                                SymbolName = "UnfittedTaperedLowerSide"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Exit Select
                End Select
        End Select

    End Sub

End Module
