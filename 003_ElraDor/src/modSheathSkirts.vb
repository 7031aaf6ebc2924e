' Draws the below-waist part of sheath pattern pieces onto gActiveCAD, for front and back, in
' plain, princess-seamed and princess-panel forms, each straight or flared. The DrawSheath entry
' routines pick a drawing routine from udtStyle.HemShape, giGarmentType, udtStyle.ULength and
' udtStyle.HemlineSweep. Each drawing routine sets the CAD layer and colour, locates hip and hem
' points, and draws side seams and dart lines. It then calls hem-shape, train, pleat or
' seam-allowance routines. Module-level points such as FSideHip, FSideHem, BSideHip, BSideHem,
' dpP0 and dpP1 are shared and overwritten from call to call. Hem totals go to the globals
' gdFHemline, gdBHemline and gdHemLength.
Option Strict Off
Option Explicit On

Module modSheathSkirts
    ''' <summary>
    ''' All depths here share one frame. The hip line is at Y = -HipDepth, dart ends are at
    ''' -LFDartLength or -LBDartLength, and hems lie near -FinLength, so a higher point has the
    ''' larger, less negative, Y. Front X is measured from centre front at 0: negative for the front
    ''' piece, positive for the right side piece. Back points are offset by -gdBodyWidth, which is
    ''' where centre back lies. FDartPt and BDartPt receive the dart-and-hem intersections found for
    ''' the princess straight skirts.
    ''' </summary>
    Dim FDartPt As modStructures.Point2d
    Dim BDartPt As modStructures.Point2d
    Dim FCenterHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim SideFrontHem As modStructures.Point2d
    Dim SideBackHem As modStructures.Point2d
    Dim SideFLDartPoint As modStructures.Point2d
    Dim SideBLDartPoint As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points. dpP1 serves in turn as the guide point 0.25 above an
    ''' arc end, as the output of LinePt and LocatePtArc, and as a seam-allowance corner, so each
    ''' routine sets it just before using it.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FLDartPoint As modStructures.Point2d
    Dim BLDartPoint As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    ''' <summary>
    ''' Negative Y of the back hem. Only the two flared back routines assign it.
    ''' SheathPrincessPanelStraightSkirtBack reads it for WaistFit 3, so that routine sees whatever
    ''' value a flared back routine last left here.
    ''' </summary>
    Dim BackFinLength As Double
    Dim BArmDepth As modStructures.Point2d
    Dim UDartPoint As modStructures.Point2d
    Dim RDartPoint As modStructures.Point2d
    Dim LDartPoint As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    ''' <summary>
    ''' Set by the two straight-for-waist routines: SeamAll for dresses, HemWidth otherwise.
    ''' SheathFlaredSkirtForWaist reads it without setting it, so its value there depends on which
    ''' of those routines ran last.
    ''' </summary>
    Dim HemAllowance As Double
    Dim dFlareAngle As Double
    Dim LegLength As Double
    Dim FWaist As Double
    ''' <summary>
    ''' Centre-hem points that the hemline calculations fill. The plain dispatchers pass these same
    ''' fields by reference into the flared routines, whose parameters of the same names then alias
    ''' them.
    ''' </summary>
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    ''' <summary>
    ''' Module-level flare angle. Several routines declare a dAngle parameter that hides this field
    ''' inside them. The flared routines assign the field in one step and reuse it in later steps of
    ''' the same routine.
    ''' </summary>
    Dim dAngle As Double
    Dim SideHem As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim SideHip As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim SideFlare As modStructures.Point2d
    Dim CenterHip As modStructures.Point2d
    Dim CenterHem As modStructures.Point2d
    Dim FWDart As Double
    Dim FArmDepth As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    ''' <summary>
    ''' Negative Y of the front hem line. Each routine that reads it assigns it first, from
    ''' FinLength, from HipDepth less RaiseWaist, or extended by CfExtension.
    ''' </summary>
    Dim FrontFinLength As Double
    ''' <summary>
    ''' GetHip fills FHip and BHip in the straight-for-waist routines. Most other routines take an
    ''' FHip or BHip parameter that hides these fields, so the value seen depends on the routine.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim BWaist As Double
    ''' <summary>
    ''' Entry point for the plain sheath front skirt. FSideHip is set here before any drawing
    ''' routine runs: -FHip for the front piece and +FHip for the right side piece. For the right
    ''' side piece the caller's FSideWaist is also made positive, because the parameter is ByRef. A
    ''' giFBodySide other than 0 or 1 leaves FSideHip at its previous value.
    ''' </summary>
    Friend Sub DrawSheathFrontSkirt(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Select Case giFBodySide
            Case 0 'Front Piece
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1 'Right Side Piece
                FSideWaist.X = Math.Abs(FSideWaist.X)
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select
        ' HemShape 2 goes to the shirt-tail routines. Otherwise a dress with ULength 4 is always
        ' straight. Every other case picks by HemlineSweep: 1 or 3 gives a straight skirt, 2 a
        ' flared one. A HemlineSweep outside 1 to 3 matches no case, and nothing is drawn.
        Select Case udtStyle.HemShape
            Case 2
                Select Case giFBodySide
                    Case 0 'Front Piece
                        Call SheathShirtTailHemShapeFront(FSideWaist, FHip)
                    Case 1 'Right Side Piece
                        Call SheathShirtTailRightHemShapeFront(FSideWaist, FHip)
                End Select
            Case Else
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                Call SheathStraightSkirtFront(FSideWaist, FHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Call SheathStraightSkirtFront(FSideWaist, FHip)
                                    Case 2
                                        ' The flared routine reads CfHem and FSideHem, so the
                                        ' hemline calculation must run first. The module fields
                                        ' are then passed by reference, and the flared routine
                                        ' updates FSideHem in place.
                                        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                        Call SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call SheathStraightSkirtFront(FSideWaist, FHip)
                            Case 2
                                Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                Call SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of DrawSheathFrontSkirt. Centre back lies at X = -gdBodyWidth. The back
    ''' piece's side hip is BHip to the right of centre back, and the left side piece's is BHip to
    ''' the left. Example: gdBodyWidth 20 and BHip 9 give -11 for the back piece and -29 for the
    ''' left side piece. Only BSideHip is set here; BSideWaist is passed through unchanged.
    ''' </summary>
    Friend Sub DrawSheathBackSkirt(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Select Case giBBodySide
            Case 0 'Back Piece
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = -udtSetting.HipDepth
            Case 1 'Left Side Piece
                BSideHip.X = -(gdBodyWidth + BHip)
                BSideHip.Y = -udtSetting.HipDepth
        End Select
        Select Case udtStyle.HemShape
            Case 2
                Select Case giBBodySide
                    Case 0 'Back Piece
                        SheathShirtTailHemShapeBack(BSideWaist, BHip)
                    Case 1 'Left Side Piece
                        SheathShirtTailRightHemShapeBack(BSideWaist, BHip)
                End Select
            ' Same choice as the front: a dress of ULength 4 is straight, HemlineSweep 1 or 3 is
            ' straight, 2 is flared after the back hemline is computed, and any other sweep draws
            ' nothing.
            Case Else
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                Call SheathStraightSkirtBack(BSideWaist, BHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Call SheathStraightSkirtBack(BSideWaist, BHip)
                                    Case 2
                                        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                        Call SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call SheathStraightSkirtBack(BSideWaist, BHip)
                            Case 2
                                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                Call SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the plain dispatchers, the princess ones send every HemlineSweep other than 1 or 3 to
    ''' the flared routine. They also do not set FSideHip, because the straight and flared princess
    ''' routines place the hip point themselves.
    ''' </summary>
    Friend Sub DrawSheathPrincessFrontSkirt(ByRef FUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Select Case udtStyle.HemShape
            Case 2
                Call SheathPrincessShirtTailHemShapeFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            Case Else
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                ' Argument order differs between the two routines. The straight
                                ' one takes the two waist dart ends before the dart point; the
                                ' flared one takes the dart point first.
                                Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                                    Case Else
                                        Call SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                            Case Else
                                Call SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back princess dispatcher. It has the same structure as the front, with HemShape 2 going to
    ''' the shirt-tail back routine.
    ''' </summary>
    Friend Sub DrawSheathPrincessBackSkirt(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Select Case udtStyle.HemShape
            Case 2
                Call SheathPrincessShirtTailHemShapeBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
            Case Else
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                ' SheathPrincessStraightSkirtBack receives BUDartPoint as its
                                ' BLDartPoint parameter and rewrites its Y. The caller's point
                                ' therefore comes back at the lower dart end, either -LBDartLength
                                ' or 0.5 above a short hem.
                                Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                                    Case Else
                                        ' The left dart end goes before the right because
                                        ' SheathPrincessFlaredSkirtBack declares WaistLeftDart as
                                        ' its second parameter, the reverse of the straight
                                        ' routine.
                                        Call SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                            Case Else
                                Call SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Panel skirts have no shirt-tail branch. Every dress takes the straight panel routine
    ''' whatever its sweep. Other garment types go flared for any sweep other than 1 or 3.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelFrontSkirt(ByRef FUDartPoint As modStructures.Point2d,
                                            ByRef SideFUDartPoint As modStructures.Point2d,
                                            ByRef WaistRightDart As modStructures.Point2d,
                                            ByRef SideWaistRightDart As modStructures.Point2d,
                                            ByRef WaistLeftDart As modStructures.Point2d,
                                            ByRef SideWaistLeftDart As modStructures.Point2d,
                                            ByRef FSideWaist As modStructures.Point2d,
                                            ByVal FHip As Double)
        Select Case giGarmentType
            Case gtDress
                Call SheathPrincessPanelStraightSkirtFront(WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FUDartPoint, SideFUDartPoint, FSideWaist, FHip)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Call SheathPrincessPanelStraightSkirtFront(WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FUDartPoint, SideFUDartPoint, FSideWaist, FHip)
                    Case Else
                        ' The flared panel routine takes every point ByVal, so nothing it does
                        ' changes the caller's points.
                        Call SheathPrincessPanelFlaredSkirtFront(FUDartPoint, SideFUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FSideWaist, FHip)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back panel dispatcher, with the same choice as the front.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelBackSkirt(ByRef BUDartPoint As modStructures.Point2d,
                                            ByRef SideBUDartPoint As modStructures.Point2d,
                                            ByRef WaistRightDart As modStructures.Point2d,
                                            ByRef SideWaistRightDart As modStructures.Point2d,
                                            ByRef WaistLeftDart As modStructures.Point2d,
                                            ByRef SideWaistLeftDart As modStructures.Point2d,
                                            ByRef BSideWaist As modStructures.Point2d,
                                            ByVal BHip As Double)
        Select Case giGarmentType
            Case gtDress
                Call SheathPrincessPanelStraightSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Call SheathPrincessPanelStraightSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)
                    Case Else
                        ' The left and right waist dart arguments are swapped to match the
                        ' parameter order of SheathPrincessPanelFlaredSkirtBack.
                        Call SheathPrincessPanelFlaredSkirtBack(BUDartPoint, SideBUDartPoint, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws the side seam and hem of a straight plain front skirt. It relies on
    ''' DrawSheathFrontSkirt having set FSideHip, and on CalcFrontSkirtHemline to fill CfHem and
    ''' FSideHem. The side seam is then drawn according to where the side hem falls relative to the
    ''' dart end and the hip line. The hem shape, seated-figure tuck and kick pleat follow.
    ''' </summary>
    Friend Sub SheathStraightSkirtFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        ' A UStyle text of "Side Placket" replaces this whole routine with the placket version,
        ' which draws a vent instead of a seam.
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                Call SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, lyUFront, colUFront)
            Case Else
                ' Layer choice. Sloper, top, jacket and sheath draw on the upper front layer.
                ' Dresses and skirts use the upper front layer for component flags 1 to 3 and the
                ' lower front layer for 5. Any other flag leaves the current layer and colour as
                ' they were.
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUFront)
                                gActiveCAD.SetColor(-1, colUFront)
                            Case 5
                                gActiveCAD.SetLayer(-1, lyLFront)
                                gActiveCAD.SetColor(-1, colLFront)
                        End Select
                End Select
                ' WaistFit 3 drops the side seam straight down from the waist by putting the side
                ' hip directly below the side waist. For a dress with ULength 3, both points take
                ' their X from gdpFSideWaist, and because FSideWaist is ByRef the caller's point
                ' is overwritten too.
                If udtStyle.WaistFit = 3 Then
                    If giGarmentType = gtDress And udtStyle.ULength = 3 Then
                        ' Altering Hip Line for Shorts that uses the standard front waist fit
                        FSideWaist.X = gdpFSideWaist.X
                        FSideHip.X = gdpFSideWaist.X
                    Else
                        FSideHip.X = FSideWaist.X
                    End If
                    FSideHip.Y = -udtSetting.HipDepth
                End If
                ' The code below reads FSideHem.Y as the side hem depth after this call, so every
                ' branch depends on the hemline calculation running here first.
                CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                ' On a sloper whose hem falls below the hip line, a marking is drawn across the
                ' hip line from centre front at X = 0 to the side hip.
                If FSideHem.Y < -udtSetting.HipDepth Then
                    If giGarmentType = gtSloper Then
                        dpP0.X = 0
                        dpP0.Y = FSideHip.Y
                        Call DrawMarkings(dpP0, FSideHip)
                    End If
                End If
                ' Four cases by side hem depth, tested in this order: at or above the dart end,
                ' exactly on the hip line, between the two, and below the hip. Example with
                ' LFDartLength 4 and HipDepth 8: a side hem Y of -3 takes the first branch, -8 the
                ' second, -6 the third and -20 the last. Only the last draws the seam in two
                ' parts, waist to hip and then hip to hem.
                If FSideHem.Y >= -udtSetting.LFDartLength Then
                    ' For the fitted waists, 1 and 2, CalcFrontSideHemInt is called before
                    ' drawing, and FSideHem is used as that routine leaves it.
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                    End If
                    Select Case giFBodySide
                        Case 0 'Front Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                ' Front piece X is negative. A straight line is drawn when the
                                ' waist lies further out than the hem, or within 0.1 of it in X.
                                ' Otherwise an arc through a guide 0.25 above the hem end gives
                                ' the hip curve. Example: waist X -8.5 and hem X -9.5 are 1 apart
                                ' with the waist inside, so an arc is drawn. The Y test skips a
                                ' line whose ends are at the same depth.
                                If FSideWaist.X < FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                        Case 1 'Right Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                ' Right side piece X is positive, so the straight-line case is the
                                ' waist X greater than the hem X. The 0.1 tolerance and the 0.25
                                ' guide are unchanged.
                                If FSideWaist.X > FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                    End Select
                ElseIf FSideHem.Y = -udtSetting.HipDepth Then
                    Select Case giFBodySide
                        Case 0 'Front Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X < FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                        Case 1 'Right Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X > FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                    End Select
                ElseIf FSideHem.Y > -udtSetting.HipDepth Then
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                    End If
                    Select Case giFBodySide
                        Case 0 'Front Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X < FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                        Case 1 'Right Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X > FSideHem.X Then
                                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                                    Else
                                        dpP1.X = FSideHem.X
                                        dpP1.Y = FSideHem.Y + 0.25
                                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                    End If
                                End If
                            Else
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            End If
                    End Select
                Else '<-- To calculate Front Hip Point of Intersection
                    ' Below the hip, the waist-to-hip curve is drawn first, with its guide 0.25
                    ' above the side hip. The hip-to-hem part follows as a box pleat or a straight
                    ' line.
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    Select Case giFBodySide
                        Case 0 'Front Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X < FSideHip.X Then
                                    Call AddLineBP(FSideWaist, FSideHip)
                                Else
                                    ' Here the 0.1 tolerance is measured between the side hem X
                                    ' and the side waist X. When they are that close, a straight
                                    ' line is drawn to the hip.
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        Call AddLineBP(FSideWaist, FSideHip)
                                    Else
                                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                                    End If
                                End If
                            Else
                                Call AddLineBP(FSideWaist, FSideHip)
                            End If
                        Case 1 'Right Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If FSideWaist.X > FSideHip.X Then
                                    Call AddLineBP(FSideWaist, FSideHip)
                                Else
                                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                        Call AddLineBP(FSideWaist, FSideHip)
                                    Else
                                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                                    End If
                                End If
                            Else
                                Call AddLineBP(FSideWaist, FSideHip)
                            End If
                    End Select
                    ' With a side box pleat, the front piece and the right side piece use
                    ' different pleat routines for the hip-to-hem part.
                    If udtStyle.SsBoxPleat Then
                        Select Case giFBodySide
                            Case 0 'Front Piece
                                DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                            Case 1 'Right Side Piece
                                DrawPrincessSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                        End Select
                    Else
                        AddLineBP(FSideHip, FSideHem)
                    End If
                End If
                ' Hem shaping. A dress with ULength 4 always gets the ordinary hem shapes.
                ' Otherwise a TrainStyle text of "Cut On" draws a straight cut-on train from the
                ' centre front hem to the side hem instead.
                Select Case giGarmentType
                    Case gtDress
                        If udtStyle.ULength = 4 Then
                            SkirtFrontHemShapes(CfHem, FSideHem)
                        Else
                            Select Case udtStyleText.TrainStyle
                                Case "Cut On"
                                    CutOnTrainStraightFront(CfHem, FSideHem)
                                Case Else
                                    SkirtFrontHemShapes(CfHem, FSideHem)
                            End Select
                        End If
                    Case Else
                        Select Case udtStyleText.TrainStyle
                            Case "Cut On"
                                CutOnTrainStraightFront(CfHem, FSideHem)
                            Case Else
                                SkirtFrontHemShapes(CfHem, FSideHem)
                        End Select
                End Select
                ' For a seated figure on any length other than 4, a crotch tuck is drawn across
                ' the hip line from centre front when the finished length exceeds HipDepth by more
                ' than 4. Example: with HipDepth 8, FinLength must be above 12.
                If udtMeas.SeatedFigure And udtStyle.ULength <> 4 Then
                    If udtSetting.FinLength > udtSetting.HipDepth + 4 Then
                        dpP0.X = 0
                        dpP0.Y = FSideHip.Y
                        Call DrawSkirtCrotchTuck(dpP0, FSideHip)
                    End If
                End If
                ' The front kick pleat is always given 0, while the back pleat elsewhere is given
                ' a hem Y.
                If udtStyle.FKickPleat Then
                    Call DrawFrontKickPleat(0)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Back counterpart of SheathStraightSkirtFront. The centre back hem is held in the local
    ''' dpBHem instead of CbHem. BSideHip.Y is never set in this routine, so it relies on the value
    ''' DrawSheathBackSkirt assigned.
    ''' </summary>
    Friend Sub SheathStraightSkirtBack(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim dpBHem As New modStructures.Point2d
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, lyUBack, colUBack)
            Case Else
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUBack)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case 5
                                gActiveCAD.SetLayer(-1, lyLBack)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                End Select
                ' WaistFit 3 puts the side hip straight below the side waist. A dress of ULength 3
                ' takes both X values from gdpBSideWaist, overwriting the caller's BSideWaist
                ' through ByRef.
                If udtStyle.WaistFit = 3 Then
                    If giGarmentType = gtDress And udtStyle.ULength = 3 Then
                        ' Altering Hip Line for Shorts that uses the standard front waist fit
                        BSideWaist.X = gdpBSideWaist.X
                        BSideHip.X = gdpBSideWaist.X
                    Else
                        BSideHip.X = BSideWaist.X
                    End If
                End If
                ' dpBHem receives the centre back hem. Only this routine's hem-shape and train
                ' calls see it.
                CalcBackSkirtHemline(dpBHem, BSideHip, BSideHem)
                ' On a sloper with the hem below the hip, the marking runs from centre back at X =
                ' -gdBodyWidth to the side hip.
                If BSideHem.Y < -udtSetting.HipDepth Then
                    If giGarmentType = gtSloper Then
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BSideHip.Y
                        Call DrawMarkings(dpP0, BSideHip)
                    End If
                End If
                ' Same four-way split as the front, on LBDartLength and HipDepth. Fitted waists
                ' run CalcBackSideHemInt first.
                If BSideHem.Y >= -udtSetting.LBDartLength Then
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    End If
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        ' The back piece lies to the right of centre back, so its comparisons are
                        ' mirrored from the front piece. It draws a straight line when the waist X
                        ' exceeds the hem X or is within 0.1 of it, and an arc through a guide
                        ' 0.25 above the hem otherwise. The left side piece uses the opposite
                        ' comparison.
                        Select Case giBBodySide
                            Case 0 'Back Piece
                                If BSideWaist.X > BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                            Case 1 'Left Side Piece
                                If BSideWaist.X < BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                        End Select
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                    End If
                ElseIf BSideHem.Y = -udtSetting.HipDepth Then
                    ' The side hem Y is copied from the side hip, so the hem end sits exactly
                    ' level with the hip point before the seam is drawn.
                    BSideHem.Y = BSideHip.Y
                    Select Case giBBodySide
                        Case 0 'Back Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X > BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                            Else
                                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                            End If
                        Case 1 'Left Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X < BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                            Else
                                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                            End If
                    End Select
                ElseIf BSideHem.Y > -udtSetting.HipDepth Then
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    End If
                    Select Case giBBodySide
                        Case 0 'Back Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X > BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                            Else
                                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                            End If
                        Case 1 'Left Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X < BSideHem.X Then
                                    If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                                    Else
                                        dpP1.X = BSideHem.X
                                        dpP1.Y = BSideHem.Y + 0.25
                                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                    End If
                                End If
                            Else
                                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                            End If
                    End Select
                Else
                    ' <-- To calculate Back Hip Point of Intersection
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    ' In this below-hip branch the line-or-arc choice compares the waist X with
                    ' the hip X directly, with no 0.1 tolerance. Non-fitted waists always get a
                    ' straight line to the hip.
                    Select Case giBBodySide
                        Case 0 'Back Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X > dpP1.X Then
                                    Call AddLineBP(BSideWaist, BSideHip)
                                Else
                                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
                                End If
                            Else
                                Call AddLineBP(BSideWaist, BSideHip)
                            End If
                        Case 1 'Left Side Piece
                            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                                If BSideWaist.X < dpP1.X Then
                                    Call AddLineBP(BSideWaist, BSideHip)
                                Else
                                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
                                End If
                            Else
                                Call AddLineBP(BSideWaist, BSideHip)
                            End If
                    End Select
                    ' The back uses one box-pleat routine for both the back piece and the left
                    ' side piece.
                    If udtStyle.SsBoxPleat Then
                        DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
                    Else
                        Call AddLineBP(BSideHip, BSideHem)
                    End If
                End If
                ' Same hem-shape choice as the front, applied to the local centre back hem and the
                ' side hem.
                Select Case giGarmentType
                    Case gtDress
                        If udtStyle.ULength = 4 Then
                            SkirtBackHemShapes(dpBHem, BSideHem)
                        Else
                            Select Case udtStyleText.TrainStyle
                                Case "Cut On"
                                    CutOnTrainStraightBack(dpBHem, BSideHem)
                                Case Else
                                    SkirtBackHemShapes(dpBHem, BSideHem)
                            End Select
                        End If
                    Case Else
                        Select Case udtStyleText.TrainStyle
                            Case "Cut On"
                                CutOnTrainStraightBack(dpBHem, BSideHem)
                            Case Else
                                SkirtBackHemShapes(dpBHem, BSideHem)
                        End Select
                End Select
                ' A dress draws the back kick pleat only as the lower component, flag 5. Other
                ' garment types draw it whenever BKickPleat is set. Either way it is placed by the
                ' side hem Y.
                Select Case giGarmentType
                    Case gtDress
                        If giComponentFlag = 5 Then
                            If udtStyle.BKickPleat Then
                                Call DrawBackKickPleat(BSideHem.Y)
                            End If
                        End If
                    Case Else
                        If udtStyle.BKickPleat Then
                            Call DrawBackKickPleat(BSideHem.Y)
                        End If
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Side-placket variant. The side seam is replaced by a vent from waist to hem. FSideWaist is
    ''' ByVal, so the caller's point is left alone. The layer is always the upper front one. The
    ''' side hip is put straight below the waist, and a marking joins the waist to the side hem
    ''' before the vent and hem shapes are drawn.
    ''' </summary>
    Friend Sub SheathStraightSkirtFrontForSidePlacket(ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        FSideHip.X = FSideWaist.X
        FSideHip.Y = -udtSetting.HipDepth
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        Call DrawMarkings(FSideWaist, FSideHem)
        Call DrawFrontSideVent(FSideHem.Y, FSideWaist, FSideHip, FSideHem, lyUFront, colUFront)
        Call SkirtFrontHemShapes(CfHem, FSideHem)
        If udtStyle.FKickPleat Then
            Call DrawFrontKickPleat(0)
        End If
    End Sub
    ''' <summary>
    ''' Back side-placket variant. Unlike the front version, BSideHip.Y is not set here, so the hip
    ''' depth is whatever the module field already holds when the hemline is calculated.
    ''' </summary>
    Friend Sub SheathStraightSkirtBackForSidePlacket(ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        BSideHip.X = BSideWaist.X
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DrawMarkings(BSideWaist, BSideHem)
        Call DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, lyUBack, colUBack)
        Call SkirtBackHemShapes(CbHem, BSideHem)
        If udtStyle.BKickPleat Then
            Call DrawBackKickPleat(BSideHem.Y)
        End If
    End Sub
    ''' <summary>
    ''' Draws a flared plain front side seam and hem. When called from DrawSheathFrontSkirt, the
    ''' three point parameters are the module fields of the same names passed ByRef, so FSideHem is
    ''' rewritten in place. FlareDepth decides where flaring starts: 0 at the waist, less than
    ''' HipDepth partway down the hip curve, equal to it at the hip, greater than it at a point
    ''' below the hip.
    ''' </summary>
    Friend Sub SheathFlaredSkirtFront(ByRef CfHem As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim dNeckOffset, dNeckAngle As Double
        ' GetExtensions supplies dNeckOffset, which is used further down when FNeckline is 29.
        Call GetExtensions(dNeckOffset, dNeckAngle)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select
        ' Flare from the waist. INCHtoRAD turns HemFlare into an angle over the waist-to-hem leg,
        ' and LinePt swings the hem end about the side waist by that angle, with the leg's own
        ' length passed as the distance. The front piece turns by -dAngle and the right side piece
        ' by +dAngle, so both flare away from centre front.
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0 'Front Piece
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Case 1 'Right Side Piece
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    Call LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
            End Select
            If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0 'Front Piece
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1 'Right Side Piece
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            Call AddLineBP(FMidHip, FSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0 'Front Piece
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    Call LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1 'Right Side Piece
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    Call LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            Call AddLineBP(FSideHip, FSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)
            Call AddLineBP(FSideHip, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0 'Front Piece
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1 'Right Side Piece
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select
            Call AddLineBP(FMidHip, FSideHem)
        End If
        ' TrainStyle is compared as a number here, while the straight routines test its text.
        ' Without a train, the hem is a curve from CfHem through a guide point 3 from centre front
        ' to the side hem: to the left for the front piece, to the right for the right side piece.
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredFront(CfHem, FSideHip, FSideHem)
            Case Else
                Select Case giFBodySide
                    Case 0 'Front Piece
                        dpP1.X = CfHem.X - 3
                        dpP1.Y = CfHem.Y
                        Call DrawHemlineCurve(CfHem, dpP1, FSideHem)
                        ' Only the front piece records gdFHemline, as the hem arc length plus
                        ' gdFHemlineExt. The right side piece leaves that global as it was.
                        gdFHemline = (LENGTHOFARC(CfHem, dpP1, FSideHem)) + gdFHemlineExt
                    Case 1 'Right Side Piece
                        dpP1.X = CfHem.X + 3
                        dpP1.Y = CfHem.Y
                        Call DrawHemlineCurve(CfHem, dpP1, FSideHem)
                End Select
                ' Neckline style 29 draws a line from (dNeckOffset, 0) down to the centre front
                ' hem.
                If udtStyle.FNeckline = 29 Then
                    dpP0.X = dNeckOffset
                    dpP0.Y = 0
                    Call AddLineBP(dpP0, CfHem)
                End If
                ' The hem allowance for the flared front is drawn only when a seam allowance is
                ' set. It is built from the side waist, the swung side hem and the centre front
                ' hem level.
                If udtSetting.SeamAll > 0 Then
                    Call DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, CfHem.Y)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathFlaredSkirtFront, with the turn signs reversed because the back
    ''' piece extends to the right of centre back. Both back pieces record gdBHemline, and the back
    ''' kick pleat is placed at the centre back hem level. It has no neckline extension step.
    ''' </summary>
    Friend Sub SheathFlaredSkirtBack(ByRef CbHem As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select
        ' The back piece turns by +dAngle and the left side piece by -dAngle, so both flare away
        ' from centre back.
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0 'back Piece
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Case 1 'Left Side Piece
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    Call LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
            End Select
            If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BMidHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0 'back Piece
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)

                Case 1 'Left Side Piece
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            Call AddLineBP(BMidHip, BSideHem)
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0 'back Piece
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1 'Left Side Piece
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    Call LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            Call AddLineBP(BSideHip, BSideHem)
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)
            Call AddLineBP(BSideHip, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0 'Back Piece
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1 'Left Side Piece
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select
            Call AddLineBP(BMidHip, BSideHem)
        End If
        Select Case udtStyle.TrainStyle
            Case 1
                CutOnTrainFlaredBack(CbHem, BSideHip, BSideHem)
            Case Else
                Select Case giBBodySide
                    Case 0 'back Piece
                        ' The hem curve guide sits 3 to the right of centre back for the back
                        ' piece and 3 to the left for the left side piece.
                        dpP1.X = CbHem.X + 3
                        dpP1.Y = CbHem.Y
                        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
                        gdBHemline = (LENGTHOFARC(CbHem, dpP1, BSideHem)) + gdBHemlineExt
                    Case 1 'Left Side Piece
                        dpP1.X = CbHem.X - 3
                        dpP1.Y = CbHem.Y
                        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
                        gdBHemline = (LENGTHOFARC(CbHem, dpP1, BSideHem)) + gdBHemlineExt
                End Select
                If udtSetting.SeamAll > 0 Then
                    Call DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
                End If
                If udtStyle.BKickPleat Then
                    Call DrawBackKickPleat(CbHem.Y)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Draws the side-front panel of a princess-seamed straight front: the side seam from waist to
    ''' hem and the panel's hem. The lower dart point moves up when the hem is short. DartPoint
    ''' supplies the dart's X, and from it come the lower dart end FLDartPoint and the panel's
    ''' centre hem FCenterHem, both handed to the princess hem-shape routine.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtFront(ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim dpFHem As New modStructures.Point2d
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                Call SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, lyUFront, colUFront)
            Case Else
                ' WaistFit 3 puts the hip and hem straight below the side waist, with FSideHem
                ' starting at Y 0 for the hemline calculation. Otherwise the hip lies FHip out
                ' from centre front, and FSideHem keeps its earlier value until the calculation
                ' runs.
                If udtStyle.WaistFit = 3 Then
                    FSideHip.X = FSideWaist.X
                    FSideHip.Y = -udtSetting.HipDepth
                    FSideHem.X = FSideWaist.X
                    FSideHem.Y = 0
                Else
                    ' Construction of Front Hip Line
                    FSideHip.X = -FHip
                    FSideHip.Y = -udtSetting.HipDepth
                End If
                CalcFrontSkirtHemline(dpFHem, FSideHip, FSideHem)
                ' Getting the Intersection of Hemline with the Dart Line
                FLDartPoint.X = DartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
                ' Only a dress of ULength 4 reads FWaistStyle. Every other case, and style 1, puts
                ' the panel's centre hem at the dart X on the hem line. If that hem lies above the
                ' dart end, the dart end moves to 0.5 above the hem. Example: LFDartLength 5 and a
                ' hem Y of -4 put the dart end at -3.5.
                If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                    ' Controlling WaistLine style at FRONT
                    Select Case udtStyle.FWaistStyle
                        Case 1
                            FCenterHem.X = FLDartPoint.X
                            FCenterHem.Y = dpFHem.Y
                            If dpFHem.Y > -udtSetting.LFDartLength Then
                                FLDartPoint.Y = dpFHem.Y + 0.5
                            End If
                        Case 2, 3
                            ' Getting Point of Intersection of Compare Point Line and Dart Line
                            Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, dpFHem, FSideHem, FDartPt)
                            ' For waist styles 2 and 3, GetFrontDartPointHemInt supplies FDartPt
                            ' and sets gbFDartHemInt. The dart end is raised to 0.5 above FDartPt
                            ' only when that flag is set.
                            FCenterHem.X = FLDartPoint.X
                            FCenterHem.Y = FDartPt.Y
                            If gbFDartHemInt Then
                                FLDartPoint.Y = FDartPt.Y + 0.5
                            End If
                    End Select
                Else
                    FCenterHem.X = FLDartPoint.X
                    FCenterHem.Y = dpFHem.Y
                    If dpFHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = dpFHem.Y + 0.5
                    End If
                End If
                ' Side-front layer. A dress of ULength 4 uses the upper side-front layer, other
                ' dresses the lower one, and all other garment types the upper one.
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Else
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                    Case Else
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                ' Same four-way depth test as the plain front, always in the front piece
                ' orientation. CalcFrontSideHemInt runs for every waist fit in the first and third
                ' cases, not only for fitted waists.
                If FSideHem.Y >= -udtSetting.LFDartLength Then
                    CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                Call AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ElseIf FSideHem.Y = -udtSetting.HipDepth Then
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                Call AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ElseIf FSideHem.Y > -udtSetting.HipDepth Then
                    CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                Call AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    End If
                Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            Call AddLineBP(FSideWaist, FSideHip)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                Call AddLineBP(FSideWaist, FSideHip)
                            Else
                                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                            End If
                        End If
                    Else
                        Call AddLineBP(FSideWaist, FSideHip)
                    End If
                    If udtStyle.SsBoxPleat Then
                        Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                    Else
                        Call AddLineBP(FSideHip, FSideHem)
                    End If
                End If
                ' The seated-figure crotch tuck is split across the two pieces. The centre part, a
                ' dart centre line plus markings 0.5 above and 0.5 below the hip line between
                ' centre front and the dart, goes on the front layer. The layer is then switched
                ' back to side-front for the tuck itself, from the dart to the side hip.
                If udtMeas.SeatedFigure And Not udtStyle.ULength = 4 Then
                    If udtSetting.FinLength > (udtSetting.HipDepth + 4) Then
                        Select Case giGarmentType
                            Case gtDress
                                Select Case udtStyle.ULength
                                    Case 4
                                        gActiveCAD.SetLayer(-1, lyUFront)
                                        gActiveCAD.SetColor(-1, colUFront)
                                    Case Else
                                        gActiveCAD.SetLayer(-1, lyLFront)
                                        gActiveCAD.SetColor(-1, colLFront)
                                End Select
                            Case Else
                                gActiveCAD.SetLayer(-1, lyUFront)
                                gActiveCAD.SetColor(-1, colUFront)
                        End Select
                        dpP0.X = 0
                        dpP0.Y = FSideHip.Y
                        dpP1.X = FLDartPoint.X
                        dpP1.Y = FSideHip.Y
                        Call DrawDartCenter(dpP0, dpP1)
                        dpP0.X = FLDartPoint.X
                        dpP0.Y = FSideHip.Y + 0.5
                        dpP1.X = 0
                        dpP1.Y = FSideHip.Y + 0.5
                        Call DrawMarkings(dpP0, dpP1)
                        dpP0.X = FLDartPoint.X
                        dpP0.Y = FSideHip.Y - 0.5
                        dpP1.X = 0
                        dpP1.Y = FSideHip.Y - 0.5
                        Call DrawMarkings(dpP0, dpP1)
                        Select Case giGarmentType
                            Case gtDress
                                Select Case udtStyle.ULength
                                    Case 4
                                        gActiveCAD.SetLayer(-1, lyUSFront)
                                        gActiveCAD.SetColor(-1, colUSFront)
                                    Case Else
                                        gActiveCAD.SetLayer(-1, lyLSFront)
                                        gActiveCAD.SetColor(-1, colLSFront)
                                End Select
                            Case Else
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                        End Select
                        dpP0.X = FLDartPoint.X
                        dpP0.Y = FSideHip.Y
                        Call DrawSkirtCrotchTuck(dpP0, FSideHip)
                    End If
                End If
                ' A dress of ULength 4 always gets the princess hem shapes. A dress with
                ' TrainStyle 1 gets the cut-on train and hem shapes only when ULength is 3; other
                ' lengths with TrainStyle 1 draw no hem shape here. Non-dresses with TrainStyle 1
                ' always draw the train before the hem shapes.
                Select Case giGarmentType
                    Case gtDress
                        If udtStyle.ULength = 4 Then
                            Call SkirtFrontPrincessHemShapes(dpFHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                        Else
                            Select Case udtStyle.TrainStyle
                                Case 1
                                    If giGarmentType = gtDress And udtStyle.ULength = 3 Then
                                        Call CutOnTrainPrincessFront(dpFHem, FCenterHem, FSideHem)
                                        Call SkirtFrontPrincessHemShapes(dpFHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                                    End If
                                Case Else
                                    Call SkirtFrontPrincessHemShapes(dpFHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                            End Select
                        End If
                    Case Else
                        Select Case udtStyle.TrainStyle
                            Case 1
                                Call CutOnTrainPrincessFront(dpFHem, FCenterHem, FSideHem)
                                Call SkirtFrontPrincessHemShapes(dpFHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                            Case Else
                                Call SkirtFrontPrincessHemShapes(dpFHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessStraightSkirtFront. Its first parameter is the caller's
    ''' dart point itself, so the Y set here, the dart length or 0.5 above a short hem, stays in the
    ''' caller's point after return.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtBack(ByRef BLDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim dpBHem As New modStructures.Point2d
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, lyUBack, colUBack)
            Case Else
                ' WaistFit 3 puts hip and hem straight below the side waist. Otherwise the hip
                ' sits BHip to the right of centre back.
                If udtStyle.WaistFit = 3 Then
                    BSideHip.X = BSideWaist.X
                    BSideHip.Y = -udtSetting.HipDepth
                    BSideHem.X = BSideWaist.X
                    BSideHem.Y = 0
                Else
                    ' Construction of Back Hip Line
                    BSideHip.X = -(gdBodyWidth - BHip)
                    BSideHip.Y = -udtSetting.HipDepth
                End If
                ' The hemline and kick pleat are handled together here, before the dart is
                ' adjusted. A lower dress component, flag 5, draws the kick pleat at 0 unless
                ' LStyle is 6. Dress flags 1 to 3 only compute the hemline. Other garment types
                ' switch to the upper back layer and place the pleat at the side hem Y.
                Select Case giGarmentType
                    Case gtDress
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                CalcBackSkirtHemline(dpBHem, BSideHip, BSideHem)
                            Case 5
                                CalcBackSkirtHemline(dpBHem, BSideHip, BSideHem)
                                If Not udtStyle.LStyle = 6 Then
                                    If udtStyle.BKickPleat Then
                                        Call DrawBackKickPleat(0)
                                    End If
                                End If
                        End Select
                    Case Else
                        CalcBackSkirtHemline(dpBHem, BSideHip, BSideHem)
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                        If udtStyle.BKickPleat Then
                            Call DrawBackKickPleat(BSideHem.Y)
                        End If
                End Select
                ' Getting the Intersection of Hemline with the Dart Line
                BLDartPoint.X = BLDartPoint.X
                BLDartPoint.Y = -udtSetting.LBDartLength
                ' For the back, the dart-and-hem intersection is found from WaistLeftDart, where
                ' the front uses WaistRightDart. Otherwise the rules for raising the dart end are
                ' the same as at the front.
                If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                    ' Controlling WaistLine style at BACK
                    Select Case udtStyle.BWaistStyle
                        Case 1
                            BCenterHem.X = BLDartPoint.X
                            BCenterHem.Y = dpBHem.Y
                            If dpBHem.Y > -udtSetting.LBDartLength Then
                                BLDartPoint.Y = dpBHem.Y + 0.5
                            End If
                        Case 2, 3
                            ' Getting Point of Intersection of Compare Point Line and Dart Line
                            Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, dpBHem, BSideHem, BDartPt)
                            BCenterHem.X = BLDartPoint.X
                            BCenterHem.Y = BDartPt.Y
                            If gbBDartHemInt Then
                                BLDartPoint.Y = BDartPt.Y + 0.5
                            End If
                    End Select
                Else
                    BCenterHem.X = BLDartPoint.X
                    BCenterHem.Y = dpBHem.Y
                    If dpBHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = dpBHem.Y + 0.5
                    End If
                End If
                ' The layer is switched to side-back before the side seam is drawn, using the same
                ' rule as the front side panel.
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 4
                                gActiveCAD.SetLayer(-1, lyUSBack)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case Else
                                gActiveCAD.SetLayer(-1, lyLSBack)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                    Case Else
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select
                ' Same four-way depth test on LBDartLength and HipDepth. In the first case the
                ' line-or-arc choice applies to every waist fit, and the comparisons are mirrored
                ' from the front because the back side lies to the right of the dart.
                If BSideHem.Y >= -udtSetting.LBDartLength Then
                    CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X > BSideHem.X Then
                            Call AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                Call AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                    End If
                ElseIf BSideHem.Y = -udtSetting.HipDepth Then
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X > BSideHem.X Then
                            Call AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                Call AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                    End If
                ElseIf BSideHem.Y > -udtSetting.HipDepth Then
                    CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X > BSideHem.X Then
                            Call AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                Call AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                    End If
                Else
                    ' Below the hip, a straight line is drawn when the waist X exceeds the hip X
                    ' or the waist fit is 3; otherwise an arc through a guide 0.25 above the hip.
                    ' There is no 0.1 tolerance here.
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    If BSideWaist.X > dpP1.X Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        If udtStyle.WaistFit = 3 Then
                            Call AddLineBP(BSideWaist, BSideHip)
                        Else
                            Call AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    End If
                    ' Marking of Side Hip of Back for Front Hip Line of Front
                    dpP1.X = BSideHip.X - 0.25
                    dpP1.Y = BSideHip.Y
                    ' DrawNotch marks the side hip with a tick 0.25 to the left of BSideHip.
                    Call DrawNotch(BSideHip, dpP1)
                    If udtStyle.SsBoxPleat Then
                        Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
                    Else
                        Call AddLineBP(BSideHip, BSideHem)
                    End If
                End If
                Select Case giGarmentType
                    Case gtDress
                        If udtStyle.ULength = 4 Then
                            Call SkirtBackPrincessHemShapes(dpBHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                        Else
                            Select Case udtStyle.TrainStyle
                                Case 1
                                    If giGarmentType = gtDress And udtStyle.ULength = 3 Then
                                        Call CutOnTrainPrincessBack(dpBHem, BCenterHem, BSideHem)
                                        Call SkirtBackPrincessHemShapes(dpBHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                                    End If
                                Case Else
                                    ' A yoked dress of ULength 3 with no train draws no back hem
                                    ' shape here.
                                    If giGarmentType = gtDress And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
                                        ' do Nothing
                                    Else
                                        Call SkirtBackPrincessHemShapes(dpBHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                                    End If
                            End Select
                        End If
                    Case Else
                        Select Case udtStyle.TrainStyle
                            Case 1
                                Call CutOnTrainPrincessBack(dpBHem, BCenterHem, BSideHem)
                                Call SkirtBackPrincessHemShapes(dpBHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                            Case Else
                                Call SkirtBackPrincessHemShapes(dpBHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws a flared princess front in two panels: the side-front gore first on the side-front
    ''' layer, then the centre front panel on the front layer. Each flared seam turns by the angle
    ''' for a third of HemFlare. Any exception is passed to GeneralError with this routine's name
    ''' and not rethrown, so a failure stops drawing partway and the caller carries on.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim SideHemHip As New modStructures.Point2d
        Dim SideHemDart As New modStructures.Point2d
        Try
            ' FrontFinLength starts at -FinLength and is lowered by CfExtension once the hemline
            ' is computed, so both panel hems sit below the plain finished length by that
            ' extension. Example: FinLength 24 and CfExtension 1 give -25.
            FrontFinLength = -udtSetting.FinLength
            FLDartPoint.X = DartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            ' The side hem is reset to (-FHip, 0) so the hemline calculation starts from a known
            ' point on the hip width.
            FSideHem.X = -FHip
            FSideHem.Y = 0
            'Front Flared Princess Skirt
            Select Case giGarmentType
                Case gtSloper, gtTop, gtJacket, gtSheath
                    gActiveCAD.SetLayer(-1, lyUSFront)
                    gActiveCAD.SetColor(-1, colUSFront)
                Case gtDress, gtSkirt
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, lyUSFront)
                            gActiveCAD.SetColor(-1, colUSFront)
                        Case 5
                            gActiveCAD.SetLayer(-1, lyLSFront)
                            gActiveCAD.SetColor(-1, colLSFront)
                    End Select
            End Select
            ' Getting the Hemline
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            FrontFinLength = FrontFinLength - udtSetting.CfExtension
            SideFrontHem.X = FLDartPoint.X
            SideFrontHem.Y = FrontFinLength
            ' If the extended hem is at or above the dart end, the dart end rises by 0.5. Example:
            ' a dart end at -5 with a hem at -4 becomes -4.5.
            If SideFrontHem.Y >= FLDartPoint.Y Then
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If
            ' FlareDepth 0 gives no hip curve. The side seam is a straight line from the waist,
            ' swung by -dAngle, and the gore's dart edge is swung the other way, +dAngle, from the
            ' dart end. SideHemDart records where each dart edge starts to flare.
            If udtSetting.FlareDepth = 0 Then
                ' Straight (not flared at all)
                SideHemDart.X = FLDartPoint.X
                SideHemDart.Y = FLDartPoint.Y
                SideHemHip.X = FSideWaist.X
                SideHemHip.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                ' For dresses, the upper dart leg from the waist to the dart end is not drawn by
                ' these routines.
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistLeftDart, FLDartPoint)
                End If
                Call FilledRectangleMarking(FLDartPoint)
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(SideHemDart, SideFrontHem)
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                SideHemDart.X = FLDartPoint.X
                SideHemDart.Y = FLDartPoint.Y
                'locates Point of Intersection of HipLine and FlareDepth Line
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, SideHemHip)
                'Construction of Hem Line
                dpP1.X = SideHemHip.X
                dpP1.Y = SideHemHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, SideHemHip)
                dpP1.X = SideHemHip.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(SideHemHip, dpP1)
                Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(SideHemHip, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideHemDart.X = FLDartPoint.X
                    SideHemDart.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                    Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else
                    SideHemDart.X = FLDartPoint.X
                    SideHemDart.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                    Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                SideHemDart.X = FLDartPoint.X
                SideHemDart.Y = -udtSetting.LFDartLength
                SideHemHip.X = FSideHip.X
                SideHemHip.Y = FSideHip.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = SideHemHip.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(SideHemHip, dpP1)
                Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(SideHemHip, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideHemDart.Y = FSideHip.Y
                    LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                    Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                    End If
                    Call AddLineBP(FLDartPoint, SideHemDart)
                    Call AddLineBP(SideHemDart, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else
                    SideHemDart.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                    Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, SideHemHip)
                Call AddLineBP(FSideHip, SideHemHip)
                dpP1.X = SideHemHip.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(SideHemHip, dpP1)
                Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(SideHemHip, FSideHem)
                Call AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                SideHemDart.X = FLDartPoint.X
                SideHemDart.Y = SideHemHip.Y
                Call AddLineBP(FLDartPoint, SideHemDart)
                LegLength = LINELENGTH(SideHemDart, SideFrontHem)
                Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(SideHemDart, SideFrontHem)
            End If
            ' The gore's hem is a curve from the side hem through a guide 3 to the left of
            ' SideFrontHem, at the hem level.
            dpP1.X = SideFrontHem.X - 3
            dpP1.Y = FrontFinLength
            Call DrawHemlineCurve(FSideHem, dpP1, SideFrontHem)
            ' The total starts with the side-front gore arc and the front extension. The straight
            ' centre hem is added below when it is drawn.
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdFHemlineExt
            ' The layer is switched to the front panel's layer before the centre panel's dart edge
            ' is drawn.
            Select Case giGarmentType
                Case gtSloper, gtTop, gtJacket, gtSheath
                    gActiveCAD.SetLayer(-1, lyUFront)
                    gActiveCAD.SetColor(-1, colUFront)
                Case gtDress, gtSkirt
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, lyUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                        Case 5
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                    End Select
            End Select
            ' Centre panel. With FlareDepth 0, or a flare starting no lower than the dart end, the
            ' panel's dart edge runs from the dart end to FCenterHem, turned by -dAngle, opposite
            ' to the gore's edge. Deeper flares first drop straight to SideHemDart, left by the
            ' gore, so both sides of the seam start flaring at the same depth. dAngle is the value
            ' computed for the gore.
            If udtSetting.FlareDepth = 0 Then
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistRightDart, FLDartPoint)
                End If
                Call FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FLDartPoint, FCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistRightDart, FLDartPoint)
                End If
                Call FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FLDartPoint, FCenterHem)
            Else
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistRightDart, FLDartPoint)
                End If
                Call FilledRectangleMarking(FLDartPoint)
                'Hem
                Call AddLineBP(FLDartPoint, SideHemDart)
                FCenterHem.X = SideHemDart.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(SideHemDart, FCenterHem)
                Call LinePt(SideHemDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(SideHemDart, FCenterHem)
            End If
            ' With a cut-on train, the train routine takes over the centre hem, and gdFHemline
            ' keeps only the gore arc and extension. Otherwise a straight centre hem is drawn and
            ' its length is added to the total.
            If udtStyle.TrainStyle = 1 Then
                Call CutOnTrainFlaredPrincessFront(CfHem, FCenterHem, SideFrontHem, SideHemDart, SideHemHip, FSideHem)
            Else
                dpP1.X = CfHem.X - 0.25
                dpP1.Y = CfHem.Y
                Call DrawHemline(CfHem, FCenterHem)
                gdFHemline = gdFHemline + LINELENGTH(CfHem, FCenterHem)
                If udtSetting.SeamAll > 0 Then
                    Call DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, SideHemHip, FCenterHem, SideFrontHem, FSideHem, FrontFinLength)
                End If
            End If
        Catch ex As Exception
            ' Only the method name and the exception are passed to GeneralError.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessFlaredSkirtFront, with the turn signs reversed and filled
    ''' circles instead of rectangles at the dart end. BSideHem is not reset before the hemline
    ''' calculation, so it starts from whatever the module field holds. Exceptions go to
    ''' GeneralError as at the front.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim SideHemHip As New modStructures.Point2d
        Dim SideHemDart As New modStructures.Point2d
        Try
            BackFinLength = -udtSetting.FinLength
            BLDartPoint.X = BUDartPoint.X
            BLDartPoint.Y = -udtSetting.LBDartLength
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
            'Back Flared Princess Skirt
            Select Case giGarmentType
                Case gtSloper, gtTop, gtJacket, gtSheath
                    gActiveCAD.SetLayer(-1, lyUSBack)
                    gActiveCAD.SetColor(-1, colUSBack)
                Case gtDress, gtSkirt
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, lyUSBack)
                            gActiveCAD.SetColor(-1, colUSBack)
                        Case 5
                            gActiveCAD.SetLayer(-1, lyLSBack)
                            gActiveCAD.SetColor(-1, colLSBack)
                    End Select
            End Select
            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            ' Getting the Hemline
            BackFinLength = BackFinLength - udtSetting.CbExtension
            SideBackHem.X = BLDartPoint.X
            SideBackHem.Y = BackFinLength
            If SideBackHem.Y >= BLDartPoint.Y Then
                BLDartPoint.Y = BLDartPoint.Y + 0.5
            End If
            ' The same four FlareDepth cases as the front, with the side seam turned by +dAngle
            ' and the gore's dart edge by -dAngle.
            If udtSetting.FlareDepth = 0 Then
                ' Straight (not flared at all)
                SideHemDart.X = BLDartPoint.X
                SideHemDart.Y = BLDartPoint.Y
                SideHemHip.X = BSideWaist.X
                SideHemHip.Y = BSideWaist.Y
                dpP1.X = BSideWaist.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistRightDart, BLDartPoint)
                End If
                Call FilledCircleMarking(BLDartPoint)
                LegLength = LINELENGTH(BSideHem, BSideWaist)
                Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
                LegLength = LINELENGTH(SideHemDart, SideBackHem)
                Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(SideHemDart, SideBackHem)
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                SideHemDart.X = BLDartPoint.X
                SideHemDart.Y = BLDartPoint.Y
                'locates Point of Intersection of HipLine and FlareDepth Line
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, SideHemHip)
                'Construction of Hem Line
                dpP1.X = SideHemHip.X
                dpP1.Y = SideHemHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, SideHemHip)
                dpP1.X = SideHemHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(SideHemHip, dpP1)
                Call LinePt(SideHemHip, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(SideHemHip, BSideHem)
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    SideHemDart.X = BLDartPoint.X
                    SideHemDart.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideBackHem)
                    Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistRightDart, BLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                Else
                    SideHemDart.X = BLDartPoint.X
                    SideHemDart.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideBackHem)
                    Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistRightDart, BLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = BSideHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BSideHip, dpP1)
                Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(BSideHip, BSideHem)
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    SideHemDart.X = BLDartPoint.X
                    SideHemDart.Y = BSideHip.Y
                    LegLength = LINELENGTH(SideHemDart, SideBackHem)
                    Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistRightDart, BLDartPoint)
                    End If
                    Call AddLineBP(BLDartPoint, SideHemDart)
                    Call AddLineBP(SideHemDart, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                Else
                    SideHemDart.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(SideHemDart, SideBackHem)
                    Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                    If giGarmentType <> gtDress Then
                        Call AddLineBP(WaistRightDart, BLDartPoint)
                    End If
                    Call AddLineBP(SideHemDart, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, SideHemHip)
                Call AddLineBP(BSideHip, SideHemHip)
                dpP1.X = SideHemHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(SideHemHip, dpP1)
                Call LinePt(SideHemHip, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(SideHemHip, BSideHem)
                Call AddLineBP(WaistRightDart, BLDartPoint)
                Call FilledCircleMarking(BLDartPoint)
                SideHemDart.X = BLDartPoint.X
                SideHemDart.Y = SideHemHip.Y
                Call AddLineBP(BLDartPoint, SideHemDart)
                LegLength = LINELENGTH(SideHemDart, SideBackHem)
                Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(SideHemDart, SideBackHem)
            End If
            ' The side-back gore's hem curve uses a guide 3 to the right of SideBackHem at the
            ' back hem level.
            dpP1.X = SideBackHem.X + 3
            dpP1.Y = BackFinLength
            Call DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
            ' The back total starts with the side-back gore arc and gdBHemlineExt. The centre back
            ' hem length gdHemLength is added once it is measured at the end of this routine.
            gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdBHemlineExt
            Select Case giGarmentType
                Case gtSloper, gtTop, gtJacket, gtSheath
                    gActiveCAD.SetLayer(-1, lyUBack)
                    gActiveCAD.SetColor(-1, colUBack)
                Case gtDress, gtSkirt
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, lyUBack)
                            gActiveCAD.SetColor(-1, colUBack)
                        Case 5
                            gActiveCAD.SetLayer(-1, lyLBack)
                            gActiveCAD.SetColor(-1, colLBack)
                    End Select
            End Select
            ' Centre back panel, mirrored from the front: its dart edge turns by +dAngle. Deep
            ' flares first drop straight to SideHemDart, whose Y is left from the gore step.
            If udtSetting.FlareDepth = 0 Then
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistLeftDart, BLDartPoint)
                End If
                Call FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(BLDartPoint, BCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistLeftDart, BLDartPoint)
                End If
                Call FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(BLDartPoint, BCenterHem)
            Else
                If giGarmentType <> gtDress Then
                    Call AddLineBP(WaistLeftDart, BLDartPoint)
                End If
                Call FilledCircleMarking(BLDartPoint)
                'hemLine
                SideHemDart.X = BLDartPoint.X
                Call AddLineBP(BLDartPoint, SideHemDart)
                BCenterHem.X = SideHemDart.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(SideHemDart, BCenterHem)
                Call LinePt(SideHemDart, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(SideHemDart, BCenterHem)
            End If
            If udtStyle.TrainStyle = 1 Then
                Call CutOnTrainFlaredPrincessBack(CbHem, BCenterHem, SideBackHem, SideHemDart, SideHemHip, BSideHem)
            Else
                ' CbHem is moved to centre back at the extended hem level, replacing the point the
                ' hemline calculation filled, before the centre back hem is drawn and measured.
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength
                dpP1.X = CbHem.X + 0.25
                dpP1.Y = BackFinLength - 0.05
                Call DrawHemline(CbHem, BCenterHem)
                ' This is the only place in this module that assigns gdHemLength. The guide point
                ' sits 0.25 in from centre back and 0.05 below the hem, so the measured arc is
                ' nearly the straight centre-back hem.
                gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)
                gdBHemline = gdBHemline + gdHemLength
                If udtSetting.SeamAll > 0 Then
                    Call DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, SideHemHip, BCenterHem, SideBackHem, BSideHem, BackFinLength)
                End If
            End If
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a straight front skirt below a waist whose dart has been turned by dAngle. The side
    ''' hip, its guide and, for long skirts, the side hem are turned about FUDartPoint by -dAngle
    ''' before the side seam is drawn. The hem is then drawn in two parts either side of the dart,
    ''' using the global dart-hem points gdpRightDartInt1 and gdpLeftDartInt1.
    ''' </summary>
    Friend Sub SheathStraightSkirtForWaist(ByRef FUDartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d)
        Dim dpZero As New modStructures.Point2d
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        ' GetWaist and GetHip fill the module fields FWaist, BWaist, FHip and BHip. This routine
        ' has no FHip parameter, so the hip width below is the one fetched here.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' For a dress the hem sits at HipDepth less RaiseWaist, and the hem allowance equals the
        ' seam allowance. Other garments use FinLength and HemWidth. Example: HipDepth 8 and
        ' RaiseWaist 2 put the hem at -6. HemAllowance is later read by SheathFlaredSkirtForWaist.
        If giGarmentType = gtDress Then
            FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
            FrontFinLength = -udtSetting.FinLength
        End If
        ' Construction of Front Hip Line
        If udtStyle.WaistFit = 3 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            SideHem.X = FSideWaist.X
            SideHem.Y = FrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            SideHem.X = -FHip
            SideHem.Y = FrontFinLength
        End If
        ' FWDart is the hip excess over the waist, less 0.75, spread over the torso darts.
        ' Example: FHip 10 and FWaist 7.5 give 1.75 for one dart, or 0.875 each for two. Dart
        ' counts other than 1 or 2 leave FWDart unchanged.
        Select Case udtStyle.NumFTorsoDarts
            Case 1
                FWDart = FHip - 0.75 - FWaist
            Case 2
                FWDart = (FHip - 0.75 - FWaist) / 2
        End Select
        ' Construction of Front Hem Line
        If FrontFinLength >= -udtSetting.LFDartLength Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            ' Controlling Curvature Size On Waist
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), SideHem)
            ' As in the plain front: a straight line when the waist lies further out than the
            ' turned hip or within 0.1 of it, otherwise an arc through the guide found on the arc.
            If FSideWaist.X < FSideHip.X Then
                Call AddLineBP(FSideWaist, SideHem)
            Else
                If System.Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, SideHem)
                Else
                    Call AddArcBP(FSideWaist, dpP1, SideHem)
                End If
            End If
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            ' Controlling Curvature Size On Waist
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), SideHem)
            If FSideWaist.X < FSideHip.X Then
                Call AddLineBP(FSideWaist, SideHem)
            Else
                If System.Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, SideHem)
                Else
                    Call AddArcBP(FSideWaist, dpP1, SideHem)
                End If
            End If
        Else
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LegLength = LINELENGTH(FUDartPoint, dpP1)
            Call LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            Call LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)
            'Controlling Curvature Size On Waist
            If FSideWaist.X < dpP1.X Then
                Call AddLineBP(FSideWaist, FSideHip)
            Else
                If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
            End If
            LegLength = LINELENGTH(FUDartPoint, SideHem)
            Call LinePt(FUDartPoint, SideHem, LegLength, -dAngle, SideHem)
            Call AddLineBP(FSideHip, SideHem)
        End If
        ' Start Dart points Marking on Front Hem Line
        dpZero.X = 0
        dpZero.Y = FrontFinLength
        ' The hem is drawn as two segments: from the right dart-hem point to centre front, and
        ' from the left dart-hem point to the side hem. gdFHemline adds the side segment, the dart
        ' point's distance from centre front (-FUDartPoint.X, positive because X is negative) and
        ' gdFHemlineExt. Example: a side segment of 5 and FUDartPoint.X of -3.5 with no extension
        ' give 8.5.
        Call DrawHemline(gdpRightDartInt1, dpZero)
        Call DrawHemline(gdpLeftDartInt1, SideHem)
        gdFHemline = LINELENGTH(gdpLeftDartInt1, SideHem) + -FUDartPoint.X + gdFHemlineExt
        ' Drawing of side seam allowance Lines
        If udtSetting.SeamAll > 0 Then
            ' Centre part of the hem allowance: a drop of HemAllowance at SeamAll beyond the right
            ' dart-hem point, then a line across to centre front.
            dpP0.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemline(dpP0, dpP1)
            dpP0.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemline(dpP0, dpP1)
            ' Moving the Hem Line to Right and Down
            Call Locate(gdpLeftDartInt1, SideHem, -udtSetting.SeamAll, gdpLeftDartInt1)
            Call Locate(SideHem, gdpLeftDartInt1, -udtSetting.SeamAll, SideHem)
            ' P0 and P1 are placed HemAllowance in from each end, then turned by gdRAngle in
            ' opposite senses about those ends, giving the lower corners of the allowance. The
            ' bottom and the two sides are drawn last.
            Call Locate(gdpLeftDartInt1, SideHem, HemAllowance, P0)
            Call Locate(SideHem, gdpLeftDartInt1, HemAllowance, P1)
            Call LinePt(gdpLeftDartInt1, P0, HemAllowance, gdRAngle, P0)
            Call LinePt(SideHem, P1, HemAllowance, -gdRAngle, P1)
            Call DrawHemline(P0, P1)
            ' End of Moving
            Call DrawHemline(gdpLeftDartInt1, P0)
            Call DrawHemline(SideHem, P1)
        End If
    End Sub
    ''' <summary>
    ''' Mirror of SheathStraightSkirtForWaist for the right side piece. Hip and hem lie at +FHip,
    ''' points turn by +dAngle, and the side comparisons are reversed. The hem and seam allowance
    ''' depend on FWaistStyle, and the module field SideHip is used instead of FSideHip.
    ''' </summary>
    Friend Sub SheathRightStraightSkirtForWaist(ByRef DartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d)
        Dim dpZero As New modStructures.Point2d
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        If giGarmentType = gtDress Then
            FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
            FrontFinLength = -udtSetting.FinLength
        End If
        ' Construction of Right Hip Line
        If udtStyle.WaistFit = 3 Then
            SideHip.X = FSideWaist.X
            SideHip.Y = -udtSetting.HipDepth
            SideHem.X = FSideWaist.X
            SideHem.Y = FrontFinLength
        Else
            SideHip.X = FHip
            SideHip.Y = -udtSetting.HipDepth
            SideHem.X = FHip
            SideHem.Y = FrontFinLength
        End If
        ' FWDart is computed as for the front piece, from the FHip and FWaist fetched above.
        Select Case udtStyle.NumFTorsoDarts
            Case 1
                FWDart = FHip - 0.75 - FWaist
            Case 2
                FWDart = (FHip - 0.75 - FWaist) / 2
        End Select
        ' Construction of Right Hem Line
        If FrontFinLength >= -udtSetting.LFDartLength Then
            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25
            LegLength = LINELENGTH(DartPoint, dpP1)
            Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, SideHip)
            Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
            ' Controlling Curvature Size On Waist
            Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
            Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength), SideHem)
            ' Right side X is positive, so a straight line is drawn when the waist X exceeds the
            ' turned hip X or is within 0.1 of it; otherwise an arc.
            If FSideWaist.X > SideHip.X Then
                Call AddLineBP(FSideWaist, SideHem)
            Else
                If System.Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, SideHem)
                Else
                    Call AddArcBP(FSideWaist, dpP1, SideHem)
                End If
            End If
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25
            LegLength = LINELENGTH(DartPoint, dpP1)
            Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, SideHip)
            Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
            ' Controlling Curvature Size On Waist
            Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength + 0.25), dpP1)
            Call LocatePtArc(FSideWaist, dpP1, SideHip, System.Math.Abs(FrontFinLength), SideHem)
            If FSideWaist.X > SideHip.X Then
                Call AddLineBP(FSideWaist, SideHem)
            Else
                If System.Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, SideHem)
                Else
                    Call AddArcBP(FSideWaist, dpP1, SideHem)
                End If
            End If
        Else
            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25
            LegLength = LINELENGTH(DartPoint, dpP1)
            Call LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)
            LegLength = LINELENGTH(DartPoint, SideHip)
            Call LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)
            ' Controlling Curvature Size On Waist
            If FSideWaist.X > dpP1.X Then
                Call AddLineBP(FSideWaist, SideHip)
            Else
                If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    Call AddLineBP(FSideWaist, SideHip)
                Else
                    Call AddArcBP(FSideWaist, dpP1, SideHip)
                End If
            End If
            LegLength = LINELENGTH(DartPoint, SideHem)
            Call LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)
            Call AddLineBP(SideHip, SideHem)
        End If
        ' Style 1 draws the split straight hem and records gdFHemline as the front piece does.
        ' Style 2 draws a line from the left dart-hem point to the side hem, plus an arc from the
        ' right dart-hem point to centre front at hem level, and does not set gdFHemline. Other
        ' styles draw no hem here.
        Select Case udtStyle.FWaistStyle
            Case 1
                dpZero.X = 0
                dpZero.Y = FrontFinLength
                Call DrawHemline(gdpRightDartInt1, dpZero)
                Call DrawHemline(gdpLeftDartInt1, SideHem)
                ' Getting the Length of Hem
                gdFHemline = LINELENGTH(gdpLeftDartInt1, SideHem) + -DartPoint.X + gdFHemlineExt
            Case 2
                dpZero.X = 0
                dpZero.Y = FrontFinLength
                Call AddLineBP(gdpLeftDartInt1, SideHem)
                ' Guide for the style 2 arc. It starts 0.25 left of the side hem and takes the
                ' point 0.25 along the arc from the right dart-hem point. If that point lands
                ' right of the dart-hem point, it is recomputed with -0.25. It is then lifted 0.1.
                dpP1.X = SideHem.X - 0.25
                dpP1.Y = SideHem.Y
                Call LocatePtArc(gdpRightDartInt1, dpP1, SideHem, 0.25, dpP1)
                If dpP1.X > gdpRightDartInt1.X Then
                    Call LocatePtArc(gdpRightDartInt1, dpP1, SideHem, -0.25, dpP1)
                End If
                dpP1.Y = dpP1.Y + 0.1
                Call AddArcBP(gdpRightDartInt1, dpP1, dpZero)
        End Select
        ' Drawing of side seam allowance Lines of right hip
        If udtSetting.SeamAll > 0 Then
            ' Seam allowance is drawn only for style 1. It is mirrored from the front piece:
            ' offsets are +SeamAll and the corner turns are reversed. The global dart-hem point
            ' and SideHem are shifted in place as on the front.
            Select Case udtStyle.FWaistStyle
                Case 1
                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    Call DrawHemline(dpP0, dpP1)
                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - HemAllowance
                    Call DrawHemline(dpP0, dpP1)
                    ' Moving the Hem Line to Right and Down
                    Call Locate(gdpLeftDartInt1, SideHem, -udtSetting.SeamAll, gdpLeftDartInt1)
                    Call Locate(SideHem, gdpLeftDartInt1, -udtSetting.SeamAll, SideHem)
                    Call Locate(gdpLeftDartInt1, SideHem, HemAllowance, P0)
                    Call Locate(SideHem, gdpLeftDartInt1, HemAllowance, P1)
                    Call LinePt(gdpLeftDartInt1, P0, HemAllowance, -gdRAngle, P0)
                    Call LinePt(SideHem, P1, HemAllowance, gdRAngle, P1)
                    Call DrawHemline(P0, P1)
                    ' End of Moving
                    Call DrawHemline(gdpLeftDartInt1, P0)
                    Call DrawHemline(SideHem, P1)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Draws a flared side seam and curved hem below a turned-dart waist, for the front piece or
    ''' the right side piece. The flare angle comes from HemFlare over a vertical of length
    ''' udtMeas.Cf, not over the seam. The side hem is turned first about the dart point by the dart
    ''' angle, then about the side waist by that flare angle. BSideWaist is accepted but not drawn
    ''' here.
    ''' </summary>
    Friend Sub SheathFlaredSkirtForWaist(ByRef DartPoint As modStructures.Point2d, ByVal dAngle As Double, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal FHip As Double)
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        FrontFinLength = -udtSetting.FinLength
        ' The side hem starts at hip width, on the side matching the piece, at the finished
        ' length.
        Select Case giFBodySide
            Case 0 'Front Piece
                SideHem.X = -FHip
                SideHem.Y = FrontFinLength
            Case 1 'Right Side Piece
                SideHem.X = FHip
                SideHem.Y = FrontFinLength
        End Select
        ' Getting the Flare Angle of Front Waistline
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf
        dFlareAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
        ' Drawing of a Front Inseam of Slide
        dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        Call DrawHemline(dpP0, dpP1)
        ' Getting the End Point of Side Hemline
        Select Case giFBodySide
            Case 0 'Front Piece
                ' Front piece points turn by -dAngle and -dFlareAngle, the right side piece by the
                ' positive angles, so the flare goes away from centre front either way.
                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)
                Call LinePt(DartPoint, dpP0, LegLength, -dAngle, CenterHem)
                LegLength = LINELENGTH(DartPoint, SideHem)
                Call LinePt(DartPoint, SideHem, LegLength, -dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                Call LinePt(FSideWaist, SideHem, LegLength, -dFlareAngle, SideHem)
            Case 1 'Right Side Piece
                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(DartPoint, dpP0)
                LegLength = LINELENGTH(DartPoint, SideHem)
                Call LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                Call LinePt(FSideWaist, SideHem, LegLength, dFlareAngle, SideHem)
        End Select
        ' The hem curve ends at gdpLeftDartInt1, whatever that global holds when this routine
        ' runs.
        CenterHem.X = gdpLeftDartInt1.X
        CenterHem.Y = gdpLeftDartInt1.Y
        Call AddLineBP(FSideWaist, SideHem)
        Select Case giFBodySide
            Case 0 'Front Piece
                ' The curve guide P0 lies 0.25 up the side seam from the hem, then turned by
                ' gdRAngle about the hem end: negative for the front piece, positive for the right
                ' side piece.
                Call Locate(SideHem, FSideWaist, 0.25, P0)
                Call LinePt(SideHem, P0, 0.25, -gdRAngle, P0)
            Case 1 'Right Side Piece
                Call Locate(SideHem, FSideWaist, 0.25, P0)
                Call LinePt(SideHem, P0, 0.25, gdRAngle, P0)
        End Select
        Call DrawHemlineCurve(SideHem, P0, CenterHem)
        ' The hem total is the curve length plus the dart point's distance from centre front
        ' (-DartPoint.X) plus the extension. Example: a curve of 6 and DartPoint.X of -3 give 9
        ' before the extension.
        gdFHemline = (LENGTHOFARC(CenterHem, P0, SideHem)) + -DartPoint.X + gdFHemlineExt
        ' HemAllowance is not assigned in this routine. The value left by the last
        ' straight-for-waist routine is used for the allowance depth.
        If udtSetting.SeamAll > 0 Then
            ' Drawing of Right Dart Line
            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemline(dpP0, dpP1)
            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = DartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemline(dpP0, dpP1)
            ' Drawing of Hem and Side Seam Allowance
            Call LocatePtArc(CenterHem, P0, SideHem, HemAllowance, P1)
            Call LinePt(CenterHem, P1, HemAllowance, gdRAngle, P1)
            Call Locate(CenterHem, P1, udtSetting.SeamAll, P2)
            Call LinePt(CenterHem, P2, udtSetting.SeamAll, gdRAngle, P2)
            Call Locate(P1, CenterHem, udtSetting.SeamAll, P3)
            Call LinePt(P1, P3, udtSetting.SeamAll, -gdRAngle, P3)
            Call DrawHemline(P2, P3)
            ' dpP1 lies HemWidth beyond the side hem, away from the waist, and serves as the guide
            ' for the allowance curve. P4 and P0 sit SeamAll to the side of the side hem and of
            ' dpP1. The allowance is closed by the line P0 to P4 and a curve from P0 through dpP1
            ' to P3.
            Call Locate(SideHem, FSideWaist, -udtSetting.HemWidth, dpP1)
            Call Locate(SideHem, FSideWaist, udtSetting.SeamAll, P4)
            Call LinePt(SideHem, P4, udtSetting.SeamAll, gdRAngle, P4)
            Call Locate(dpP1, SideHem, udtSetting.SeamAll, P0)
            Call LinePt(dpP1, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call DrawHemline(P0, P4)
            Call DrawHemlineCurve(P0, dpP1, P3)
        End If
    End Sub
    ''' <summary>
    ''' Draws the outer side panel of a princess-panel straight front, from the side waist to the
    ''' hem, then hands every panel's points to SkirtFrontPrincessPanelHemShapes. Two dart lines are
    ''' involved, the front dart at FUDartPoint and the side dart at SideFUDartPoint. Each gets a
    ''' lower end at -LFDartLength.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtFront(ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FUDartPoint As modStructures.Point2d, ByRef SideFUDartPoint As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim dpFHem As New modStructures.Point2d
        Dim dp2 As New modStructures.Point2d
        ' Construction of Front Hip Line
        If udtStyle.WaistFit = 3 Then
            ' WaistFit 3 hangs hip and hem straight below the side waist, with the side hem
            ' starting at Y 0. Otherwise the hip lies FHip from centre front.
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = 0
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If
        ' Getting the Hemline
        Call CalcFrontSkirtHemline(dpFHem, FSideHip, FSideHem)
        FCenterHem.X = FUDartPoint.X
        ' Getting the Intersection of Hemline with the Dart Line
        FCenterHem.Y = dpFHem.Y
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        SideFLDartPoint.X = SideFUDartPoint.X
        SideFLDartPoint.Y = -udtSetting.LFDartLength
        ' dp2 marks the side dart at the hem level from the hemline calculation. It is captured
        ' before any branch below resets FSideHem.Y.
        dp2.X = SideFUDartPoint.X
        dp2.Y = FSideHem.Y
        ' The outer panel uses the side-side-front layer: the upper one for a dress of ULength 4
        ' and for non-dresses, the lower one for other dresses.
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 4
                        gActiveCAD.SetLayer(-1, lyUSSFront)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, lyLSSFront)
                        gActiveCAD.SetColor(-1, colLSSFront)
                End Select
            Case Else
                gActiveCAD.SetLayer(-1, lyUSSFront)
                gActiveCAD.SetColor(-1, colUSSFront)
        End Select
        ' Same four-way depth test as the plain front. For a non-dress whose ULength is not 4, the
        ' side hem Y is forced to -FinLength after the intersection step. In the case between the
        ' dart end and the hip, it is forced for every garment.
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                FSideHem.Y = -udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                FSideHem.Y = -udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            FSideHem.Y = -udtSetting.FinLength
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
            End If
        Else
            ' Below the hip, the seam curves to the side hip, or runs straight for a non-fitted
            ' waist. It then continues to the hem as a box pleat or a straight line.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                FSideHem.Y = -udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)
                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHip)
            End If
            If udtStyle.SsBoxPleat Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                Call AddLineBP(FSideHip, FSideHem)
            End If
        End If
        ' The hem-shape routine gets both dart lines' lower ends, the panel centre hem, dp2 and
        ' the side points, and draws the hems of all panels.
        Call SkirtFrontPrincessPanelHemShapes(dpFHem, FCenterHem, dp2, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FLDartPoint, SideFLDartPoint, FSideHip, FSideHem)
    End Sub
    ''' <summary>
    ''' Back counterpart of the straight panel front. For WaistFit 3 the side hem starts at
    ''' BackFinLength, which only the flared back routines assign, so its value depends on which
    ''' routine ran before. The back kick pleat is drawn at 0 after the hem shapes.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtBack(ByRef BUDartPoint As modStructures.Point2d, ByRef SideBUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim dpBHem As New modStructures.Point2d
        Dim dp2 As New modStructures.Point2d
        If udtStyle.WaistFit = 3 Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = BackFinLength
        Else
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If
        Call CalcBackSkirtHemline(dpBHem, BSideHip, BSideHem)
        BCenterHem.X = BUDartPoint.X
        ' Getting the Intersection of Hemline with the Dart Line
        BCenterHem.Y = dpBHem.Y
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = -udtSetting.LBDartLength
        dp2.X = SideBUDartPoint.X
        dp2.Y = BSideHem.Y
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 4
                        gActiveCAD.SetLayer(-1, lyUSSBack)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, lyLSSBack)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select
            Case Else
                gActiveCAD.SetLayer(-1, lyUSSBack)
                gActiveCAD.SetColor(-1, colUSSBack)
        End Select
        ' In the first case the line or arc is chosen for every waist fit. In the hip-line and
        ' between cases, fitted waists use the line-or-arc test and other fits a straight line.
        ' The comparisons are mirrored from the front.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                BSideHem.Y = -udtSetting.FinLength
            End If
            If BSideWaist.X > BSideHem.X Then
                Call AddLineBP(BSideWaist, BSideHem)
            Else
                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            End If
        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                BSideHem.Y = -udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                    BSideHem.Y = -udtSetting.FinLength
                End If
                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
            End If
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                BSideHem.Y = -udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                    BSideHem.Y = -udtSetting.FinLength
                End If
                If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
            End If
        Else
            ' Below the hip, a straight line is drawn when the waist X exceeds the hip X or the
            ' fit is 3; otherwise an arc. A notch 0.25 left of the side hip follows, then a box
            ' pleat or a line to the hem.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If giGarmentType <> gtDress And Not udtStyle.ULength = 4 Then
                BSideHem.Y = -udtSetting.FinLength
            End If
            If BSideWaist.X > dpP1.X Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                If udtStyle.WaistFit = 3 Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            End If
            ' Marking of Side Hip of Back for Front Hip Line of Front
            dpP1.X = BSideHip.X - 0.25
            dpP1.Y = BSideHip.Y
            Call DrawNotch(BSideHip, dpP1)
            If udtStyle.SsBoxPleat Then
                Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
            Else
                Call AddLineBP(BSideHip, BSideHem)
            End If
        End If
        Call SkirtBackPrincessPanelHemShapes(dpBHem, BCenterHem, dp2, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BLDartPoint, SideBLDartPoint, BSideHip, BSideHem)
        If udtStyle.BKickPleat Then
            Call DrawBackKickPleat(0)
        End If
    End Sub
    ''' <summary>
    ''' Draws a flared princess-panel front in three parts, each on its own layer: the outer side
    ''' gore between the side seam and the side dart, the middle panel between the side dart and the
    ''' front dart, and the centre panel. All parameters are ByVal. Each seam turns by the angle for
    ''' a fifth of HemFlare. After a turn, each hem end takes the Y of its partner, so every panel's
    ''' hem segment is level. gdFHemline is the sum of the three segments plus the extension.
    ''' </summary>
    Friend Sub SheathPrincessPanelFlaredSkirtFront(ByVal FUDartPoint As modStructures.Point2d, ByVal SideFUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal SideWaistRightDart As modStructures.Point2d, ByVal SideWaistLeftDart As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim SideHemHip As New modStructures.Point2d
        Dim SideHemDart As New modStructures.Point2d
        Dim dpSideHem As New modStructures.Point2d
        Dim dSideHemLength As Double
        Dim dSideFrontHemLength As Double
        Dim SideFrontHemHld As New modStructures.Point2d
        Dim dp2 As New modStructures.Point2d
        FrontFinLength = -udtSetting.FinLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        SideFLDartPoint.X = SideFUDartPoint.X
        SideFLDartPoint.Y = -udtSetting.LFDartLength
        ' Construction of Front Hip Line
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHem.X = -FHip
        FSideHem.Y = 0
        ' gtSloper is not listed here, so a sloper keeps whatever layer was current. The same
        ' applies to the two layer switches further down.
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSFront)
                gActiveCAD.SetColor(-1, colUSSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSSFront)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSFront)
                        gActiveCAD.SetColor(-1, colLSSFront)
                End Select
        End Select
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        SideFrontHem.X = SideFLDartPoint.X
        SideFrontHem.Y = FrontFinLength
        dp2.X = SideFUDartPoint.X
        dp2.Y = FSideHem.Y
        ' The outer gore follows the same FlareDepth cases as the two-panel princess flare, using
        ' the side dart instead of the front dart. The side seam turns by -dAngle and the dart
        ' edge by +dAngle, and dp2's Y is reset to the side hem level after each turn.
        If udtSetting.FlareDepth = 0 Then
            ' Straight (not flared at all)
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = SideFLDartPoint.Y
            SideHemHip.X = FSideWaist.X
            SideHemHip.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5)
            'If to hide left dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            End If
            Call FilledRectangleMarking(SideFLDartPoint)
            LegLength = LINELENGTH(FSideHem, FSideWaist)
            Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            If FSideWaist.Y <> FSideHem.Y Then Call AddLineBP(FSideWaist, FSideHem)
            LegLength = LINELENGTH(SideHemDart, dp2)
            Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
            dp2.Y = FSideHem.Y
            Call AddLineBP(SideHemDart, dp2)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = SideFLDartPoint.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = SideHemHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(SideHemHip, FSideHem)
            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                SideHemDart.X = SideFLDartPoint.X
                SideHemDart.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
                dp2.Y = FSideHem.Y
                'If to hide left dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                Call AddLineBP(SideHemDart, dp2)
                Call FilledRectangleMarking(SideFLDartPoint)
            Else
                SideHemDart.X = SideFLDartPoint.X
                SideHemDart.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
                dp2.Y = FSideHem.Y
                'If to hide left dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                Call AddLineBP(SideHemDart, dp2)
                Call FilledRectangleMarking(SideFLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = -udtSetting.LFDartLength
            SideHemHip.X = FSideHip.X
            SideHemHip.Y = FSideHip.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(SideHemHip, FSideHem)
            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                SideHemDart.Y = FSideHip.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
                dp2.Y = FSideHem.Y
                'If to hide left dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                Call AddLineBP(SideFLDartPoint, SideHemDart)
                Call AddLineBP(SideHemDart, dp2)
                Call FilledRectangleMarking(SideFLDartPoint)
            Else
                SideHemDart.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
                dp2.Y = FSideHem.Y
                'If to hide left dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                End If
                Call AddLineBP(SideHemDart, dp2)
                Call FilledRectangleMarking(SideFLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, SideHemHip)
            Call AddLineBP(FSideHip, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(SideHemHip, FSideHem)
            ' When the flare starts below the hip, the upper side dart leg is drawn for every
            ' garment type, not only for non-dresses.
            Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            Call AddLineBP(SideFLDartPoint, SideHemDart)
            LegLength = LINELENGTH(SideHemDart, dp2)
            Call LinePt(SideHemDart, dp2, LegLength, dAngle, dp2)
            dp2.Y = FSideHem.Y
            Call AddLineBP(SideHemDart, dp2)
        End If
        ' SideFrontHemHld keeps the gore's flare point for the seam-allowance routine, because
        ' SideHemDart is reused for the middle panel.
        SideFrontHemHld.X = SideHemDart.X
        SideFrontHemHld.Y = SideHemDart.Y
        Call DrawHemline(FSideHem, dp2)
        dSideHemLength = LINELENGTH(FSideHem, dp2)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select
        '----------------------------------
        SideFrontHem.X = FLDartPoint.X
        SideFrontHem.Y = FrontFinLength
        dpSideHem.X = SideFUDartPoint.X
        dpSideHem.Y = FSideHem.Y
        ' With FlareDepth 0, the panel's side-dart edge turns by -dAngle and its front-dart edge
        ' by +dAngle, using a new angle computed over the side-dart leg.
        If udtSetting.FlareDepth = 0 Then
            ' Straight (not flared at all)
            SideHemDart.X = FLDartPoint.X
            SideHemDart.Y = FLDartPoint.Y
            SideHemHip.X = SideFLDartPoint.X
            SideHemHip.Y = SideFLDartPoint.Y
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = dpSideHem.Y
            dAngle = INCHtoRAD(SideFLDartPoint, dpP1, udtSetting.HemFlare / 5)
            'If to hide right dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            End If
            'If to hide left dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistLeftDart, FLDartPoint)
            End If
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
            LegLength = LINELENGTH(dpSideHem, SideFLDartPoint)
            Call LinePt(SideFLDartPoint, dpSideHem, LegLength, -dAngle, dpSideHem)
            Call AddLineBP(SideFLDartPoint, dpSideHem)
            LegLength = LINELENGTH(SideHemDart, SideFrontHem)
            Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = dpSideHem.Y
            Call AddLineBP(SideHemDart, SideFrontHem)
        ElseIf udtSetting.FlareDepth >= udtSetting.LFDartLength Then
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            SideHemHip.X = SideFLDartPoint.X
            SideHemHip.Y = -udtSetting.FlareDepth
            Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            Call AddLineBP(SideFLDartPoint, SideHemDart)
            LegLength = LINELENGTH(SideHemDart, dpSideHem)
            Call LinePt(SideHemDart, dpSideHem, LegLength, -dAngle, dpSideHem)
            Call AddLineBP(SideHemDart, dpSideHem)
            SideHemDart.X = FLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            LegLength = LINELENGTH(SideHemDart, SideFrontHem)
            Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = dpSideHem.Y
            'If to hide left dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistLeftDart, FLDartPoint)
            End If
            Call AddLineBP(FLDartPoint, SideHemDart)
            Call AddLineBP(SideHemDart, SideFrontHem)
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
        Else
            SideHemDart.X = SideFLDartPoint.X
            SideHemDart.Y = SideFLDartPoint.Y
            SideHemHip.X = SideFLDartPoint.X
            SideHemHip.Y = SideFLDartPoint.Y
            Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            LegLength = LINELENGTH(SideHemDart, dpSideHem)
            Call LinePt(SideHemDart, dpSideHem, LegLength, -dAngle, dpSideHem)
            Call AddLineBP(SideHemDart, dpSideHem)
            SideHemDart.X = FLDartPoint.X
            SideHemDart.Y = FLDartPoint.Y
            Call AddLineBP(FLDartPoint, WaistLeftDart)
            Call AddLineBP(FLDartPoint, SideHemDart)
            LegLength = LINELENGTH(SideHemDart, SideFrontHem)
            Call LinePt(SideHemDart, SideFrontHem, LegLength, dAngle, SideFrontHem)
            SideFrontHem.Y = dpSideHem.Y
            Call AddLineBP(SideHemDart, SideFrontHem)
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
        End If
        Call DrawHemline(dpSideHem, SideFrontHem)
        dSideFrontHemLength = LINELENGTH(dpSideHem, SideFrontHem)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select
        ' The centre panel follows the same rules as in the two-panel princess flare, and
        ' FCenterHem.Y is put back to FrontFinLength after each turn so the centre hem stays
        ' level.
        If udtSetting.FlareDepth = 0 Then
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistRightDart, FLDartPoint)
            End If
            Call FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            Call AddLineBP(FLDartPoint, FCenterHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistRightDart, FLDartPoint)
            End If
            Call FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            Call AddLineBP(FLDartPoint, FCenterHem)
        Else
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistRightDart, FLDartPoint)
            End If
            Call FilledRectangleMarking(FLDartPoint)
            Call AddLineBP(FLDartPoint, SideHemDart)
            FCenterHem.X = SideHemDart.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(SideHemDart, FCenterHem)
            Call LinePt(SideHemDart, FCenterHem, LegLength, -dAngle, FCenterHem)
            FCenterHem.Y = FrontFinLength
            Call AddLineBP(SideHemDart, FCenterHem)
        End If
        Call DrawHemline(CfHem, FCenterHem)
        ' Example: centre hem 3, outer gore hem 4, middle panel hem 5 and no extension give a
        ' gdFHemline of 12.
        gdFHemline = LINELENGTH(CfHem, FCenterHem) + dSideHemLength + dSideFrontHemLength + gdFHemlineExt
        ' Drawing of Side Hem and Side Seam Allowance of Princess Prior
        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredPrincessPanelFrontHemline(CfHem, _
                                                FLDartPoint, _
                                                FLDartPoint, _
                                                SideHemHip, _
                                                SideFrontHemHld, _
                                                FCenterHem, _
                                                SideFrontHem, _
                                                FSideHem, _
                                                dpSideHem, _
                                                dp2, _
                                                FrontFinLength)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the flared panel front, with the turn signs reversed. The centre hem
    ''' starts at centre back, X = -gdBodyWidth. Dart ends are marked with filled circles in the
    ''' outer gore and with rectangles in the middle panel's flared cases. All parameters are ByVal.
    ''' </summary>
    Friend Sub SheathPrincessPanelFlaredSkirtBack(ByVal BUDartPoint As modStructures.Point2d, ByVal SideBUDartPoint As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal SideWaistRightDart As modStructures.Point2d, ByVal SideWaistLeftDart As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim SideHemHip As New modStructures.Point2d
        Dim SideHemDart As New modStructures.Point2d
        Dim dpSideHem As New modStructures.Point2d
        Dim dSideHemLength As Double
        Dim dSideBackHemLength As Double
        Dim SideBackHemHld As New modStructures.Point2d
        Dim dp2 As New modStructures.Point2d
        BackFinLength = -udtSetting.FinLength
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = -udtSetting.LBDartLength
        ' Construction of Back Hip Line
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSBack)
                gActiveCAD.SetColor(-1, colUSSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSSBack)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSBack)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select
        End Select
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SideBackHem.X = SideBLDartPoint.X
        SideBackHem.Y = BackFinLength
        dp2.X = SideBUDartPoint.X
        dp2.Y = BSideHem.Y
        ' The outer back gore turns its side seam by +dAngle and its dart edge by -dAngle. In
        ' every case except a flare from the hip, dp2 keeps the turned Y, not the side hem level.
        If udtSetting.FlareDepth = 0 Then
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = SideBLDartPoint.Y
            SideHemHip.X = BSideWaist.X
            SideHemHip.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5)
            'If to hide right dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
            End If
            Call FilledCircleMarking(SideBLDartPoint)
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            If BSideWaist.Y <> BSideHem.Y Then Call AddLineBP(BSideWaist, BSideHem)
            LegLength = LINELENGTH(SideHemDart, dp2)
            Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
            Call AddLineBP(SideHemDart, dp2)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = SideBLDartPoint.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = SideHemHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(SideHemHip, BSideHem)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                SideHemDart.X = SideBLDartPoint.X
                SideHemDart.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
                'If to hide right dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                End If
                Call AddLineBP(SideHemDart, dp2)
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                SideHemDart.X = SideBLDartPoint.X
                SideHemDart.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                Call AddLineBP(SideHemDart, dp2)
                Call FilledCircleMarking(SideBLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = -udtSetting.LBDartLength
            SideHemHip.X = BSideHip.X
            SideHemHip.Y = BSideHip.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                SideHemDart.Y = BSideHip.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
                dp2.Y = BSideHem.Y
                'If to hide right dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                End If
                Call AddLineBP(SideBLDartPoint, SideHemDart)
                Call AddLineBP(SideHemDart, dp2)
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                SideHemDart.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(SideHemDart, dp2)
                Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
                dp2.Y = BSideHem.Y
                'If to hide right dart
                If giGarmentType <> gtDress Then
                    Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                End If
                Call AddLineBP(SideHemDart, dp2)
                Call FilledCircleMarking(SideBLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, SideHemHip)
            Call AddLineBP(BSideHip, SideHemHip)
            dpP1.X = SideHemHip.X
            dpP1.Y = dp2.Y
            dAngle = INCHtoRAD(SideHemHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(SideHemHip, dpP1)
            Call LinePt(SideHemHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(SideHemHip, BSideHem)
            Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            Call AddLineBP(SideBLDartPoint, SideHemDart)
            LegLength = LINELENGTH(SideHemDart, dp2)
            Call LinePt(SideHemDart, dp2, LegLength, -dAngle, dp2)
            dp2.Y = BSideHem.Y
            Call AddLineBP(SideHemDart, dp2)
        End If
        ' SideBackHemHld keeps the gore's flare point for the seam-allowance routine before
        ' SideHemDart is reused.
        SideBackHemHld.X = SideHemDart.X
        SideBackHemHld.Y = SideHemDart.Y
        Call DrawHemline(BSideHem, dp2)
        dSideHemLength = LINELENGTH(BSideHem, dp2)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSBack)
                gActiveCAD.SetColor(-1, colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSBack)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select
        SideBackHem.X = BLDartPoint.X
        SideBackHem.Y = BackFinLength
        dpSideHem.X = SideBUDartPoint.X
        dpSideHem.Y = BSideHem.Y
        ' The middle back panel mirrors the front: the side-dart edge turns by +dAngle and the
        ' centre-dart edge by -dAngle. The deeper-flare case reuses the gore's SideHemHip.Y and
        ' dAngle.
        If udtSetting.FlareDepth = 0 Then
            ' Straight (not flared at all)
            SideHemDart.X = BLDartPoint.X
            SideHemDart.Y = BLDartPoint.Y
            SideHemHip.X = SideBLDartPoint.X
            SideHemHip.Y = SideBLDartPoint.Y
            dpP1.X = SideBLDartPoint.X
            dpP1.Y = dpSideHem.Y
            dAngle = INCHtoRAD(SideBLDartPoint, dpP1, udtSetting.HemFlare / 5)
            'If to hide right dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistRightDart, BLDartPoint)
            End If
            'If to hide left dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            End If
            Call FilledCircleMarking(BLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)
            LegLength = LINELENGTH(dpSideHem, SideBLDartPoint)
            Call LinePt(SideBLDartPoint, dpSideHem, LegLength, dAngle, dpSideHem)
            Call AddLineBP(SideBLDartPoint, dpSideHem)
            LegLength = LINELENGTH(SideHemDart, SideBackHem)
            Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            SideBackHem.Y = dpSideHem.Y
            Call AddLineBP(SideHemDart, SideBackHem)
        ElseIf udtSetting.FlareDepth >= udtSetting.LBDartLength Then
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            SideHemHip.X = SideBLDartPoint.X
            SideHemHip.Y = -udtSetting.FlareDepth
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            Call AddLineBP(SideBLDartPoint, SideHemDart)
            'draws to flare pt
            LegLength = LINELENGTH(SideHemDart, dpSideHem)
            Call LinePt(SideHemDart, dpSideHem, LegLength, dAngle, dpSideHem)
            Call AddLineBP(SideHemDart, dpSideHem)
            SideHemDart.X = BLDartPoint.X
            SideHemDart.Y = SideHemHip.Y
            LegLength = LINELENGTH(SideHemDart, SideBackHem)
            Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            SideBackHem.Y = dpSideHem.Y
            'If to hide right dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistRightDart, BLDartPoint)
            End If
            Call AddLineBP(BLDartPoint, SideHemDart)
            'hem line
            Call AddLineBP(SideHemDart, SideBackHem)
            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        Else
            SideHemDart.X = SideBLDartPoint.X
            SideHemDart.Y = SideBLDartPoint.Y
            SideHemHip.X = SideBLDartPoint.X
            SideHemHip.Y = SideBLDartPoint.Y
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            LegLength = LINELENGTH(SideHemDart, dpSideHem)
            Call LinePt(SideHemDart, dpSideHem, LegLength, dAngle, dpSideHem)
            Call AddLineBP(SideHemDart, dpSideHem)
            SideHemDart.X = BLDartPoint.X
            SideHemDart.Y = BLDartPoint.Y
            Call AddLineBP(BLDartPoint, WaistRightDart)
            Call AddLineBP(BLDartPoint, SideHemDart)
            LegLength = LINELENGTH(SideHemDart, SideBackHem)
            Call LinePt(SideHemDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            SideBackHem.Y = dpSideHem.Y
            Call AddLineBP(SideHemDart, SideBackHem)
            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        End If
        Call DrawHemline(dpSideHem, SideBackHem)
        dSideBackHemLength = LINELENGTH(dpSideHem, SideBackHem)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select
        ' For flares starting above the dart ends, and for deeper flares, the upper centre-back
        ' dart leg is drawn for every garment type. With FlareDepth 0 it is drawn only for
        ' non-dresses.
        If udtSetting.FlareDepth = 0 Then
            'If to hide left dart
            If giGarmentType <> gtDress Then
                Call AddLineBP(WaistLeftDart, BLDartPoint)
            End If
            Call FilledCircleMarking(BLDartPoint)
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem)
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
            BCenterHem.Y = BackFinLength
            Call AddLineBP(BLDartPoint, BCenterHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem)
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
            BCenterHem.Y = BackFinLength
            Call AddLineBP(BLDartPoint, BCenterHem)
        Else
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            SideHemDart.X = BLDartPoint.X
            Call AddLineBP(BLDartPoint, SideHemDart)
            BCenterHem.X = SideHemDart.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(SideHemDart, BCenterHem)
            Call LinePt(SideHemDart, BCenterHem, LegLength, dAngle, BCenterHem)
            BCenterHem.Y = BackFinLength
            Call AddLineBP(SideHemDart, BCenterHem)
        End If
        ' The centre back hem starts at X = -gdBodyWidth at the back hem level, replacing the
        ' point the hemline calculation filled.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        Call DrawHemline(CbHem, BCenterHem)
        ' The back hem total is the centre back segment plus the outer and middle panel hem
        ' segments plus gdBHemlineExt. Example: 3, 4 and 5 with no extension give 12.
        gdBHemline = LINELENGTH(CbHem, BCenterHem) + dSideHemLength + dSideBackHemLength + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Call DrawFlaredPrincessPanelBackHemline(CbHem, _
                                                BLDartPoint, _
                                                BLDartPoint, _
                                                SideHemHip, _
                                                SideBackHemHld, _
                                                BCenterHem, _
                                                SideBackHem, _
                                                BSideHem, _
                                                dpSideHem, _
                                                dp2, _
                                                BackFinLength)
        End If
    End Sub
End Module
