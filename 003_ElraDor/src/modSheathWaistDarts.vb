Option Explicit On

''' <summary>
''' All geometry lives in module-level fields shared by every routine here, so values persist
''' between calls. Each routine reloads the measurements and dart points it uses before drawing,
''' because an earlier call may have shifted FUDartPoint, the leg points or FWDart. A new routine
''' that skips that reload would start from whatever the previous piece left behind.
''' </summary>
Module modSheathWaistDarts
    ''' <summary>
    ''' FrontFinLength and the three lengths after it are Y levels. The sheath and dress-back
    ''' routines fill them ByRef through GetSkirtFinLength, and the peplum routines fill the first
    ''' two through GetDressWaistLength. The hem tests compare these levels against -LFDartLength or
    ''' -LBDartLength, so the code treats a more negative Y as lower on the body.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    ''' <summary>
    ''' Hem end points. CfHem or CbHem, paired with FSideHem or BSideHem, make the hem line that
    ''' FindInt and the hem-intersection helpers cross with a dart leg. Each routine rebuilds them
    ''' only after its narrow-width exit, so a routine that exits early leaves the previous piece's
    ''' hem points in place.
    ''' </summary>
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    Dim CfHem As modStructures.Point2d
    ''' <summary>
    ''' Side waist and side hip for the front, set by body side in several routines.
    ''' SheathFrontDartsForWaist and SheathRightFrontDartsForWaist pass them to CalcFrontDartHemInt.
    ''' SheathFrontDartsForWaistDresses takes a parameter named FSideWaist that hides this field
    ''' inside that routine.
    ''' </summary>
    Dim FSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    ''' <summary>
    ''' Waist reference points. The sheath and dress back routines have GetEmpireFinLength fill
    ''' CbWaistPt.Y. The jumpsuit routines take ByVal parameters with these same names, so inside
    ''' them the caller's copy is used and these fields are hidden.
    ''' </summary>
    Dim CfWaistPt As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    ''' <summary>
    ''' Scratch points for center lines and turned copies. Their values persist between routines, so
    ''' each drawing step sets the coordinates it needs just before the call that uses them.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Waist and hip widths reloaded by GetWaist and GetHip near the start of most routines. The
    ''' peplum routines take ByVal parameters named FWaist, FHip, BWaist and BHip, which hide these
    ''' fields in those routines.
    ''' </summary>
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' Filled by BustCupAdjustment. SheathFrontDartsForWaist is the only routine that reads it,
    ''' when it sets the height of WaistCenter for the extra dart.
    ''' </summary>
    Dim BustAdj As Double
    ''' <summary>
    ''' Shared scratch value. Every turn measures it again with LINELENGTH just before the LinePt
    ''' call that uses it, so a stale value from another point is never used.
    ''' SheathFrontDartsForWaistDresses also uses it to hold one waist segment while it sums the
    ''' seam length.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Width of one dart or pleat opening. GetFrontDartWidth and GetBackDartWidth write these
    ''' fields as a side effect, so any call to them replaces the value. Routines that use the Dress
    ''' Shirt 0.5 or the caller's leg spacing assign the width directly instead.
    ''' </summary>
    Dim FWDart As Double
    Dim BWDart As Double
    ''' <summary>
    ''' Corners of the seam-allowance outline. Each one comes from FindInt, where two offset lines
    ''' meet.
    ''' </summary>
    Dim Int2 As modStructures.Point2d
    Dim Int3 As modStructures.Point2d
    Dim Int4 As modStructures.Point2d
    ''' <summary>
    ''' Current dart mouth points and the point between them. Routines that draw extra darts shift
    ''' these in place, so after they return the fields describe the last dart placed. The peplum
    ''' routines take ByRef parameters with the leg names, so there the caller's points move
    ''' instead.
    ''' </summary>
    Dim WaistLeftDart As modStructures.Point2d
    Dim WaistRightDart As modStructures.Point2d
    Dim WaistDartCenter As modStructures.Point2d
    ''' <summary>
    ''' Hem-level result of GetFrontDartPointHemInt or GetBackDartPointHemInt. When the hem flag
    ''' comes back True, the lower dart point is set 0.5 above this point's Y.
    ''' </summary>
    Dim FDartPt As modStructures.Point2d
    Dim BDartPt As modStructures.Point2d
    ''' <summary>
    ''' Upper and lower dart points for the front and back. The sheath routines lower the upper
    ''' point, raise an uncut lower point and step both sideways for each extra dart. The lower
    ''' point is kept at the upper point's X, so the center line between them stays vertical.
    ''' </summary>
    Dim FLDartPoint As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim BLDartPoint As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Seam-allowance construction points used by SheathFrontDartsForWaist and
    ''' SheathRightFrontDartsForWaist. The pleat routines declare a local P0 that hides the field
    ''' P0.
    ''' </summary>
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    ''' <summary>
    ''' Draws the front sheath waist darts. The first dart runs from the lowered upper point to the
    ''' waist mouth and, for garments that draw a lower part, from the mouth down to FLDartPoint or
    ''' to the hem. Up to three extra darts follow, each stepped sideways by
    ''' WaistStyleDartBaseHeight and shortened by WaistStyleDartHemHeight.
    ''' </summary>
    Friend Sub SheathFrontWaistDarts()
        ' Per-step spacing and shortening for the extra darts, set from NumFTorsoDarts further
        ' down. Both stay 0 for counts outside 2 to 4, so the stepping code then leaves every
        ' point where it is.
        Dim WaistStyleDartHemHeight As Double
        Dim WaistStyleDartBaseHeight As Double

        Dim WaistStyleFDartHem As Boolean = False
        Dim WaistHeight As Double = 0

        ' Pleats replace darts for the whole front, and the pleat routine does its own reset and
        ' setup.
        If udtStyle.FWaistPleats = True Then
            Call SheathFrontWaistPleats()
            Exit Sub
        End If

        ' Reset before the style checks so a value left from a previous piece cannot choose the
        ' hem-cut branches below.
        gbFDartHemInt = False

        ' WaistStyleFDartHem decides whether a lower dart below the waist is drawn at all.
        ' WaistHeight moves the dart mouth down by Blousing or RaiseWaist for ULength 1 and 2.
        ' Garment types not listed keep False and 0 from the declarations.
        Select Case giGarmentType
            Case gtTop
                ' The Wrap style of type 2 draws no lower dart.
                If udtStyleText.UStyle = "Wrap" Then
                    WaistStyleFDartHem = False
                    WaistHeight = 0
                Else
                    ' A top in any style other than Wrap draws the lower dart, with its mouth on
                    ' the waist line at Y 0.
                    WaistStyleFDartHem = True
                    WaistHeight = 0
                End If
            Case gtSloper, gtJacket, gtSheath
                ' These three garment types always draw the lower dart, with the mouth at Y 0.
                WaistStyleFDartHem = True
                WaistHeight = 0
            Case gtDress
                ' Type 3 draws a lower dart only for ULength 4. ULength values other than 1, 2 and
                ' 4 keep WaistHeight at its initial 0.
                If udtStyle.ULength = 4 Then
                    WaistStyleFDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        ' A negative WaistHeight puts the mouth below Y 0. Example with Blousing
                        ' 1: both legs and the lower end of the upper center line sit at Y -1, so
                        ' the upper dart is 1 longer than at the plain waist.
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        ' RaiseWaist moves the mouth the same way. Example with RaiseWaist 2: the
                        ' mouth and the center-line end sit at Y -2.
                        WaistHeight = -udtSetting.RaiseWaist
                    Case 4
                        WaistHeight = 0
                End Select
            Case gtJumpsuit
                ' Type 5 draws a lower dart only for ULength 0. Its Case Else sets WaistHeight 0
                ' for every other length.
                If udtStyle.ULength = 0 Then
                    WaistStyleFDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case Else
                        WaistHeight = 0
                End Select
        End Select

        ' Reloads lengths, dart points, waist, hip and bust adjustment into the shared fields.
        ' Earlier calls may have moved FUDartPoint and FLDartPoint.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        ' The upper dart point is lowered by UFDartLength before any leg is drawn, so every dart
        ' in this routine starts below the point GetFrontDartPoint returns.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength  'Position of UpperLeftDart

        ' giFBodySide 0 lays the front on negative X and 1 on positive X. The side waist sits 0.75
        ' in from the hip width, the same 0.75 that GetFrontDartWidth subtracts. Example with FHip
        ' 10 on side 0: the side waist is at -9.25 and the side hip at -10.
        Select Case giFBodySide
            Case 0
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = FrontFinLength
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip + 0.75
                FSideWaist.Y = FrontFinLength
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' The width is per dart. The exit below 0.125 also covers zero and negative widths, so
        ' nothing is drawn when waist plus ease meets or passes the hip.
        FWDart = GetFrontDartWidth(FWaist, FHip)

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' FSideHem.X is -FHip for either body side, so the hem line used in the crossing tests
        ' runs from X 0 toward negative X.
        FSideHem.X = -FHip
        ' The hem line runs from CfHem at FrontFinLength to FSideHem at SideFrontFinLength. When
        ' the two lengths differ the line slopes, so FindInt crosses the two legs at different
        ' heights.
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Case 3 and Case Else give the same leg positions. Case 3 on side 0 only sets Y earlier,
        ' and the assignments after the inner Select repeat it.
        Select Case udtStyle.FDarts

            Case 3
                Select Case giFBodySide
                    Case 0
                        ' Legs sit FWDart/2 either side of the upper point's X. Example with
                        ' FUDartPoint.X -4 and FWDart 1.25: the left leg is at -4.625, the right
                        ' leg at -3.375 and the middle at -4.
                        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                        WaistLeftDart.Y = WaistHeight
                        WaistRightDart.X = FUDartPoint.X + FWDart / 2
                        WaistRightDart.Y = WaistHeight
                        ' Only the X of the middle is kept from this call. Its Y is replaced by
                        ' the hem level once the Select ends.
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' Provisional hem-level points 0.25 either side of the dart middle. The
                        ' sign flips with giFBodySide. The hem-crossing step or the extra-dart
                        ' steps overwrite them before use in the drawn legs.
                        gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                    Case 1
                        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                        WaistRightDart.X = FUDartPoint.X + FWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                End Select

                ' These two assignments set the mouth level for both body sides, so the Case 1
                ' branch needs no Y assignments of its own.
                WaistLeftDart.Y = WaistHeight
                WaistRightDart.Y = WaistHeight
            Case Else
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                        WaistRightDart.X = FUDartPoint.X + FWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                    Case 1
                        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                        WaistRightDart.X = FUDartPoint.X + FWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                End Select
                WaistLeftDart.Y = WaistHeight
                WaistRightDart.Y = WaistHeight
        End Select

        ' All three hem-level points start at CfHem.Y. Only the hem-crossing branch of the first
        ' dart replaces the two leg points with FindInt results, so in the other branches they
        ' keep these provisional values.
        gdpRightDartInt1.Y = CfHem.Y
        gdpLeftDartInt1.Y = CfHem.Y
        WaistDartCenter.Y = CfHem.Y

        ' Dresses of ULength 4 choose the hem cut by FWaistStyle. A style other than 1, 2 or 3
        ' leaves gbFDartHemInt False from the reset, and the lower dart is then drawn uncut to
        ' FLDartPoint.
        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
            Select Case udtStyle.FWaistStyle
                Case 1
                    ' Y decreases downward, so CfHem.Y > -LFDartLength means the hem lies above
                    ' the point where the lower dart end would fall. The dart is then stopped 0.5
                    ' above the hem. Example with LFDartLength 6 and CfHem.Y -4: -4 > -6, so
                    ' FLDartPoint.Y becomes -3.5.
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If
                Case 2, 3
                    ' For waist styles 2 and 3 the hem test runs along the right leg toward
                    ' FLDartPoint. gbFDartHemInt is read back afterwards, and FDartPt gives the
                    ' level that the lower point is stopped 0.5 above.
                    GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                    If gbFDartHemInt = True Then
                        FLDartPoint.Y = FDartPt.Y + 0.5
                    End If
            End Select
        Else
            ' For the other types this step only sets the flag. Unlike the dress branch,
            ' FLDartPoint is not moved, so cut legs later end where FindInt crosses the hem line,
            ' not at a point 0.5 above the hem.
            If WaistStyleFDartHem = True Then
                If giGarmentType = gtJumpsuit Then
                    gbFDartHemInt = False
                Else
                    ' The same hem rule applies to the other garment types that draw a lower dart,
                    ' except type 5, which never cuts the dart at the hem in this routine.
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        gbFDartHemInt = True
                    Else
                        gbFDartHemInt = False
                    End If
                End If
            End If
        End If

        ' FDarts 8, 9, 12 and 13 skip drawing the first waist dart. The hem test above has already
        ' run, so gbFDartHemInt is still set for the extra darts that follow.
        Select Case udtStyle.FDarts
            ' These FDarts values leave the first dart undrawn but keep its leg and point
            ' positions, so the extra darts below still step from them.
            Case 8, 9, 12, 13
            Case Else
                ' The upper part of the dart: both legs converge on the lowered upper point from
                ' the two mouth points.
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                ' The center line runs from the upper point straight down to the waist-level mouth
                ' directly below it.
                dpP1.X = FUDartPoint.X
                ' The center line ends at the mouth's Y, which is WaistHeight, so it meets the
                ' mouth even when Blousing or RaiseWaist lowered it.
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                ' When the lower part is switched off, as for a Wrap top, the dart stops at the
                ' mouth after the upper legs and center line.
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        ' For type 3 with ULength 4 the legs run straight to the lowered
                        ' FLDartPoint instead of to computed hem crossings. The center line ends
                        ' at that same level.
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            ' The legs converge on FLDartPoint, which the hem test has already set
                            ' 0.5 above the hem or above the FDartPt crossing.
                            Call modMarkings.DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, FLDartPoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Each leg is paired with the hem line from CfHem to FSideHem. The
                            ' results replace the placeholder points set 0.25 either side of the
                            ' dart middle.
                            FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)

                            ' Both legs then end at the right leg's level, so the dart opening at
                            ' the hem is level.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)

                            ' The center line is vertical at the upper point's X, from the mouth
                            ' down to the levelled hem crossing.
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y

                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        ' For an uncut dart the legs meet at FLDartPoint, and the center line runs
                        ' from the mouth to that point.
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        ' This branch draws the center line with DrawDartCenter, while the cut
                        ' branches above draw theirs with DrawDartLeg.
                        Call modMarkings.DrawDartCenter(dpP0, FLDartPoint)
                    End If
                End If

        End Select

        ' For types 3 and 5, unless ULength is 4, FDarts 8, 9 and 12 switch to layer 102 with
        ' colUSFront before the extra darts are drawn. FDarts 13 skips the first dart without this
        ' switch.
        If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 4 Then
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        ' The layer and color stay switched until the reset at the end of the
                        ' routine, so every extra dart drawn below lands on this layer.
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
            End If
        End If

        ' Extra-dart spacing and per-dart shortening, by dart count. More darts sit closer
        ' together and step by smaller amounts: 2.25/1, 1.75/0.75 or 1.25/0.5. Counts outside 2 to
        ' 4 leave both at 0.
        Select Case udtStyle.NumFTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.75
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
                WaistStyleDartHemHeight = 0.5
        End Select

        ' The shortening is cumulative. Each extra dart's upper point drops
        ' WaistStyleDartHemHeight below the previous one, and its lower point rises by the same
        ' amount unless the dart is cut at the hem. With four darts the last upper point sits 3 ×
        ' 0.5 = 1.5 below the first. For NumFTorsoDarts 0 or 1 both heights keep their initial 0,
        ' so these adjustments change nothing.
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

        ' A dart cut at the hem already has its lower end fixed just above the hem, so only uncut
        ' darts are shortened from below.
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts

            ' Any count from 2 to 4 draws this second dart. The two later blocks add the third and
            ' fourth darts.
            Case 2, 3, 4
                Select Case giFBodySide
                    Case 0
                        ' Both legs and the upper point shift by the same amount toward negative
                        ' X. The dart keeps its width FWDart, and dart centers end up
                        ' WaistStyleDartBaseHeight apart. Example with three darts (base 1.75) and
                        ' legs at -4.625 and -3.375: the next dart's legs are at -6.375 and
                        ' -5.125.
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                        ' The lower point takes the shifted upper point's X, so the center line of
                        ' the new dart stays vertical.
                        FLDartPoint.X = FUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' The extra darts' hem-level ends are ±0.25 placeholders around the new
                        ' middle. They are never crossed with the hem line, so a cut extra dart
                        ' ends at CfHem.Y with a 0.5 opening. Example with a middle at -5.75:
                        ' right end -5.5, left end -6.
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                    Case 1
                        ' Body side 1 shifts the dart toward positive X by the same spacing.
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select

                ' Drawing follows the first dart's pattern: both upper legs to the stepped upper
                ' point, then a vertical center line down to the mouth level.
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        ' In the dress ULength 4 cut case the extra dart meets FLDartPoint. The
                        ' hem test fixed its Y, and the shortening steps skip it because
                        ' gbFDartHemInt is True.
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, FLDartPoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            ' For a cut extra dart the center line runs from the mouth to
                            ' WaistDartCenter, which sits at CfHem.Y under the dart middle.
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        ' An uncut extra dart meets at FLDartPoint, already raised by the
                        ' shortening step above.
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call modMarkings.DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select

        ' A second step down for the third dart. It runs even when that dart is not drawn, so the
        ' shared points keep moving.
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts
            ' Third dart, drawn only for counts 3 and 4.
            Case 3, 4
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        ' On side 0, FLDartPoint.X already equals the second dart's upper X, so
                        ' subtracting the spacing from it moves one more step. Example with base
                        ' 1.75 and a first upper X of -4: the second dart is at -5.75 and the
                        ' third at -7.5.
                        FUDartPoint.X = FLDartPoint.X - WaistStyleDartBaseHeight
                        FLDartPoint.X = FUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        ' Side 1 builds both X values from FLDartPoint, which already includes one
                        ' spacing step, so both move one step further toward positive X.
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, FLDartPoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call modMarkings.DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select

        ' Third vertical step, taken before the fourth dart. Example with four darts: an uncut
        ' fourth dart's lower point ends 3 × 0.5 = 1.5 higher than the first dart's.
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts
            ' Fourth dart, drawn only when NumFTorsoDarts is 4.
            Case 4
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X - WaistStyleDartBaseHeight
                        FLDartPoint.X = FUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, FLDartPoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call modMarkings.DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select
        ' Puts layer 100 and colUFront back, including after the switch above. The narrow-dart
        ' exit earlier returns before any layer change is made.
        Call modGlobals.gActiveCAD.SetLayer(-1, lyUFront)
        Call modGlobals.gActiveCAD.SetColor(-1, colUFront)

    End Sub
    ''' <summary>
    ''' Back counterpart of SheathFrontWaistDarts. Back darts are laid out from -gdBodyWidth, and
    ''' extra darts are spaced from the previous right leg rather than shifted as a pair.
    ''' </summary>
    Friend Sub SheathBackWaistDarts()
        ' The same spacing and shortening pair as in the front routine. It is loaded from
        ' NumBTorsoDarts below and stays 0 for other counts.
        Dim WaistStyleDartHemHeight As Double
        Dim WaistStyleDartBaseHeight As Double
        Dim BLength As Double
        ' WaistStyleBDartHem switches the lower dart on, and WaistHeight moves the mouth below Y 0
        ' for ULength 1 and 2. Garment types not listed in the Select keep False and 0.
        Dim WaistStyleBDartHem As Boolean = False
        Dim WaistHeight As Double = 0

        If udtStyle.BWaistPleats = True Then
            Call SheathBackWaistPleats()
            Exit Sub
        End If

        ' Reset so a stale value from another piece cannot choose the hem-cut branches.
        gbBDartHemInt = False

        ' Unlike the front, type 2 always draws a lower back dart, with no Wrap exception.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                WaistStyleBDartHem = True
                WaistHeight = 0
            Case gtDress
                If udtStyle.ULength = 4 Then
                    WaistStyleBDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case 4
                        WaistHeight = 0
                End Select
            Case gtJumpsuit
                If udtStyle.ULength = 0 Then
                    WaistStyleBDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case Else
                        WaistHeight = 0
                End Select
        End Select

        BLength = +udtMeas.Cb / 2
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        GetEmpireFinLength(0, CbWaistPt.Y)
        ' Both points come back ByRef. The first back dart is centred on BUDartPoint.X, and every
        ' extra dart is placed from the previous dart's legs.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' A Shaped back adds 1 to BWaist, which takes 1 out of the total dart intake before it is
        ' split. Example with BHip 9, BWaist 6 and one dart: 2.25 becomes 1.25.
        If udtStyleText.CbBackStyle = "Shaped" Then
            BWaist = BWaist + 1
        End If

        ' Dress Shirt fixes the back dart at 0.5 regardless of measurements.
        Select Case udtStyleText.UStyle
            Case "Dress Shirt"
                BWDart = 0.5
            Case Else
                ' Every other style uses GetBackDartWidth, which also writes BWDart itself.
                BWDart = GetBackDartWidth(BWaist, BHip)
        End Select

        ' Nothing is drawn when the per-dart intake is under 0.125, including zero or negative
        ' intake.
        If BWDart < 0.125 Then
            Exit Sub
        End If
        ' Back X positions are measured from -gdBodyWidth. Example with gdBodyWidth 20 and BHip 9:
        ' the side hem is at -11 and CbHem at -20.
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = SideBackFinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' On side 0 the left leg has the smaller X. Side 1 swaps the legs so the left leg has the
        ' larger X, and the ±0.25 placeholders flip to match.
        Select Case giBBodySide
            Case 0
                ' Side 0 example with BUDartPoint.X -14 and BWDart 1: left leg -14.5, right leg
                ' -13.5, middle -14, right placeholder -13.75 and left placeholder -14.25.
                WaistLeftDart.X = BUDartPoint.X - BWDart / 2
                WaistLeftDart.Y = WaistHeight
                WaistRightDart.X = BUDartPoint.X + BWDart / 2
                WaistRightDart.Y = WaistHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
            Case 1
                ' Side 1 with the same numbers: left leg -13.5 and right leg -14.5, with the
                ' placeholders flipped to -14.25 on the right and -13.75 on the left.
                WaistLeftDart.X = BUDartPoint.X + BWDart / 2
                WaistLeftDart.Y = WaistHeight
                WaistRightDart.X = BUDartPoint.X - BWDart / 2
                WaistRightDart.Y = WaistHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
        End Select

        ' As on the front, only dresses of ULength 4 choose the cut by waist style. A BWaistStyle
        ' other than 1, 2 or 3 leaves the dart uncut.
        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
            Select Case udtStyle.BWaistStyle
                Case 1
                    ' Same rule as the front. A hem above -LBDartLength stops the lower dart point
                    ' 0.5 above the hem.
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = CbHem.Y + 0.5
                        gbBDartHemInt = True
                    End If
                Case 2, 3
                    ' The back hem test follows the left leg, where the front routine follows the
                    ' right leg.
                    Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)
                    If gbBDartHemInt = True Then
                        BLDartPoint.Y = BDartPt.Y + 0.5
                    End If
            End Select
        Else
            If WaistStyleBDartHem = True Then
                ' Type 5 never cuts the back dart at the hem here.
                If giGarmentType = gtJumpsuit Then
                    gbBDartHemInt = False
                Else
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        gbBDartHemInt = True
                    Else
                        gbBDartHemInt = False
                    End If
                End If
            End If
        End If

        ' BDarts 1 to 4 skip the first back dart. The hem test above still set gbBDartHemInt for
        ' the extra darts.
        Select Case udtStyle.BDarts
            ' These BDarts values skip the first dart's drawing but keep its legs, which the extra
            ' darts then use as the start of their spacing.
            Case 1 To 4

            Case Else
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                ' The back draws this upper center line with DrawDartCenter, from the upper point
                ' down to the mouth level directly below it.
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        ' Dress ULength 4 cut: both legs run to BLDartPoint, already set 0.5 above
                        ' the hem or the BDartPt crossing, and a vertical line runs from the mouth
                        ' down to that level.
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, BLDartPoint)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Leg ends come from crossing each leg with the back hem line from
                            ' CbHem to BSideHem, then are levelled to the right leg's height.
                            FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)

                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        ' Uncut back darts meet at BLDartPoint. The center line from the mouth to
                        ' that point is drawn between the two legs.
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistLeftDart)
                    End If
                End If

        End Select

        ' For types 3 and 5, unless ULength is 4, BDarts 1 to 3 switch to layer 105 with colUSBack
        ' for the extra darts. BDarts 4 skips the first dart without switching.
        If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 4 Then
                Select Case udtStyle.BDarts
                    Case 1 To 3
                        ' The layer and color stay switched until the reset at the end of the
                        ' routine, so all extra back darts land on layer 105.
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select
            End If
        End If

        ' Back spacing is narrower than the front's (2, 1.5 or 1) with the same shortening steps.
        ' Other counts leave both at 0.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.5
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1
                WaistStyleDartHemHeight = 0.5
        End Select

        ' Cumulative: each extra back dart starts WaistStyleDartHemHeight lower. An uncut dart's
        ' lower end rises by the same amount.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                Select Case giBBodySide
                    Case 0
                        ' Order matters here. The new left leg is placed from the previous dart's
                        ' right leg before WaistRightDart is overwritten, so the clear gap between
                        ' neighbouring darts is WaistStyleDartBaseHeight whatever BWDart is.
                        ' Example with BWDart 1 and base 2: a previous right leg at -8 gives a new
                        ' left leg at -6, a new right leg at -5 and a middle at -5.5. Swapping the
                        ' two lines would measure the gap from the new dart instead.
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        ' The upper and lower points are centred on the new legs. Example
                        ' continuing BWDart 1 and base 2 with a new left leg at -6: both points
                        ' are at X -5.5.
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' Hem-level placeholders for the extra dart. They are never crossed with
                        ' the hem line, so a cut extra back dart ends at CbHem.Y with a 0.5
                        ' opening.
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        ' Mirror placement for body side 1. The new dart lies wholly on the
                        ' smaller-X side of the previous right leg, and after this step the left
                        ' leg has the smaller X. Example with BWDart 1 and base 2, where the first
                        ' dart's right leg is at 8 and its left leg at 9: the new left leg is at 5
                        ' and the new right leg at 6, leaving 2 clear between 6 and 8.
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select

                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    ' A cut extra back dart ends at these placeholder points, while a dress of
                    ' ULength 4 instead joins the legs to BLDartPoint at its hem-fixed level.
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, BLDartPoint)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' For a cut dart the center line goes from the mouth to the midpoint
                            ' of the two hem-level leg ends.
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Second vertical step, applied before the third back dart whether or not that dart is
        ' drawn.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumBTorsoDarts
            ' Third back dart for counts 3 and 4, placed from the second dart's right leg by the
            ' same rule. Example on side 0 with BWDart 1 and base 2: a second right leg at -5
            ' gives new legs at -3 and -2.
            Case 3, 4
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select

                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, BLDartPoint)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Third vertical step before the fourth dart. With four back darts, an uncut last dart's
        ' lower point ends 3 × 0.5 = 1.5 above the first dart's.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumBTorsoDarts
            ' Fourth back dart, drawn only when NumBTorsoDarts is 4.
            Case 4
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            Call modMarkings.DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, BLDartPoint)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call modMarkings.DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select
        ' Puts back layer 104 and colUBack after any switch above. The narrow-dart exit returns
        ' before any switch.
        Call modGlobals.gActiveCAD.SetLayer(-1, lyUBack)
        Call modGlobals.gActiveCAD.SetColor(-1, colUBack)
    End Sub
    ''' <summary>
    ''' Pleat version of the front waist shaping. Positions match the dart routine, but each leg is
    ''' drawn from a point offset half the opening from the upper point, so pleat lines run straight
    ''' up and down instead of converging. Example with FWDart 1 and the upper point at X -5: lines
    ''' at -4.5 and -5.5.
    ''' </summary>
    Friend Sub SheathFrontWaistPleats()
        Dim WaistStyleDartHemHeight As Double
        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleFDartHem As Boolean = False
        Dim WaistHeight As Double = 0
        ' Opening width measured once from the first pleat's legs. It is never reassigned, so
        ' every pleat here uses this one opening even though the legs move.
        Dim WaistDartGap As Double
        ' Local point that hides the module field P0. Each pleat line's offset start point is
        ' built in it just before that line is drawn.
        Dim P0 As modStructures.Point2d

        gbFDartHemInt = False

        ' Only types 2, 4 and 7 always draw the lower part here. Type 1 and the Wrap style are not
        ' special-cased.
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                WaistStyleFDartHem = True
                WaistHeight = 0
            Case gtDress
                If udtStyle.ULength = 4 Then
                    WaistStyleFDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case 4
                        WaistHeight = 0
                End Select
            Case gtJumpsuit
                If udtStyle.ULength = 0 Then
                    WaistStyleFDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case Else
                        WaistHeight = 0
                End Select
        End Select

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        Select Case giFBodySide
            Case 0
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = FrontFinLength
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip + 0.75
                FSideWaist.Y = FrontFinLength
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' As on the back, Dress Shirt fixes the front pleat at 0.5.
        Select Case udtStyleText.UStyle
            Case "Dress Shirt"
                FWDart = 0.5
            Case Else
                FWDart = GetFrontDartWidth(FWaist, FHip)
        End Select

        ' Openings under 0.125, including zero or negative ones, draw nothing and return before
        ' the hem points are set.
        If FWDart < 0.125 Then
            Exit Sub
        End If
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Both mouth points sit at WaistHeight, set before their X because both body sides share
        ' it.
        WaistLeftDart.Y = WaistHeight
        WaistRightDart.Y = WaistHeight

        ' Both body sides place the legs the same way here, with the left leg at the smaller X.
        Select Case giFBodySide
            Case 0
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                WaistRightDart.X = FUDartPoint.X + FWDart / 2
            Case 1
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                WaistRightDart.X = FUDartPoint.X + FWDart / 2
        End Select

        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
            Select Case udtStyle.FWaistStyle
                Case 1
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If
                Case 2, 3
                    GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                    If gbFDartHemInt = True Then
                        FLDartPoint.Y = FDartPt.Y + 0.5
                    End If

            End Select
        Else
            ' The hem test here applies to every type that set WaistStyleFDartHem, including type
            ' 5 with ULength 0.
            If WaistStyleFDartHem = True Then
                If CfHem.Y > -udtSetting.LFDartLength Then
                    gbFDartHemInt = True
                Else
                    gbFDartHemInt = False
                End If
            End If
        End If

        ' The opening is taken as an absolute value so the ± offsets work whichever leg has the
        ' larger X.
        WaistDartGap = Math.Abs(WaistLeftDart.X - WaistRightDart.X)

        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                ' For the first pleat each start point shares its mouth's X: the right mouth is at
                ' +FWDart/2 and the start at +gap/2, so the line runs straight down. The left line
                ' mirrors it at -gap/2.
                P0.X = FUDartPoint.X + WaistDartGap / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = FUDartPoint.X - WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                ' The center line runs from the upper point down to the mouth level directly below
                ' it.
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            ' Dress ULength 4 cut: each line drops straight from its mouth to
                            ' FLDartPoint's level, fixed by the hem test. The center line ends at
                            ' that same level through P0.Y.
                            P0.X = WaistRightDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' The crossings are found as for darts and then levelled, but only
                            ' their shared Y is used for the drawn pleat lines.
                            FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            ' Cut pleats keep their lines vertical, at the pleat's own X
                            ' positions, down to the hem crossing level.
                            P0.X = FLDartPoint.X + WaistDartGap / 2
                            P0.Y = gdpRightDartInt1.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = FLDartPoint.X - WaistDartGap / 2
                            P0.Y = gdpLeftDartInt1.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        ' Uncut pleat lines run straight down to FLDartPoint's level.
                        P0.X = FLDartPoint.X + WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        P0.X = FLDartPoint.X - WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, FLDartPoint)
                    End If
                End If

        End Select

        If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 4 Then
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
            End If
        End If

        Select Case udtStyle.NumFTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.75
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
                WaistStyleDartHemHeight = 0.5
        End Select

        ' First step for the second pleat: the upper point drops by one step, and an uncut pleat's
        ' lower end rises by the same amount.
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                Select Case giFBodySide
                    Case 0
                        ' Side 0 moves the legs and both points one spacing toward negative X.
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        ' After the shift both points share one X, keeping the pleat center line
                        ' vertical.
                        FUDartPoint.X = FLDartPoint.X - WaistStyleDartBaseHeight
                        FLDartPoint.X = FUDartPoint.X
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        ' On side 1 the hem-level ends for cut pleats are the first pleat's ends
                        ' moved one spacing step.
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X + WaistStyleDartBaseHeight
                        gdpRightDartInt2.X = gdpRightDartInt1.X + WaistStyleDartBaseHeight
                End Select

                ' The extra pleat's lines reuse the first pleat's WaistDartGap around the stepped
                ' upper point.
                P0.X = FUDartPoint.X + WaistDartGap / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = FUDartPoint.X - WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)

                        Else
                            ' Cut extra pleats end at the Int2 hem points. Their center line runs
                            ' from the upper point to the midpoint of those ends rather than
                            ' stopping at the mouth.
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        P0.X = FLDartPoint.X + WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        P0.X = FLDartPoint.X - WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        ' The uncut center line runs straight from the stepped upper point to
                        ' FLDartPoint, which shares its X.
                        Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select

        ' Second step, taken before the third pleat.
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts
            ' Third pleat, drawn only for counts 3 and 4.
            Case 3, 4
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        ' On side 0, FLDartPoint.X holds the previous pleat's X, so this moves one
                        ' more spacing step.
                        FUDartPoint.X = FLDartPoint.X - WaistStyleDartBaseHeight
                        FLDartPoint.X = FUDartPoint.X
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X + WaistStyleDartBaseHeight
                        gdpRightDartInt2.X = gdpRightDartInt1.X + WaistStyleDartBaseHeight
                End Select
                P0.X = FUDartPoint.X + WaistDartGap / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = FUDartPoint.X - WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        P0.X = FLDartPoint.X + WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        P0.X = FLDartPoint.X - WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select

        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + WaistStyleDartHemHeight
        End If

        Select Case udtStyle.NumFTorsoDarts
            ' Fourth pleat, drawn only when NumFTorsoDarts is 4.
            Case 4
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X - WaistStyleDartBaseHeight
                        FLDartPoint.X = FUDartPoint.X
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        FUDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        FLDartPoint.X = FLDartPoint.X + WaistStyleDartBaseHeight
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X + WaistStyleDartBaseHeight
                        gdpRightDartInt2.X = gdpRightDartInt1.X + WaistStyleDartBaseHeight
                End Select
                P0.X = FUDartPoint.X + WaistDartGap / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = FUDartPoint.X - WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
                If WaistStyleFDartHem = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = FLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        P0.X = FLDartPoint.X + WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        P0.X = FLDartPoint.X - WaistDartGap / 2
                        P0.Y = FLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Back pleat version. The first pleat's legs come from BUDartPoint ± BWDart/2, and every line
    ''' is drawn parallel using the first pleat's opening WaistDartGap.
    ''' </summary>
    Friend Sub SheathBackWaistPleats()
        Dim WaistStyleDartHemHeight As Double
        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleBDartHem As Boolean = False
        Dim WaistHeight As Double = 0
        Dim WaistDartGap As Double
        Dim P0 As modStructures.Point2d
        Dim BLength As Double

        gbBDartHemInt = False

        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                WaistStyleBDartHem = True
                WaistHeight = 0
            Case gtDress
                If udtStyle.ULength = 4 Then
                    WaistStyleBDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case 4
                        WaistHeight = 0
                End Select
            Case gtJumpsuit
                If udtStyle.ULength = 0 Then
                    WaistStyleBDartHem = True
                End If
                Select Case udtStyle.ULength
                    Case 1
                        WaistHeight = -udtSetting.Blousing
                    Case 2
                        WaistHeight = -udtSetting.RaiseWaist
                    Case Else
                        WaistHeight = 0
                End Select
        End Select

        BLength = +udtMeas.Cb / 2
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' A Shaped back adds 1 to BWaist, which takes 1 out of the intake, as in the back dart
        ' routine.
        If udtStyleText.CbBackStyle = "Shaped" Then
            BWaist = BWaist + 1
        End If

        ' This routine has no Dress Shirt case. The width always comes from GetBackDartWidth,
        ' which also writes BWDart.
        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < 0.125 Then
            Exit Sub
        End If

        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = SideBackFinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' The mouth level is set before X for both body sides.
        WaistLeftDart.Y = WaistHeight
        WaistRightDart.Y = WaistHeight

        Select Case giBBodySide
            Case 0
                ' Side 0 example with BUDartPoint.X -14 and BWDart 1: left -14.5 and right -13.5.
                ' Side 1 swaps the two.
                WaistLeftDart.X = BUDartPoint.X - BWDart / 2
                WaistRightDart.X = BUDartPoint.X + BWDart / 2
            Case 1
                WaistLeftDart.X = BUDartPoint.X + BWDart / 2
                WaistRightDart.X = BUDartPoint.X - BWDart / 2
        End Select

        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
            Select Case udtStyle.BWaistStyle
                Case 1
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = CbHem.Y + 0.5
                        gbBDartHemInt = True
                    End If
                Case 2, 3
                    ' As in the back dart routine, the hem test runs along the left leg.
                    Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)
                    If gbBDartHemInt = True Then
                        BLDartPoint.Y = BDartPt.Y + 0.5
                    End If

            End Select
        Else
            If WaistStyleBDartHem = True Then
                If CbHem.Y > -udtSetting.LBDartLength Then
                    gbBDartHemInt = True
                Else
                    gbBDartHemInt = False
                End If
            End If
        End If

        ' Absolute value, because side 1 puts the left leg at the larger X.
        WaistDartGap = Math.Abs(WaistRightDart.X - WaistLeftDart.X)

        Select Case udtStyle.BDarts
            Case 1 To 4
            Case Else
                ' The right-leg line starts gap/2 toward positive X from the upper point and the
                ' left-leg line gap/2 toward negative X, both at the upper point's level.
                P0.X = BUDartPoint.X + WaistDartGap / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = BUDartPoint.X - WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                ' Upper center line from the upper point down to the mouth level, drawn with
                ' DrawDartCenter.
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            ' Dress ULength 4 cut: vertical lines run from each mouth to
                            ' BLDartPoint's hem-fixed level, and a vertical center line runs at
                            ' the upper point's X down to that level.
                            P0.X = WaistRightDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Each leg is crossed with the back hem line and the ends are levelled
                            ' to the right leg's height. The pleat's lines end at these points.
                            FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)

                            ' The cut center line runs from the upper point to the midpoint of the
                            ' two hem ends.
                            LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        ' Uncut lines drop straight from the mouths to BLDartPoint's level, gap/2
                        ' either side of its X.
                        P0.X = BLDartPoint.X + WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        P0.X = BLDartPoint.X - WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 4 Then
                Select Case udtStyle.BDarts
                    Case 1 To 3
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select
            End If
        End If

        Select Case udtStyle.NumBTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.5
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1
                WaistStyleDartHemHeight = 0.5
        End Select

        ' Each extra pleat starts one step lower, and an uncut pleat's lower end rises by the same
        ' step.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If
        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                Select Case giBBodySide
                    Case 0
                        ' On side 0 the spacing runs from the previous right leg, as in the back
                        ' dart routine, so neighbouring pleats are WaistStyleDartBaseHeight apart
                        ' whatever BWDart is.
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        ' On side 1 the hem-level ends move by spacing plus BWDart, matching the
                        ' leg shift. The new left end comes from the old right end because the new
                        ' pleat's legs swap order.
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - WaistStyleDartBaseHeight - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - WaistStyleDartBaseHeight - BWDart
                End Select

                ' Lines are drawn from the stepped upper point, gap/2 either side, using the first
                ' pleat's opening rather than BWDart.
                P0.X = BUDartPoint.X - WaistDartGap / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                P0.X = BUDartPoint.X + WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Cut extra pleats end at the Int2 points, and the center line runs
                            ' from the upper point to their midpoint.
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        P0.X = BLDartPoint.X - WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        P0.X = BLDartPoint.X + WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If
        Select Case udtStyle.NumBTorsoDarts
            ' Third pleat, drawn only for counts 3 and 4.
            Case 3, 4
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - WaistStyleDartBaseHeight - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - WaistStyleDartBaseHeight - BWDart
                End Select
                P0.X = BUDartPoint.X - WaistDartGap / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                P0.X = BUDartPoint.X + WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(BUDartPoint, WaistDartCenter)

                        End If
                    Else
                        P0.X = BLDartPoint.X - WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        P0.X = BLDartPoint.X + WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + WaistStyleDartHemHeight
        End If
        Select Case udtStyle.NumBTorsoDarts
            ' Fourth pleat, drawn only when NumBTorsoDarts is 4.
            Case 4
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - WaistStyleDartBaseHeight
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - WaistStyleDartBaseHeight - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - WaistStyleDartBaseHeight - BWDart
                End Select
                P0.X = BUDartPoint.X - WaistDartGap / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                P0.X = BUDartPoint.X + WaistDartGap / 2
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
                If WaistStyleBDartHem = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            P0.X = WaistRightDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistRightDart, P0)
                            P0.X = WaistLeftDart.X
                            P0.Y = BLDartPoint.Y
                            Call modMarkings.DrawDartLeg(WaistLeftDart, P0)
                            LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = P0.Y
                            Call modMarkings.DrawDartLeg(dpP0, dpP1)
                        Else
                            Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call modMarkings.DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        P0.X = BLDartPoint.X - WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                        P0.X = BLDartPoint.X + WaistDartGap / 2
                        P0.Y = BLDartPoint.Y
                        Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call modMarkings.DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Draws one front dart covering the whole waist intake, with its left leg turned by dAngle
    ''' about the upper point. It then stores the front waist seam length. The FSideWaist parameter
    ''' hides the module field of the same name.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaistDresses(ByVal dAngle As Double, ByVal FSideWaist As modStructures.Point2d)   'ANGLE AND WAISTDART EDGE
        ' Midpoint of the final legs, passed to TrueWaistDartEnd.
        Dim WaistMid As modStructures.Point2d

        ' Reset before the hem test so a flag left by another piece cannot pick the cut branch.
        gbFDartHemInt = False

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        ' Unlike GetFrontDartWidth, the full intake goes into this single dart. Example with FHip
        ' 10 and FWaist 7: 2.25.
        FWDart = FHip - 0.75 - FWaist

        If FWDart < 0.125 Then
            Exit Sub
        End If

        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        ' The legs sit at FrontFinLength here rather than at Y 0.
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = FrontFinLength

        ' Hem line from the front center at FrontFinLength to the side at SideFrontFinLength, the
        ' same line the sheath routine uses.
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' The hem test follows the right leg toward FLDartPoint. When it reports a crossing, the
        ' lower point is stopped 0.5 above FDartPt.
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        If gbFDartHemInt = True Then
            FLDartPoint.Y = FDartPt.Y + 0.5
        End If

        If gbFDartHemInt = True Then
            ' CalcFrontDartHemInt receives the hem, side and leg points. The turn that follows
            ' works on whatever gdpLeftDartInt1 holds after this call.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            ' The leg length is measured before LinePt runs, because WaistLeftDart is both its
            ' input and its output.
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

            ' The hem end is turned by the same angle about the same pivot as the left leg, so
            ' both move together.
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            Call LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -dAngle, gdpLeftDartInt1)

        Else
            gdpRightDartInt1.X = FLDartPoint.X
            ' For an uncut dart the right-side end is set straight below FLDartPoint at
            ' FrontFinLength. Its turned copy is stored in gdpLeftDartInt1.
            gdpRightDartInt1.Y = FrontFinLength

            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            ' FLDartPoint is turned about the upper point, so the lower end of the dart swings
            ' with the left side.
            Call LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            Call LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -dAngle, gdpLeftDartInt1)

        End If

        ' Only the two upper legs are drawn here, after the left one has been turned, so the angle
        ' between them differs from the unturned dart by dAngle.
        Call modMarkings.DrawWaistDartLeg(FUDartPoint, WaistRightDart)
        Call modMarkings.DrawWaistDartLeg(FUDartPoint, WaistLeftDart)

        LocateMid(WaistRightDart, WaistLeftDart, WaistMid)
        ' TrueWaistDartEnd runs after both legs are final and receives their midpoint. The waist
        ' seam below is measured from the legs as they stand after this call.
        TrueWaistDartEnd(FUDartPoint, WaistMid, WaistRightDart, WaistLeftDart)

        ' The waist seam runs from X 0 to the right leg and from the left leg to the side waist,
        ' leaving out the dart opening. Example: 3 from center to the right leg plus 5 from the
        ' left leg to the side gives gdFStWaistLen 8.
        dpP0.X = 0
        dpP0.Y = WaistRightDart.Y
        AddLineBP(dpP0, WaistRightDart)
        LegLength = LINELENGTH(dpP0, WaistRightDart)
        AddLineBP(WaistLeftDart, FSideWaist)
        gdFStWaistLen = LINELENGTH(WaistLeftDart, FSideWaist) + LegLength
        ' JumpsuitFrontWaistDarts reads gdpEmpireFRDart when ULength is 3.
        gdpEmpireFRDart.X = WaistRightDart.X

    End Sub
    ''' <summary>
    ''' Draws the first front dart turned by dAngle, one extra dart, and, when SeamAll is positive,
    ''' a seam-allowance outline around the first dart.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaist(ByVal dAngle As Double)   'ANGLE AND WAISTDART EDGE
        Dim WaistStyleFDartHem As Boolean = False

        gbFDartHemInt = False

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        Select Case giFBodySide
            Case 0
                FSideWaist.X = -(FHip - 0.75)
                ' The side waist is at Y 0 here, not at FrontFinLength.
                FSideWaist.Y = 0
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip + 0.75
                FSideWaist.Y = 0
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' The intake is split over NumFTorsoDarts. Example: (10 - 0.75 - 7) / 2 = 1.125.
        FWDart = (FHip - 0.75 - FWaist) / udtStyle.NumFTorsoDarts

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' The first dart's legs sit at Y 0, FWDart/2 either side of the upper point.
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0

        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Hem test along the right leg. A crossing stops FLDartPoint 0.5 above the reported hem
        ' point.
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)

        If gbFDartHemInt = True Then
            FLDartPoint.Y = FDartPt.Y + 0.5
        End If

        If gbFDartHemInt = True Then
            ' Cut branch: the left leg and its hem end are turned about the upper point, and the
            ' right leg is drawn unturned to gdpRightDartInt1.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            Call LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt1)
            ' The turned left leg is drawn with DrawWaistDartLeg, while the unturned right leg was
            ' drawn with DrawDartLeg.
            Call modMarkings.DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' Uncut branch: the right leg and the straight line down to FrontFinLength are drawn
            ' before anything is turned, so they keep their original positions.
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            ' FLDartPoint is turned before the left leg is drawn, so the left leg meets the turned
            ' lower point.
            Call LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, WaistLeftDart)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength

            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            ' The unturned straight end is turned into gdpLeftDartInt1, leaving gdpRightDartInt1
            ' in place, and the turned copy is then joined to FLDartPoint.
            Call LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            Call modMarkings.DrawWaistDartLeg(gdpLeftDartInt1, FLDartPoint)
        End If
        ' The upper legs are drawn last, after the left leg has been turned in either branch.
        Call modMarkings.DrawWaistDartLeg(FUDartPoint, WaistRightDart)
        Call modMarkings.DrawWaistDartLeg(FUDartPoint, WaistLeftDart)

        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                ' A dart count of 2, 3 or 4 produces just one extra dart here, 2.25 toward
                ' negative X from the first.
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2 - 2.25
                WaistLeftDart.Y = 0
                WaistRightDart.X = FUDartPoint.X + FWDart / 2 - 2.25
                WaistRightDart.Y = 0

                ' WaistCenter is declared inside this Case and is the pivot for turning the extra
                ' dart. Its X comes from the bust point measurement.
                Dim WaistCenter As modStructures.Point2d
                ' Example with udtMeas.Cb 16, BustDepth 10, BustAdj 0.5 and UFDartLength 2: 16 + 1
                ' - 10 + 0.5 - 2 = 5.5.
                WaistCenter.X = -udtMeas.BustPoint
                WaistCenter.Y = udtMeas.Cb + 1 - udtMeas.BustDepth + BustAdj - udtSetting.UFDartLength

                ' The extra dart's upper point starts 2.25 out and 1 below WaistCenter, then is
                ' turned by dAngle about WaistCenter.
                FUDartPoint.X = WaistCenter.X - 2.25
                FUDartPoint.Y = WaistCenter.Y - 1
                FLDartPoint.X = FUDartPoint.X
                LegLength = LINELENGTH(FUDartPoint, WaistCenter)
                ' Here the pivot is WaistCenter, not the upper point. Every point of the extra
                ' dart below is turned about it by the same -dAngle.
                Call LinePt(WaistCenter, FUDartPoint, LegLength, -dAngle, FUDartPoint)

                ' Cut extra dart: each leg and its Int2 hem end are turned, and the center line
                ' then runs from the turned upper point to the midpoint of the turned hem ends.
                If gbFDartHemInt = True Then

                    LegLength = LINELENGTH(WaistCenter, WaistRightDart)
                    Call LinePt(WaistCenter, WaistRightDart, LegLength, -dAngle, WaistRightDart)

                    LegLength = LINELENGTH(WaistCenter, gdpRightDartInt2)
                    Call LinePt(WaistCenter, gdpRightDartInt2, LegLength, -dAngle, gdpRightDartInt2)

                    Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)

                    LegLength = LINELENGTH(WaistCenter, WaistLeftDart)
                    Call LinePt(WaistCenter, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

                    LegLength = LINELENGTH(WaistCenter, gdpLeftDartInt2)
                    Call LinePt(WaistCenter, gdpLeftDartInt2, LegLength, -dAngle, gdpLeftDartInt2)

                    Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)

                    LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                    Call modMarkings.DrawDartCenter(FUDartPoint, WaistDartCenter)
                Else

                    ' Uncut extra dart: the legs meet at FLDartPoint, which took the unturned
                    ' upper point's X and is turned about WaistCenter like the rest.
                    LegLength = LINELENGTH(WaistCenter, WaistRightDart)
                    Call LinePt(WaistCenter, WaistRightDart, LegLength, -dAngle, WaistRightDart)

                    LegLength = LINELENGTH(WaistCenter, FLDartPoint)
                    Call LinePt(WaistCenter, FLDartPoint, LegLength, -dAngle, FLDartPoint)

                    Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)

                    LegLength = LINELENGTH(WaistCenter, WaistLeftDart)
                    Call LinePt(WaistCenter, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

                    Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)

                    Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
                End If
                ' The extra dart's upper legs are drawn from its turned upper point.
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
        End Select

        ' Reloads the original dart points so the seam allowance below follows the first dart, not
        ' the extra dart moved above.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' The first dart's legs are rebuilt unturned at Y 0 from the reloaded upper point. FWDart
        ' still holds the first dart's width.
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0

        ' The seam-allowance outline is skipped entirely when SeamAll is zero or negative.
        If udtSetting.SeamAll > 0 Then

            ' Each leg gets two points SeamAll in from its ends, pushed off the leg by SeamAll.
            ' The two legs use opposite turn signs, so their offsets fall on opposite sides.
            Call Locate(WaistRightDart, FUDartPoint, udtSetting.SeamAll, P0)
            Call Locate(FUDartPoint, WaistRightDart, udtSetting.SeamAll, P1)

            Call LinePt(WaistRightDart, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call LinePt(FUDartPoint, P1, udtSetting.SeamAll, -gdRAngle, P1)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            ' The turned copy of the left leg goes into dpP0, and WaistLeftDart itself stays
            ' unturned here.
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, dpP0)

            Call Locate(dpP0, FUDartPoint, udtSetting.SeamAll, P2)
            Call Locate(FUDartPoint, dpP0, udtSetting.SeamAll, P3)

            Call LinePt(dpP0, P2, udtSetting.SeamAll, -gdRAngle, P2)
            Call LinePt(FUDartPoint, P3, udtSetting.SeamAll, gdRAngle, P3)

            ' Int2 must be found before P0 and P1 are reused for the hem line below.
            Call FindInt(P0, P1, P2, P3, Int2)

            ' Same hem rule as above. When the hem lies above the lower dart end, the allowance
            ' follows the legs only to the hem.
            If FrontFinLength > -udtSetting.LFDartLength Then
                ' dpP1 lies straight below the upper point at -LFDartLength. Each leg, taken from
                ' its mouth toward dpP1, is crossed with the hem line.
                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength

                ' P0 to P1 now describes the hem line at FrontFinLength, from X 0 to -FHip.
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength

                ' WaistDartCenter is reused here to hold the right leg's hem crossing.
                FindInt(WaistRightDart, dpP1, P0, P1, WaistDartCenter)

                ' The right leg's allowance strip runs from the mouth to the hem crossing, pushed
                ' SeamAll off the leg.
                Call Locate(WaistRightDart, WaistDartCenter, udtSetting.SeamAll, P4)
                Call Locate(WaistDartCenter, WaistRightDart, udtSetting.SeamAll, P5)

                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, -gdRAngle, P4)
                Call LinePt(WaistDartCenter, P5, udtSetting.SeamAll, gdRAngle, P5)

                Call modMarkings.DrawWaistDartLeg(P4, P5)

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength

                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength

                ' The left leg's crossing is found unturned, and then the leg and its crossing are
                ' turned together about the upper point.
                FindInt(WaistLeftDart, dpP1, P0, P1, WaistDartCenter)

                ' The left leg is turned by dAngle again here because WaistLeftDart was reloaded
                ' unturned.
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

                LegLength = LINELENGTH(FUDartPoint, WaistDartCenter)
                Call LinePt(FUDartPoint, WaistDartCenter, LegLength, -dAngle, WaistDartCenter)

                Call Locate(WaistLeftDart, WaistDartCenter, udtSetting.SeamAll, P6)
                Call Locate(WaistDartCenter, WaistLeftDart, udtSetting.SeamAll, P7)

                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, gdRAngle, P6)
                Call LinePt(WaistDartCenter, P7, udtSetting.SeamAll, -gdRAngle, P7)

                Call modMarkings.DrawWaistDartLeg(P6, P7)

                ' Int3 pairs the hem line with the right strip, and Int4 pairs the left leg's
                ' upper offset with its lower strip.
                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)

                ' The outline joins the right strip to the top corner Int2, and the left corner
                ' Int4 to Int2.
                Call modMarkings.DrawWaistDartLeg(P4, Int2)
                Call modMarkings.DrawWaistDartLeg(Int4, Int2)
            Else

                ' For an uncut dart the offsets follow each leg all the way to FLDartPoint.
                Call Locate(WaistRightDart, FLDartPoint, udtSetting.SeamAll, P4)
                Call Locate(FLDartPoint, WaistRightDart, udtSetting.SeamAll, P5)

                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, -gdRAngle, P4)
                Call LinePt(FLDartPoint, P5, udtSetting.SeamAll, gdRAngle, P5)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)

                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                Call LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)

                Call Locate(WaistLeftDart, FLDartPoint, udtSetting.SeamAll, P6)
                Call Locate(FLDartPoint, WaistLeftDart, udtSetting.SeamAll, P7)

                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, gdRAngle, P6)
                Call LinePt(FLDartPoint, P7, udtSetting.SeamAll, -gdRAngle, P7)

                ' In this branch P0 and P1 still hold the right leg's upper offset points, so Int3
                ' and Int4 are the corners where each leg's upper and lower offsets meet.
                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)

                ' The outline runs from each leg's corner to the top corner Int2 and down each
                ' lower offset to its end point.
                Call modMarkings.DrawWaistDartLeg(Int3, Int2)
                Call modMarkings.DrawWaistDartLeg(Int3, P5)
                Call modMarkings.DrawWaistDartLeg(Int4, P7)
                Call modMarkings.DrawWaistDartLeg(Int4, Int2)

                dpP0.X = FUDartPoint.X
                dpP0.Y = FrontFinLength

                ' The straight line's hem end is turned about the upper point. Locate and LinePt
                ' then build the last allowance point from it and from the value still in P0,
                ' which here is the right leg's upper offset point.
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, -dAngle, dpP0)

                Call Locate(dpP0, P0, udtSetting.SeamAll, P0)
                Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)

                Call modMarkings.DrawWaistDartLeg(P0, P7)

                ' The allowance of the straight leg stops at SeamAll toward negative X from the
                ' upper point, at hem level.
                dpP0.X = FUDartPoint.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength

                Call modMarkings.DrawWaistDartLeg(dpP0, P5)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of SheathFrontDartsForWaist for a front laid on positive X. The turn uses +dAngle,
    ''' the gdRAngle signs are swapped, and the left leg has the larger X.
    ''' </summary>
    Friend Sub SheathRightFrontDartsForWaist(ByVal dAngle As Double)   'ANGLE AND WAISTDART EDGE
        Dim WaistStyleFDartHem As Boolean = False

        gbFDartHemInt = False

        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                WaistStyleFDartHem = True
            Case gtDress
                If udtStyle.ULength = 4 Then
                    WaistStyleFDartHem = True
                End If
            Case gtJumpsuit
                If udtStyle.ULength = 0 Then
                    WaistStyleFDartHem = True
                End If
        End Select

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        ' This routine always lays the side at positive X, whatever giFBodySide is.
        FSideWaist.X = FHip + 0.75
        FSideWaist.Y = FrontFinLength
        FSideHip.X = FHip
        FSideHip.Y = -udtSetting.HipDepth

        ' The same split as the left version: the intake is divided over NumFTorsoDarts. Example
        ' with FHip 10, FWaist 7 and one dart: 10 - 0.75 - 7 = 2.25.
        FWDart = (FHip - 0.75 - FWaist) / udtStyle.NumFTorsoDarts

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' The left leg has the larger X here. Example with FUDartPoint.X 4 and FWDart 1: left leg
        ' 4.5 and right leg 3.5.
        WaistLeftDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - FWDart / 2
        WaistRightDart.Y = FrontFinLength

        ' The side hem is on positive X here, to match FSideWaist and FSideHip.
        FSideHem.X = FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' The hem test follows WaistRightDart, which is the smaller-X leg in this routine.
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)

        If gbFDartHemInt = True Then
            FLDartPoint.Y = FDartPt.Y + 0.5
        End If

        If gbFDartHemInt = True Then
            ' Cut branch: the right leg is drawn unturned to its hem end, then the left leg and
            ' its hem end are turned by +dAngle about the upper point.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt1)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)

            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            Call LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            Call modMarkings.DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)


        Else
            ' The uncut branch mirrors the left version, using +dAngle for every turn.
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, WaistRightDart)

            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, gdpRightDartInt1)

            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            Call LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
            Call modMarkings.DrawWaistDartLeg(FLDartPoint, WaistLeftDart)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength

            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            Call LinePt(FUDartPoint, gdpRightDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            Call modMarkings.DrawWaistDartLeg(gdpLeftDartInt1, FLDartPoint)

        End If

        ' Only a dart count of exactly 2 adds the extra dart here, shifted 2.25 toward positive X.
        ' Both body-side cases give the same positions.
        If udtStyle.NumFTorsoDarts = 2 Then

            Select Case giFBodySide
                Case 0
                    WaistRightDart.X = FUDartPoint.X - FWDart / 2 + 2.25
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.X = FUDartPoint.X + FWDart / 2 + 2.25
                    WaistLeftDart.Y = FrontFinLength
                Case 1
                    WaistRightDart.X = FUDartPoint.X - FWDart / 2 + 2.25
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.X = FUDartPoint.X + FWDart / 2 + 2.25
                    WaistLeftDart.Y = FrontFinLength
            End Select
            ' The extra dart's upper point moves 2.25 toward positive X and drops by UFDartLength
            ' plus 1. Its lower point sits straight below at -LFDartLength.
            FUDartPoint.X = FUDartPoint.X + 2.25
            FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1
            FLDartPoint.X = FUDartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength

            LegLength = LINELENGTH(FUDartPoint, FUDartPoint)
            Call LinePt(FUDartPoint, FUDartPoint, LegLength, dAngle, FUDartPoint)

            ' This hem test compares FrontFinLength directly and does not read gbFDartHemInt.
            If FrontFinLength > -udtSetting.LFDartLength Then

                ' Cut extra dart: the legs and Int2 hem ends are turned about the extra upper
                ' point, and a line then runs from that point to the midpoint of the turned ends.
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                Call LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)

                LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt2)
                Call LinePt(FUDartPoint, gdpRightDartInt2, LegLength, dAngle, gdpRightDartInt2)

                Call modMarkings.DrawDartLeg(WaistRightDart, gdpRightDartInt2)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)

                LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt2)
                Call LinePt(FUDartPoint, gdpLeftDartInt2, LegLength, dAngle, gdpLeftDartInt2)

                Call modMarkings.DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)

                LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistDartCenter)
            Else

                ' Uncut extra dart: the legs meet at the turned lower point, and a line joins the
                ' upper and lower points.
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                Call LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)

                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                Call LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)

                Call modMarkings.DrawDartLeg(FLDartPoint, WaistRightDart)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)

                Call modMarkings.DrawDartLeg(FLDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, FLDartPoint)

            End If

        End If
        ' These upper legs are drawn after the If, so they belong to the extra dart when the count
        ' is 2 and to the first dart otherwise.
        Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
        Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)

        ' Reloads the original points so the seam allowance outlines the first dart.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        WaistLeftDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - FWDart / 2
        WaistRightDart.Y = FrontFinLength

        If udtSetting.SeamAll > 0 Then

            Call Locate(WaistRightDart, FUDartPoint, udtSetting.SeamAll, P0)
            Call Locate(FUDartPoint, WaistRightDart, udtSetting.SeamAll, P1)

            Call LinePt(WaistRightDart, P0, udtSetting.SeamAll, -gdRAngle, P0)
            Call LinePt(FUDartPoint, P1, udtSetting.SeamAll, gdRAngle, P1)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, dpP0)

            Call Locate(dpP0, FUDartPoint, udtSetting.SeamAll, P2)
            Call Locate(FUDartPoint, dpP0, udtSetting.SeamAll, P3)

            Call LinePt(dpP0, P2, udtSetting.SeamAll, gdRAngle, P2)
            Call LinePt(FUDartPoint, P3, udtSetting.SeamAll, -gdRAngle, P3)

            Call FindInt(P0, P1, P2, P3, Int2)

            ' Cut allowance: each leg is crossed with the hem line before the left leg and its
            ' crossing are turned by +dAngle.
            If FrontFinLength > -udtSetting.LFDartLength Then

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength

                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength

                FindInt(WaistRightDart, dpP1, P0, P1, WaistDartCenter)

                Call Locate(WaistRightDart, WaistDartCenter, udtSetting.SeamAll, P4)
                Call Locate(WaistDartCenter, WaistRightDart, udtSetting.SeamAll, P5)

                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                Call LinePt(WaistDartCenter, P5, udtSetting.SeamAll, -gdRAngle, P5)

                Call modMarkings.DrawWaistDartLeg(P4, P5)

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                FindInt(WaistLeftDart, dpP1, P0, P1, WaistDartCenter)
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)

                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)

                LegLength = LINELENGTH(FUDartPoint, WaistDartCenter)
                Call LinePt(FUDartPoint, WaistDartCenter, LegLength, dAngle, WaistDartCenter)

                Call Locate(WaistLeftDart, WaistDartCenter, udtSetting.SeamAll, P6)
                Call Locate(WaistDartCenter, WaistLeftDart, udtSetting.SeamAll, P7)

                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                Call LinePt(WaistDartCenter, P7, udtSetting.SeamAll, gdRAngle, P7)

                Call modMarkings.DrawWaistDartLeg(P6, P7)

                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)

                Call modMarkings.DrawWaistDartLeg(P4, Int2)
                Call modMarkings.DrawWaistDartLeg(Int4, Int2)
            Else

                Call Locate(WaistRightDart, FLDartPoint, udtSetting.SeamAll, P4)
                Call Locate(FLDartPoint, WaistRightDart, udtSetting.SeamAll, P5)

                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                Call LinePt(FLDartPoint, P5, udtSetting.SeamAll, -gdRAngle, P5)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                Call LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)

                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                Call LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)

                Call Locate(WaistLeftDart, FLDartPoint, udtSetting.SeamAll, P6)
                Call Locate(FLDartPoint, WaistLeftDart, udtSetting.SeamAll, P7)

                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                Call LinePt(FLDartPoint, P7, udtSetting.SeamAll, gdRAngle, P7)

                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)

                Call modMarkings.DrawWaistDartLeg(Int3, Int2)
                Call modMarkings.DrawWaistDartLeg(Int3, P5)
                Call modMarkings.DrawWaistDartLeg(Int4, P7)
                Call modMarkings.DrawWaistDartLeg(Int4, Int2)
                dpP0.X = FUDartPoint.X
                dpP0.Y = FrontFinLength

                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, dAngle, dpP0)

                Call Locate(dpP0, P0, udtSetting.SeamAll, P0)
                Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)

                Call modMarkings.DrawWaistDartLeg(P0, P7)

                ' Mirror of the left version: the straight leg's allowance ends SeamAll toward
                ' positive X.
                dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength

                Call modMarkings.DrawWaistDartLeg(dpP0, P5)

            End If

        End If

    End Sub
    ''' <summary>
    ''' FUDartPoint, FWaist and FHip are ByVal, so the shifts below stay inside this call.
    ''' WaistRightDart and WaistLeftDart are ByRef, so after the call the caller holds the legs of
    ''' the last dart drawn. Example with four darts: the legs end 3 × 1.25 = 3.75 further toward
    ''' negative X.
    ''' </summary>
    Friend Sub PeplumFrontWaistDarts(ByVal FUDartPoint As modStructures.Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)

        ' Pleats replace the darts, and the pleat routine receives the caller's points unchanged.
        If udtStyle.FWaistPleats = True Then
            Call PeplumFrontWaistPleats(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            Exit Sub
        End If

        ' This fills FrontFinLength and BackFinLength. Only FrontFinLength is used below, as the
        ' lower end of every center line.
        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' The dart width comes from the caller's leg positions, as an absolute value so the leg
        ' order does not matter.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' FLDartPoint is the module field. Its Y is the waist length from GetDressWaistLength, so
        ' each center line runs down to that level.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength

        ' These FDarts values skip the first dart but leave its legs in place for the extra darts.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                ' The center line runs from the upper point to FLDartPoint, straight below it at
                ' FrontFinLength.
                Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double

        Select Case udtStyle.NumFTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.75
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
                WaistStyleDartHemHeight = 0.5
        End Select

        ' No hem tests here. Each dart runs from its upper point to the legs, with a center line
        ' down to FrontFinLength.
        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                ' Each extra dart shifts both legs and the upper point toward negative X by the
                ' spacing and lowers the upper point by one step. Example with legs at -4.5 and
                ' -3.5, upper X -4 and three darts: the second dart's legs are at -6.25 and -5.25
                ' and its upper X is -5.75.
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
                FLDartPoint.X = FUDartPoint.X
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)

        End Select

        Select Case udtStyle.NumFTorsoDarts
            ' Third dart for counts 3 and 4, one more step on from the second.
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
                FLDartPoint.X = FUDartPoint.X
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)

        End Select

        Select Case udtStyle.NumFTorsoDarts
            ' Fourth dart, drawn only when NumFTorsoDarts is 4.
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
                FLDartPoint.X = FUDartPoint.X
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)

        End Select

    End Sub
    ''' <summary>
    ''' GetBackDartPoint runs before the pleats check, so the pleat routine receives the loaded
    ''' upper point by value.
    ''' </summary>
    Friend Sub PeplumBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        If udtStyle.BWaistPleats = True Then
            Call PeplumBackWaistPleats(BUDartPoint, BWaist, BHip, WaistRightDart, WaistLeftDart)
            Exit Sub
        End If

        ' Only BackFinLength is used below.
        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' The width comes from the caller's leg spacing, as an absolute value, so leg order does
        ' not matter.
        BWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)

        If BWDart < 0.125 Then
            Exit Sub
        End If

        ' These are the module fields, since this routine takes no point parameter. The lowered
        ' upper point and the lower point at BackFinLength remain after the call.
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength
        ' The caller's legs are moved to BackFinLength through ByRef.
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength

        ' BDarts 1 to 4 skip the first dart's drawing but keep its legs for the extra darts.
        Select Case udtStyle.BDarts
            Case 1 To 4
            Case Else
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double

        Select Case udtStyle.NumBTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.5
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1
                WaistStyleDartHemHeight = 0.5
        End Select

        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                ' The upper point drops one step before each extra dart.
                BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

                ' Same spacing rule as the sheath back, applied for either body side. Each new
                ' left leg sits WaistStyleDartBaseHeight beyond the previous right leg.
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                ' Example with BWDart 0.75 and base 1.5: a previous right leg at -10 gives a left
                ' leg at -8.5, a right leg at -7.75 and upper and lower points at X -8.125.
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)

        End Select

        Select Case udtStyle.NumBTorsoDarts
            ' Third back dart, stepping from the second dart's right leg.
            Case 3, 4

                BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

        Select Case udtStyle.NumBTorsoDarts
            Case 4
                BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

    End Sub
    ''' <summary>
    ''' Lining version: the legs are recentred on the upper point, and one extra dart is always
    ''' drawn 2.25 toward negative X and 1 lower, whatever the dart count.
    ''' </summary>
    Friend Sub PeplumLiningFrontWaistDarts(ByVal FUDartPoint As modStructures.Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' The width comes from the caller's leg spacing.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X) / 1

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' The upper point is the ByVal copy. FLDartPoint is the module field, set to
        ' FrontFinLength.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength

        ' The caller's legs are recentred on the upper point, with the right leg at the larger X,
        ' and keep the Y the caller gave them. Both are ByRef, so the caller sees the recentred
        ' positions.
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2

        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double

        ' A fixed spacing and step, independent of NumFTorsoDarts.
        WaistStyleDartBaseHeight = 2.25
        WaistStyleDartHemHeight = 1

        ' Example with an upper X of -4 and FWDart 1: the extra dart's legs are at -6.75 and
        ' -5.75, and its upper point is at X -6.25, 1 lower.
        WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
        WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
        FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
        FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight
        FLDartPoint.X = FUDartPoint.X
        Call modMarkings.DrawDartLeg(FUDartPoint, WaistRightDart)
        Call modMarkings.DrawDartLeg(FUDartPoint, WaistLeftDart)
        Call modMarkings.DrawDartCenter(FUDartPoint, FLDartPoint)

    End Sub
    ''' <summary>
    ''' Lining back darts. The caller's leg spacing gives the width, the legs are recentred on
    ''' BUDartPoint at BackFinLength, and one extra dart is always drawn, whatever NumBTorsoDarts
    ''' is.
    ''' </summary>
    Friend Sub PeplumLiningBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        BWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X) / 1

        If BWDart < 0.125 Then
            Exit Sub
        End If

        ' The module's BUDartPoint and BLDartPoint are changed here and keep these values after
        ' the call.
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength

        ' The left leg gets the larger X. Example with BUDartPoint.X -14 and BWDart 1: right leg
        ' -14.5 and left leg -13.5.
        WaistRightDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.X = BUDartPoint.X + BWDart / 2

        ' The caller's legs move to BackFinLength through ByRef.
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength

        Select Case udtStyle.BDarts
            Case 1 To 4
            Case Else
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
                Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double

        ' The spacing grows with the dart width. Example with BWDart 1: the next left leg sits 3
        ' beyond the previous right leg.
        WaistStyleDartBaseHeight = 2 + BWDart
        WaistStyleDartHemHeight = 1

        ' The extra dart's upper point sits 1 lower than the first.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

        ' Continuing the example with spacing 3: the new left leg is at -11.5, the new right leg
        ' at -10.5 and both points at -11, leaving 2 clear after the first dart's left leg at
        ' -13.5.
        WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
        WaistRightDart.X = WaistLeftDart.X + BWDart
        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
        Call modMarkings.DrawDartLeg(BUDartPoint, WaistLeftDart)
        Call modMarkings.DrawDartLeg(BUDartPoint, WaistRightDart)
        Call modMarkings.DrawDartCenter(BUDartPoint, BLDartPoint)

    End Sub
    ''' <summary>
    ''' Pleat lines are drawn vertical from the upper point's level, offset half the opening. The
    ''' caller's leg Y is used for the first pleat, and FrontFinLength is applied only from the
    ''' second pleat on.
    ''' </summary>
    Friend Sub PeplumFrontWaistPleats(ByVal FUDartPoint As modStructures.Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)
        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double
        Dim P0 As modStructures.Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        ' FLDartPoint is set before the width test, so it changes even when nothing is drawn.
        FLDartPoint.Y = FrontFinLength

        ' The width comes from the caller's legs, and each pleat line is offset by half of it.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)

        If FWDart < 0.125 Then
            Exit Sub
        End If

        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                ' The first pleat's lines start at the upper point's level, FWDart/2 either side,
                ' and run to the caller's mouth points at their original Y.
                P0.X = FUDartPoint.X + FWDart / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)

                P0.X = FUDartPoint.X - FWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                ' The center line ends at the mouth level, directly below the upper point.
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)

        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.75
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
                WaistStyleDartHemHeight = 0.5
        End Select

        ' From here on the legs are moved to FrontFinLength. The caller receives them through
        ' ByRef.
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength

        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4

                ' Each extra pleat shifts the legs and upper point one spacing toward negative X,
                ' lowers the upper point by one step, and then draws the same three lines.
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FLDartPoint.X = FUDartPoint.X
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

                P0.X = FUDartPoint.X + FWDart / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)

                P0.X = FUDartPoint.X - FWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)

                ' For extra pleats the center line ends at FrontFinLength, since the legs now sit
                ' there.
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 3, 4

                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FLDartPoint.X = FUDartPoint.X
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

                P0.X = FUDartPoint.X + FWDart / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)

                P0.X = FUDartPoint.X - FWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)

        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 4

                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                FUDartPoint.X = FUDartPoint.X - WaistStyleDartBaseHeight
                FLDartPoint.X = FUDartPoint.X
                FUDartPoint.Y = FUDartPoint.Y - WaistStyleDartHemHeight

                P0.X = FUDartPoint.X + FWDart / 2
                P0.Y = FUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)

                P0.X = FUDartPoint.X - FWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartLeg(FUDartPoint, dpP1)

        End Select

    End Sub
    ''' <summary>
    ''' The BUDartPoint parameter hides the module field, so the upper-point moves below stay local.
    ''' The caller's legs return at the last pleat.
    ''' </summary>
    Friend Sub PeplumBackWaistPleats(ByVal BUDartPoint As modStructures.Point2d, ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d)
        Dim WaistStyleDartBaseHeight As Double
        Dim WaistStyleDartHemHeight As Double
        Dim P0 As modStructures.Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' The ByVal upper point is lowered. BLDartPoint here is the module field, and its Y
        ' changes even when the width test exits.
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength

        BWDart = Math.Abs(WaistRightDart.X - WaistLeftDart.X)

        If BWDart < 0.125 Then
            Exit Sub
        End If

        Select Case udtStyle.BDarts
            Case 1 To 4
            Case Else
                ' The first pleat's lines start at the upper point's level, BWDart/2 either side,
                ' and run to the caller's mouth points.
                P0.X = BUDartPoint.X + BWDart / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = BUDartPoint.X - BWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
        End Select

        Select Case udtStyle.NumBTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2
                WaistStyleDartHemHeight = 1
            Case 3
                WaistStyleDartBaseHeight = 1.5
                WaistStyleDartHemHeight = 0.75
            Case 4
                WaistStyleDartBaseHeight = 1
                WaistStyleDartHemHeight = 0.5
        End Select

        ' The first extra pleat starts one step lower, and the legs move to BackFinLength from
        ' here on.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength

        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                ' The spacing runs from the previous right leg, as in the back darts. Example with
                ' base 1.5 and BWDart 1 from a right leg at -9: legs at -7.5 and -6.5 and upper X
                ' -7.
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                ' The pleat lines use BWDart, the width measured from the caller's legs.
                P0.X = BUDartPoint.X + BWDart / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = BUDartPoint.X - BWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
        End Select

        ' One step lower before the third pleat.
        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

        Select Case udtStyle.NumBTorsoDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                P0.X = BUDartPoint.X + BWDart / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = BUDartPoint.X - BWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
        End Select

        BUDartPoint.Y = BUDartPoint.Y - WaistStyleDartHemHeight

        Select Case udtStyle.NumBTorsoDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                P0.X = BUDartPoint.X + BWDart / 2
                P0.Y = BUDartPoint.Y
                Call modMarkings.DrawDartLeg(P0, WaistRightDart)
                P0.X = BUDartPoint.X - BWDart / 2
                Call modMarkings.DrawDartLeg(P0, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(BUDartPoint, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Waist darts for a dress, with the mouth at FinLength and the dart pointing down. Spacing
    ''' counts NumFWaistDarts, while GetFrontDartWidth splits the intake by NumFTorsoDarts.
    ''' </summary>
    Friend Sub DressFrontWaistDarts()

        If udtStyle.FWaistPleats = True Then
            Call DressFrontWaistPleats()
            Exit Sub
        End If

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

        ' Both calls compute the same value from the same inputs, and GetFrontDartWidth also
        ' stores it in FWDart itself.
        Dim Fbuhalf As Double = GetFrontDartWidth(FWaist, FHip)
        FWDart = GetFrontDartWidth(FWaist, FHip)

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' The right leg is half a width from the upper point and the left leg a full width back,
        ' so the dart is centred on FUDartPoint.X.
        WaistRightDart.X = FUDartPoint.X + Fbuhalf / 2
        WaistLeftDart.X = WaistRightDart.X - FWDart
        ' Only the middle's X is used. Its Y is set to the dart end below.
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.Y = udtSetting.FinLength
        ' The dart points down from the mouth at FinLength. Example with FinLength -2 and
        ' LFDartLength 5: the lower end is at -7.
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength

        ' The legs run from the lower end up to each mouth point, and the center line runs from
        ' the mouth level down to the lower end.
        Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
        Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)

        Dim WaistStyleDartBaseHeight As Double

        ' Spacing for each extra dart. Counts outside 2 to 4 leave it at 0, and no extra darts are
        ' drawn.
        Select Case udtStyle.NumFWaistDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
            Case 3
                WaistStyleDartBaseHeight = 1.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
        End Select

        Select Case udtStyle.NumFWaistDarts
            Case 2, 3, 4
                ' Extra darts shift both legs toward negative X by the spacing and keep the width
                ' FWDart.
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                ' Each extra dart ends higher than the first: 0.25, 0.5 and 0.75 for darts two to
                ' four.
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.25
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)

        End Select

        Select Case udtStyle.NumFWaistDarts
            ' Third dart, ending 0.5 above the first.
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.5
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)

        End Select

        Select Case udtStyle.NumFWaistDarts
            ' Fourth dart, ending 0.75 above the first.
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.75
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
        End Select

    End Sub
    ''' <summary>
    ''' Back dress darts, centred on BTorsoDartPosition measured in from -gdBodyWidth.
    ''' </summary>
    Friend Sub DressBackWaistDarts()


        If udtStyle.BWaistPleats = True Then
            Call DressBackWaistPleats()
            Exit Sub
        End If

        Dim BLength As Double = +udtMeas.Cb / 2
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        GetEmpireFinLength(0, CbWaistPt.Y)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' GetBackDartWidth also writes BWDart. This routine has no Shaped or Dress Shirt
        ' adjustment.
        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < 0.125 Then
            Exit Sub
        End If

        ' Example with gdBodyWidth 10, BTorsoDartPosition 3 and BWDart 1: left leg -6.5, right leg
        ' -7.5.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWDart / 2)
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition + BWDart / 2)
        WaistRightDart.Y = udtSetting.FinLength
        ' The first dart's lower point takes BUDartPoint's X rather than the legs' midpoint.
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength

        Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistLeftDart.Y
        Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)

        Dim WaistStyleDartBaseHeight As Double

        ' Counts outside 2 to 4 leave the spacing at 0 and draw no extra darts.
        Select Case udtStyle.NumBWaistDarts
            Case 2
                WaistStyleDartBaseHeight = 2
            Case 3
                WaistStyleDartBaseHeight = 1.5
            Case 4
                WaistStyleDartBaseHeight = 1
        End Select

        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4
                ' Spacing starts from the previous right leg, as in the sheath back. The extra
                ' dart ends rise by 0.25 each.
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.25
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumBWaistDarts
            ' Third dart, placed from the second dart's right leg and ending 0.5 above the first.
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.5
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumBWaistDarts
            ' Fourth dart, ending 0.75 above the first.
            Case 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.75
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub
    ''' <summary>
    ''' Pleat version of the dress front: both lines run straight down from the waist legs to the
    ''' dart-end level.
    ''' </summary>
    Friend Sub DressFrontWaistPleats()

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

        ' The same pair of width calls as in the dart version. GetFrontDartWidth writes FWDart
        ' itself.
        Dim Fbuhalf As Double = GetFrontDartWidth(FWaist, FHip)
        FWDart = GetFrontDartWidth(FWaist, FHip)

        If FWDart < 0.125 Then
            Exit Sub
        End If

        ' The legs are placed as in DressFrontWaistDarts, centred on the upper point's X.
        WaistRightDart.X = FUDartPoint.X + Fbuhalf / 2
        WaistLeftDart.X = WaistRightDart.X - FWDart
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength

        ' Pleat lines drop straight from each mouth at FinLength to the dart-end level, each at
        ' its leg's own X.
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)

        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)

        ' The center line runs from the mouth level down to the dart end under the middle.
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)

        Dim WaistStyleDartBaseHeight As Double

        Select Case udtStyle.NumFWaistDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
            Case 3
                WaistStyleDartBaseHeight = 1.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
        End Select

        Select Case udtStyle.NumFWaistDarts
            Case 2, 3, 4
                ' Second pleat: the legs shift toward negative X, and its lines end 0.25 higher.
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.25
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumFWaistDarts
            ' Third pleat, ending 0.5 above the first.
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.5
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumFWaistDarts
            ' Fourth pleat, ending 0.75 above the first.
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.75
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub
    ''' <summary>
    ''' Pleat version of the dress back: vertical lines from the waist legs to the dart-end level,
    ''' with the same spacing as DressBackWaistDarts.
    ''' </summary>
    Friend Sub DressBackWaistPleats()
        Dim WaistStyleDartBaseHeight As Double
        Dim BLength As Double
        BLength = +udtMeas.Cb / 2
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        GetEmpireFinLength(0, CbWaistPt.Y)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' No Shaped adjustment here. The width is GetBackDartWidth's.
        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < 0.125 Then
            Exit Sub
        End If

        ' Legs as in DressBackWaistDarts. Example with gdBodyWidth 10, BTorsoDartPosition 3 and
        ' BWDart 1: left -6.5 and right -7.5, with the center taking BUDartPoint.X.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWDart / 2)
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition + BWDart / 2)
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength

        ' Vertical pleat lines run from each mouth to the dart-end level.
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)

        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)

        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)

        Select Case udtStyle.NumBWaistDarts
            Case 2
                WaistStyleDartBaseHeight = 2
            Case 3
                WaistStyleDartBaseHeight = 1.5
            Case 4
                WaistStyleDartBaseHeight = 1
        End Select

        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4


                ' Extra pleats step from the previous right leg, as the dart version does, and
                ' each ends 0.25 higher than the one before.
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.25

                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)

                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)

                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.5

                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)

                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)

                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        Select Case udtStyle.NumBWaistDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + 0.75

                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)

                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)

                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub
    ''' <summary>
    ''' The waist lies at CfWaistPt.Y, and the parameter hides the module field. ULength 0 draws
    ''' nothing. ULength 3 also joins the legs to the points stored in gdpEmpireFRDart and
    ''' gdpEmpireFLDart, offset by CfWaistPt.Y.
    ''' </summary>
    Friend Sub JumpsuitFrontWaistDarts(ByVal CfWaistPt As modStructures.Point2d)
        If udtStyle.FWaistPleats = True Then
            Call JumpsuitFrontWaistPleats(CfWaistPt)
            Exit Sub
        End If


        ' Only the dart points, waist and hip are reloaded here, with no bust cup adjustment.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        ' The side hip is measured from CfWaistPt.Y, the caller's waist level.
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth

        FWDart = GetFrontDartWidth(FWaist, FHip)

        ' The legs are centred on the upper point's X at the caller's waist level CfWaistPt.Y.
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.X = WaistRightDart.X - FWDart
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        ' The lower end sits LFDartLength below that waist. Example with CfWaistPt.Y -10 and
        ' LFDartLength 6: -16.
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength

        ' The first dart is drawn for every ULength except 0.
        If udtStyle.ULength <> 0 Then
            Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
            Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End If

        ' The extension reuses points stored by an earlier routine, so this must run after they
        ' are set.
        If udtStyle.ULength = 3 Then

            dpP0.X = gdpEmpireFRDart.X
            ' The stored empire points are shifted by CfWaistPt.Y, and the center line ends at the
            ' left point's shifted level.
            dpP0.Y = gdpEmpireFRDart.Y + CfWaistPt.Y
            Call modMarkings.DrawDartLeg(WaistRightDart, dpP0)
            dpP0.X = gdpEmpireFLDart.X
            dpP0.Y = gdpEmpireFLDart.Y + CfWaistPt.Y
            Call modMarkings.DrawDartLeg(WaistLeftDart, dpP0)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            dpP1.X = WaistDartCenter.X
            dpP1.Y = gdpEmpireFLDart.Y + CfWaistPt.Y
            Call modMarkings.DrawDartCenter(dpP0, dpP1)
        End If

        ' Extra darts are skipped for ULength 0 only. ULength 3 gets both the extension and the
        ' extra darts.
        If udtStyle.ULength = 0 Then
            Exit Sub
        End If

        Dim WaistStyleDartBaseHeight As Double

        ' Counts outside 2 to 4 leave the spacing at 0.
        Select Case udtStyle.NumFTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2.25
            Case 3
                WaistStyleDartBaseHeight = 1.75
            Case 4
                WaistStyleDartBaseHeight = 1.25
        End Select


        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                ' Extra darts shift toward negative X, each ending 0.25 higher than the one
                ' before.
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            ' Third dart, ending 0.5 above the first.
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            ' Fourth dart, ending 0.75 above the first.
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call modMarkings.DrawDartCenter(dpP1, WaistDartCenter)
        End Select

    End Sub
    ''' <summary>
    ''' Back jumpsuit darts, centred on BUDartPoint at CbWaistPt.Y. ULength 0 skips the darts, and
    ''' ULength 3 adds the extension to gdpEmpireBRDart and gdpEmpireBLDart.
    ''' </summary>
    Friend Sub JumpsuitBackWaistDarts(ByVal CbWaistPt As modStructures.Point2d)

        If udtStyle.BWaistPleats = True Then
            Call JumpsuitBackWaistPleats(CbWaistPt)
            Exit Sub
        End If

        ' The back point, waist and hip are reloaded, with no Shaped adjustment here.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)
        ' The left leg sits BWDart/2 below BUDartPoint.X and the right leg a full width on, so the
        ' dart is centred on the upper point. Example with BUDartPoint.X -14 and BWDart 1: -14.5
        ' and -13.5.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = WaistLeftDart.X + BWDart
        WaistRightDart.Y = CbWaistPt.Y
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength

        ' The first dart is drawn for every ULength except 0.
        If udtStyle.ULength <> 0 Then
            Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
            Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistLeftDart.Y
            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
        End If

        ' ULength 3 joins the legs to the stored back empire points, shifted by CbWaistPt.Y.
        If udtStyle.ULength = 3 Then

            dpP0.X = gdpEmpireBRDart.X
            dpP0.Y = gdpEmpireBRDart.Y + CbWaistPt.Y
            Call modMarkings.DrawDartLeg(WaistRightDart, dpP0)
            dpP0.X = gdpEmpireBLDart.X
            dpP0.Y = gdpEmpireBLDart.Y + CbWaistPt.Y
            Call modMarkings.DrawDartLeg(WaistLeftDart, dpP0)

            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            dpP1.X = WaistDartCenter.X
            dpP1.Y = gdpEmpireBLDart.Y + CbWaistPt.Y
            Call modMarkings.DrawDartCenter(dpP0, dpP1)
        End If

        Dim WaistStyleDartBaseHeight As Double

        Select Case udtStyle.NumBTorsoDarts
            Case 2
                WaistStyleDartBaseHeight = 2
            Case 3
                WaistStyleDartBaseHeight = 1.5
            Case 4
                WaistStyleDartBaseHeight = 1
        End Select


        ' Extra back darts only when ULength is not 0. They use the sheath back spacing rule.
        If udtStyle.ULength <> 0 Then

            Select Case udtStyle.NumBTorsoDarts
                Case 2, 3, 4
                    ' Example with base 2 from a right leg at -13.5 and BWDart 1: legs at -11.5
                    ' and -10.5, and the end 0.25 above the first.
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.25
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumBTorsoDarts
                ' Third dart, from the second's right leg, ending 0.5 above the first.
                Case 3, 4
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.5
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select


            Select Case udtStyle.NumBTorsoDarts
                ' Fourth dart, ending 0.75 above the first.
                Case 4
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.75
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call modMarkings.DrawDartLeg(WaistDartCenter, WaistRightDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Pleat version of the jumpsuit front. The width comes from GetFrontDartWidth, the lines drop
    ''' vertically from the mouths at CfWaistPt.Y, and nothing is drawn for ULength 0.
    ''' </summary>
    Friend Sub JumpsuitFrontWaistPleats(ByVal CfWaistPt As modStructures.Point2d)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Here the side waist is at CfWaistPt.Y, while the dart version uses FinLength.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth

        ' Besides returning the width, this call stores it in FWDart, which places the left leg
        ' below.
        Dim Fbuhalf As Double = GetFrontDartWidth(FWaist, FHip)


        WaistRightDart.X = FUDartPoint.X + Fbuhalf / 2
        ' FWDart here is the value the call above just stored, so the legs are Fbuhalf apart and
        ' centred on the upper point.
        WaistLeftDart.X = WaistRightDart.X - FWDart
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength

        ' Nothing is drawn for ULength 0. Otherwise the pleat lines run vertically to the dart-end
        ' level, with each extra pleat ending 0.25 higher.
        If udtStyle.ULength <> 0 Then
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistDartCenter.Y
            Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistDartCenter.Y
            Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)


            Dim WaistStyleDartBaseHeight As Double

            Select Case udtStyle.NumFTorsoDarts
                Case 2
                    WaistStyleDartBaseHeight = 2.25
                Case 3
                    WaistStyleDartBaseHeight = 1.75
                Case 4
                    WaistStyleDartBaseHeight = 1.25
            End Select

            Select Case udtStyle.NumFTorsoDarts
                Case 2, 3, 4
                    ' Each extra pleat moves the legs one spacing toward negative X and ends 0.25
                    ' higher.
                    WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumFTorsoDarts
                Case 3, 4
                    WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5

                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumFTorsoDarts
                Case 4
                    WaistLeftDart.X = WaistLeftDart.X - WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistRightDart.X - WaistStyleDartBaseHeight
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75

                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Pleat version of the jumpsuit back. The legs start at BTorsoDartPosition in from
    ''' -gdBodyWidth, the lines drop vertically to the dart-end level, and extra pleats step from
    ''' the previous right leg.
    ''' </summary>
    Friend Sub JumpsuitBackWaistPleats(ByVal CbWaistPt As modStructures.Point2d)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < 0.125 Then
            Exit Sub
        End If


        ' Unlike the dress back, the left leg sits exactly at the dart position and the right leg
        ' is BWDart toward positive X. Example with gdBodyWidth 10, BTorsoDartPosition 3 and
        ' BWDart 1: legs at -7 and -6, middle -6.5.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = WaistLeftDart.X + BWDart
        WaistRightDart.Y = CbWaistPt.Y
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength


        ' Pleats are drawn only when ULength is not 0. The narrow-width exit above still runs for
        ' every length.
        If udtStyle.ULength <> 0 Then
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistDartCenter.Y
            Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistDartCenter.Y
            Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)

            Dim WaistStyleDartBaseHeight As Double

            Select Case udtStyle.NumBTorsoDarts
                Case 2
                    WaistStyleDartBaseHeight = 2
                Case 3
                    WaistStyleDartBaseHeight = 1.5
                Case 4
                    WaistStyleDartBaseHeight = 1
            End Select

            Select Case udtStyle.NumBTorsoDarts
                Case 2, 3, 4
                    ' Example with base 2 from the first right leg at -6 and BWDart 1: legs at -4
                    ' and -3, middle -3.5.
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.25
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumBTorsoDarts
                Case 3, 4
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.5
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumBTorsoDarts
                Case 4
                    WaistLeftDart.X = WaistRightDart.X + WaistStyleDartBaseHeight
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.75
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call modMarkings.DrawDartLeg(dpP0, WaistLeftDart)
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call modMarkings.DrawDartCenter(dpP0, WaistDartCenter)
            End Select

        End If


    End Sub
    ''' <summary>
    ''' Returns the waist intake for one dart. It also writes the module-level FWDart, so calling it
    ''' overwrites any width a caller is holding there. The hip less an ease allowance, less the
    ''' waist, is split evenly over NumFTorsoDarts. Example with FHip 10, FWaist 7 and two darts:
    ''' (10 - 0.75 - 7) / 2 = 1.125. A NumFTorsoDarts outside 0 to 4 matches no case and returns
    ''' FWDart unchanged from its last value. When waist plus ease reaches the hip the result is
    ''' zero or negative, and callers skip the dart through their 0.125 test.
    ''' </summary>
    Friend Function GetFrontDartWidth(ByVal FWaist As Double, ByVal FHip As Double) As Double


        ' WaistFit 2 takes 1 of ease instead of 0.75, giving narrower darts. With the same
        ' example, two darts get (10 - 1 - 7) / 2 = 1.
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.NumFTorsoDarts
                    ' Zero darts give a width of 0, which the callers' 0.125 test turns into no
                    ' drawing.
                    Case 0
                        FWDart = 0
                    Case 1
                        FWDart = FHip - 1 - FWaist
                    Case 2
                        FWDart = (FHip - 1 - FWaist) / 2
                    Case 3
                        FWDart = (FHip - 1 - FWaist) / 3
                    Case 4
                        FWDart = (FHip - 1 - FWaist) / 4
                End Select

            Case Else
                ' Any other WaistFit uses 0.75 of ease. Example with FHip 10, FWaist 7 and three
                ' darts: (10 - 0.75 - 7) / 3 = 0.75.
                Select Case udtStyle.NumFTorsoDarts
                    Case 0
                        FWDart = 0
                    Case 1
                        FWDart = FHip - 0.75 - FWaist
                    Case 2
                        FWDart = (FHip - 0.75 - FWaist) / 2
                    Case 3
                        FWDart = (FHip - 0.75 - FWaist) / 3
                    Case 4
                        FWDart = (FHip - 0.75 - FWaist) / 4
                End Select
        End Select

        GetFrontDartWidth = FWDart

    End Function
    ''' <summary>
    ''' Back counterpart of GetFrontDartWidth. It writes the module-level BWDart as a side effect
    ''' and returns it. It splits BHip less ease less BWaist over NumBTorsoDarts, and a count
    ''' outside 0 to 4 returns the previous BWDart. Example with BHip 9, BWaist 6 and one dart: 9 -
    ''' 0.75 - 6 = 2.25.
    ''' </summary>
    Friend Function GetBackDartWidth(BWaist As Double, BHip As Double) As Double

        ' As on the front, WaistFit 2 uses 1 of ease instead of 0.75.
        Select Case udtStyle.WaistFit
            Case 2
                ' Example with BHip 9, BWaist 6 and two darts: (9 - 1 - 6) / 2 = 1.
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0
                    Case 1
                        BWDart = BHip - 1 - BWaist
                    Case 2
                        BWDart = (BHip - 1 - BWaist) / 2
                    Case 3
                        BWDart = (BHip - 1 - BWaist) / 3
                    Case 4
                        BWDart = (BHip - 1 - BWaist) / 4
                End Select

            Case Else
                ' Example with BHip 9, BWaist 6 and four darts: (9 - 0.75 - 6) / 4 = 0.5625.
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0
                    Case 1
                        BWDart = BHip - 0.75 - BWaist
                    Case 2
                        BWDart = (BHip - 0.75 - BWaist) / 2
                    Case 3
                        BWDart = (BHip - 0.75 - BWaist) / 3
                    Case 4
                        BWDart = (BHip - 0.75 - BWaist) / 4
                End Select
        End Select

        GetBackDartWidth = BWDart

    End Function

End Module
