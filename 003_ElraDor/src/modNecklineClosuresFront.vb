' Draws the center-front edge of a front bodice pattern into the active CAD drawing. It picks a
' closure-specific routine from the style's closure code and can then add a center-front box
' pleat. DrawCenterFront and DrawAlternateCenterFront each work out a center-front neck point and
' hem point. They pass these, with the extension width, hem allowance, layer and color, to one
' Draw...Closure routine, which draws the center line, extension, neckline and hem pieces, plus
' hem seam lines when a seam allowance is set. Every routine reads the shared style, setting and
' measurement globals and reuses this module's private Point2d fields as scratch space. Several
' routines also write gdFinCFLength, gdStartButton or gdpCfPleatAtNeck as they draw.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module modNecklineClosuresFront
    ''' <summary>
    ''' Scratch points shared by all routines and normally overwritten just before use. One
    ''' exception: in DrawFrontNoClosure, dpP0 receives the second point from GetFrontDartPoint and
    ''' is read by TrueDartEnd in the FDarts 7 branch before anything else overwrites it.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Midpoint of a dart leg, used only to build the control point of a curved square dart leg.
    ''' </summary>
    Private dpMidDart As modStructures.Point2d
    ''' <summary>
    ''' P0 and P1 mark the two ease points, each 1 unit from a dart mouth, in the Ease dart shape.
    ''' </summary>
    Private P1 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    ''' <summary>
    ''' Pivot for the Twist and FDarts 7 constructions, filled by GetFrontDartPoint in
    ''' DrawFrontNoClosure and DrawFrontZipperClosure before it is read.
    ''' </summary>
    Private FUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Receives the second point from GetFrontDartPoint in DrawFrontZipperClosure only.
    ''' </summary>
    Private FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' CenterTop and CenterBottom are the upper and lower mouths of the opening made on the center
    ''' edge when the neck point is swung about FUDartPoint.
    ''' </summary>
    Private CenterTop As modStructures.Point2d
    Private CenterBottom As modStructures.Point2d
    ''' <summary>
    ''' Dart tip produced by TrueDartEnd, where the straight dart legs and the zipper routine's
    ''' curved legs meet.
    ''' </summary>
    Private DartPt As modStructures.Point2d
    ''' <summary>
    ''' Read only by DrawFrontZipperClosure, which passes it to BustCupAdjustment. DrawCenterFront's
    ''' BustAdj parameter shadows this field inside that Sub and is not stored here.
    ''' </summary>
    Private BustAdj As Double
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Temporary distance from the pivot to a point, recomputed before each LinePt call that needs
    ''' it.
    ''' </summary>
    Private LegLength As Double = 0
    ''' <summary>
    ''' Angle used only by the Twist construction to rebuild the neck point.
    ''' </summary>
    Private dAngle As Double = 0

    ' Draws the Center Front Style
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' Calls: DrawFrontZipperClosure,DrawFrontNoClosure,DrawVeeFrontClosure
    '        ,DrawButtonPlacketClosure,DrawDiagonalClosure,,DrawHiddenPlacketClosure
    '        ,DrawSingleBreastedClosure,DrawPullOverClosure all in this module
    '  ** files ** None
    ' *************************************************************************
    Friend Sub DrawCenterFront(ByVal SideDartAngle As Double, ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Point2d fields are assigned here without New, so it is a value type. Every point handed
        ' to a closure routine is a copy, and those routines can move CfNeckPt or CfHem without
        ' changing these locals.
        Dim dpNecktoHem As modStructures.Point2d
        Dim dExtension As Double = 0 'Zipper tape width
        Dim dpInFNeckPt As modStructures.Point2d
        Dim dpFNeckPt As modStructures.Point2d

        ' Layer and color are set before anything is drawn, so the neck-point lookup and the
        ' chosen closure all land on iLayerNum.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' GetCfNeckPoint supplies the starting center-front neck point, which the neckline codes
        ' below may replace.
        Call GetCfNeckPoint(dpInFNeckPt)

        ' Neckline codes 44, 45, 46, 50, 51, 52, 56 and 59 move the neck end of the center front
        ' to the global waist point, so the closure edge runs from waist to hem. Codes 47, 48, 49,
        ' 53, 54 and 55 have empty cases and keep the GetCfNeckPoint value, as does any unlisted
        ' code.
        Select Case udtStyle.FNeckline
            Case 44, 45, 46, 50, 51, 52, 56, 59
                dpInFNeckPt.X = gdpCfWaistPt.X ' Shirt Collar Neckline ends at Waist
                dpInFNeckPt.Y = gdpCfWaistPt.Y
            Case 47 'One Shoulder wide bodice
            Case 48 'One Shoulder narrow bodice
            Case 49 'Training bra cut at shoulder cut to waist
            Case 53 'Dolman neck cut to waist then hem
            Case 54 'Raglan Shirt Collar
            Case 55 'Shawl neckline
        End Select

        ' Copy of gdpFNeckPt. Among the closures, only the surplice routine and the Twist branch
        ' of DrawFrontNoClosure draw from this point, and the Twist branch reloads it from
        ' gdpFNeckPt anyway.
        dpFNeckPt.X = gdpFNeckPt.X
        dpFNeckPt.Y = gdpFNeckPt.Y

        ' The hem end sits on the center line at X = 0 with Y = FinLength. Because neck and hem
        ' both stay at X = 0 here, the plain center-front lines drawn between them are vertical.
        dpNecktoHem.X = 0 ' CF Neck point just while the shape of the neck is drawn
        dpNecktoHem.Y = FinLength
        ' For a cut-on train, the hem allowance is replaced by the seam allowance before dispatch.
        ' Every closure routine therefore draws its hem seam lines at that offset.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        End If

        ' UClosure selects the closure drawing. Codes with no case here draw no center-front edge
        ' at all, but the box pleat below can still be drawn.
        Select Case udtStyle.UClosure
            ' Codes 0, 6 and 13 mean no closure. These neckline codes still go to the zipper
            ' routine, which draws a plain cut line (or its FDarts 7 dart) instead of
            ' DrawFrontNoClosure's fold line and mirror tag.
            Case 0, 6, 13 ' None
                Select Case udtStyle.FNeckline  'FNeckline
                    Case 9, 10, 15, 18, 40, 45, 46, 50, 51, 56, 59
                        Call DrawFrontZipperClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, SideDartAngle, iLayerNum, LayerColor)
                    Case Else
                        Call DrawFrontNoClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, SideDartAngle, iLayerNum, LayerColor)
                End Select
            Case 3, 4
                Call DrawSingleBreastedClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, iLayerNum, LayerColor)
            Case 2, 17
                Call DrawFrontZipperClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, SideDartAngle, iLayerNum, LayerColor)
            ' The surplice routine receives the copied front neck point in place of the
            ' center-front neck point, and gets no SideDartAngle.
            Case 12 'surplice
                Call DrawSurpliceClosure(FExtension, dpFNeckPt, dpNecktoHem, HemAllowance, iLayerNum, LayerColor)

            Case 5 ' buttonhole placket
                Call DrawButtonPlacketClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, iLayerNum, LayerColor)
            Case 8 'hidden placket

                Call DrawHiddenPlacketClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, iLayerNum, LayerColor)
            Case 10 ' wrap
                Call DrawVeeFrontClosure(FExtension, dpInFNeckPt, dpFNeckPt, dpNecktoHem, HemAllowance, iLayerNum, LayerColor)

            ' The diagonal routine gets no hem allowance and no front neck point. Its seam
            ' finishing comes from FinishFrontSeamAllowances.
            Case 11 ' Diagonal
                Call DrawDiagonalClosure(FExtension, dpInFNeckPt, dpNecktoHem, iLayerNum, LayerColor)

        End Select


        ' The box pleat is drawn last, on top of whatever closure was drawn, and is skipped when
        ' giComponentFlag is 2. It receives the possibly waist-adjusted neck point and the
        ' possibly replaced hem allowance.
        If udtStyle.CFBoxPleat And Not (giComponentFlag = 2) Then
            Call DrawCenterFrontBoxPleat(dpInFNeckPt, dpNecktoHem, HemAllowance)
        End If

        Exit Sub


    End Sub
    ' Draws the Center Front Style if no Closure
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' *************************************************************************
    Friend Sub DrawFrontNoClosure(ByVal FExtension As Double,
                                  ByVal CfNeckPt As modStructures.Point2d,
                                  ByVal FNeckPt As modStructures.Point2d,
                                  ByVal CfHem As modStructures.Point2d,
                                  ByVal HemAllowance As Double,
                                  ByVal SideDartAngle As Double,
                                  ByVal iLayerNum As Integer,
                                  ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' GetFrontDartPoint fills the module fields FUDartPoint and dpP0. FUDartPoint is the pivot
        ' for the Twist and FDarts 7 branches, and dpP0 reaches TrueDartEnd unchanged in the
        ' FDarts 7 branch, so code added before that point must not reuse dpP0.
        Call GetFrontDartPoint(FUDartPoint, dpP0)
        ' GetHemAllowance is handed this routine's copy of HemAllowance. The hem seam lines below
        ' use whatever value that copy holds afterwards.
        Call GetHemAllowance(HemAllowance)

#Region "Draw Figure Eight"
        ' Neckline 38 moves the visible center line to X = 3, running from neck height to hem
        ' height. Short horizontal lines join CfNeckPt to (3, neck Y) and (3, hem Y) to CfHem.
        If udtStyle.FNeckline = 38 Then


            ' Neck-to-hem length of the unshifted center front; within this routine only the
            ' neckline 38 branch sets gdFinCFLength.
            gdFinCFLength = LINELENGTH(CfNeckPt, CfHem)
            dpP0.X = 3
            dpP0.Y = CfNeckPt.Y
            dpP1.X = 3
            dpP1.Y = CfHem.Y

            Call DrawCF(dpP0, dpP1)

            Call AddLineBP(CfNeckPt, dpP0)
            Call AddLineBP(dpP1, CfHem)
            ' With a seam allowance, two short center-line pieces extend the X = 3 line by SeamAll
            ' above the neck and below the hem. The hem end uses SeamAll, not HemAllowance.
            ' Example: SeamAll 0.625 with neck Y 14 adds a piece from Y 14 to 14.625.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 3
                dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                dpP1.X = 3
                dpP1.Y = CfNeckPt.Y

                Call DrawCF(dpP0, dpP1)
                dpP0.X = 3
                dpP0.Y = CfHem.Y - udtSetting.SeamAll
                dpP1.X = 3
                dpP1.Y = CfHem.Y

                Call DrawCF(dpP0, dpP1)

            End If
#End Region
#Region "Draw Scarf Wrap"
        ElseIf udtStyleText.UStyle = "Scarf Wrap" Then

            ' The scarf wrap ignores the FExtension argument and uses 12 units. The center front
            ' itself is drawn only as markings between neck and hem.
            FExtension = 12
            Call DrawMarkings(CfNeckPt, CfHem)

            ' The top edge runs from the extension corner (12, neck Y) back to the center neck
            ' point, and the extension edge then drops straight to hem height at X = 12.
            dpP0.X = FExtension
            dpP0.Y = CfNeckPt.Y
            Call AddLineBP(dpP0, CfNeckPt)

            dpP0.X = FExtension
            dpP0.Y = CfNeckPt.Y

            dpP1.X = FExtension
            dpP1.Y = CfHem.Y
            Call AddLineBP(dpP0, dpP1)
            Call DrawHemline(CfHem, dpP1)
            ' With a seam allowance, a vertical line at X = 12 + SeamAll drops HemAllowance below
            ' the hem. Example: SeamAll 0.5 and HemAllowance 1 give a line at X 12.5 from the hem
            ' Y down 1.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = FExtension + udtSetting.SeamAll
                dpP0.Y = CfHem.Y

                dpP1.X = FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance

                Call DrawHemlineSeam(dpP0, dpP1)
            End If
            ' The horizontal hem seam line is drawn even with no seam allowance, and then ends at
            ' X = 12.
            dpP0.X = 0
            dpP0.Y = CfHem.Y - HemAllowance
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = CfHem.Y - HemAllowance

            Call DrawHemlineSeam(dpP0, dpP1)

        Else
#End Region
            ' Twist opens the center edge by swinging the neck point about FUDartPoint, then
            ' closes the resulting gap between CenterTop and CenterBottom with an arc instead of
            ' dart legs.
            If udtStyleText.UStyle = "Twist" Then
                ' FNeckPt is reloaded from gdpFNeckPt, so the value passed in does not matter on
                ' this path.
                FNeckPt.X = gdpFNeckPt.X
                FNeckPt.Y = gdpFNeckPt.Y
                ' LinePt gets the pivot, the current neck point, their distance and SideDartAngle,
                ' and CfNeckPt is also its last argument. The new neck point is therefore built at
                ' the same distance from the pivot.
                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                ' CenterBottom starts on the center line level with the pivot. CenterTop is that
                ' point swung by the same SideDartAngle, so the two mark the two sides of the
                ' opening.
                CenterBottom.X = 0
                CenterBottom.Y = FUDartPoint.Y

                LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)
                ' CenterTop is moved by Locate using CfNeckPt and a distance of 6. dAngle comes
                ' from INCHtoRAD over CenterTop and CfNeckPt with 1, and the neck point is rebuilt
                ' 6 from CenterTop at minus that angle. Each step reads the point the step before
                ' wrote, so the order cannot change.
                Locate(CfNeckPt, CenterTop, 6, CenterTop)
                dAngle = INCHtoRAD(CenterTop, CfNeckPt, 1)
                LinePt(CenterTop, CfNeckPt, 6, -dAngle, CfNeckPt)
                ' CenterBottom keeps X = 0 and drops below CenterTop by CenterTop's X value.
                ' Example: CenterTop at (2, 10) gives CenterBottom (0, 8).
                CenterBottom.Y = CenterTop.Y - CenterTop.X

                Call AddLineBP(FNeckPt, CfNeckPt)
                Call AddLineBP(CfNeckPt, CenterTop)
                Call CircleMarking(CfNeckPt)
                Call CircleMarking(CenterTop)

                Call AddLineBP(CfHem, CenterBottom)

                ' The arc's middle point is CenterTop shifted 0.1 toward negative X, and the arc
                ' ends at CenterBottom.
                dpP0.X = CenterTop.X - 0.1
                dpP0.Y = CenterTop.Y
                Call AddArcBP(CenterTop, dpP0, CenterBottom)


                ' The center-front label sits 0.125 left of the center line, at half of
                ' CenterBottom's Y.
                dpP0.X = -0.125
                dpP0.Y = CenterBottom.Y / 2
                Call DrawCFText(dpP0)

                ' Hem seam lines are skipped for HemShape 2. Otherwise a vertical line at X =
                ' SeamAll drops HemAllowance below the hem and a horizontal line joins it back to
                ' the center line. Example: SeamAll 0.5, HemAllowance 1.5 and hem Y -18 give (0.5,
                ' -18) to (0.5, -19.5) and (0, -19.5) to (0.5, -19.5).
                If udtSetting.SeamAll > 0 And udtStyle.HemShape <> 2 Then
                    dpP0.X = udtSetting.SeamAll

                    dpP0.Y = CfHem.Y
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                End If ' udtSettings.Seamall >0

            Else 'All others


#Region "Draw Jacket, Button Front Neckline Avoid bodice"

                ' With giComponentFlag 2 no dart, fold or mirror-line work is done. Zipper-type
                ' necklines get a plain cut line; other necklines get a center line extended by
                ' SeamAll past both the hem and the neck.
                If giComponentFlag = 2 Then  ' avoid bodice for unfolded pattern
                    Select Case udtStyle.FNeckline
                        Case 9, 10, 15, 18, 40, 45, 46, 50, 51, 56, 59
                            Call AddLineBP(CfNeckPt, CfHem)
                        Case Else
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - udtSetting.SeamAll
                            dpP1.X = CfNeckPt.X
                            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                            Call DrawCF(dpP0, dpP1)
                    End Select


                    dpP0.X = -0.125
                    dpP0.Y = CfNeckPt.Y - 1
                    Call DrawCFText(dpP0)
                Else
#End Region
                    ' FDarts 14 and 15 draw no center edge here, only a grainline and the label.
                    ' The grainline runs from a reset hem point (Y 0 for 14, the pivot's Y for 15,
                    ' on the neck's X) to 1 below the neck.
                    Select Case udtStyle.FDarts
                        Case 14, 15

                            Select Case udtStyle.FDarts
                                Case 14
                                    CfHem.Y = 0
                                Case 15
                                    CfHem.Y = FUDartPoint.Y

                            End Select
                            CfHem.X = CfNeckPt.X
                            dpP0.X = CfNeckPt.X
                            dpP0.Y = CfNeckPt.Y - 1
                            Call DrawGrainline(CfHem, dpP0)

                            dpP0.X = CfNeckPt.X - 0.125
                            dpP0.Y = CfNeckPt.Y - 2
                            Call DrawCFText(dpP0)


                        Case Else

                            Select Case udtStyle.FNeckline

                                ' These neckline codes clamp the neck point before drawing a plain
                                ' line. If the Cf measure minus FNeckDepth is below the hem's Y,
                                ' the neck goes 1 above the hem; otherwise a depth under 3 puts
                                ' the neck at Cf minus 3, and any other case keeps the incoming
                                ' point. Example: Cf 15, FNeckDepth 2, hem Y 10 gives 13, not
                                ' below 10, so the neck moves to Y 12.
                                Case 9, 10, 15, 18, 40, 45, 46, 51, 56, 59

                                    If (udtMeas.Cf - udtSetting.FNeckDepth) < CfHem.Y Then
                                        CfNeckPt.Y = CfHem.Y + 1
                                    ElseIf udtSetting.FNeckDepth < 3 Then
                                        CfNeckPt.Y = udtMeas.Cf - 3
                                    End If


                                    Call AddLineBP(CfNeckPt, CfHem)
                                ' Neckline 50 draws the same plain line without the clamping.
                                Case 50
                                    Call AddLineBP(CfNeckPt, CfHem)

                                Case Else


                                    ' Jumpsuits draw only the center line and label here. They
                                    ' skip the dart, mirror-line and pleat-position work of the
                                    ' other branch, though the button marks below still apply.
                                    If giGarmentType = gtJumpsuit Then 'Lingerie vs Shapewear
                                        Select Case udtStyle.FNeckline
                                            Case 14

                                                Call DrawCF(CfHem, CfNeckPt)
                                            ' Codes 1, 2 and 23 extend the center line, when a
                                            ' seam allowance exists, by SeamAll above the neck and
                                            ' by HemAllowance below the hem.
                                            Case 1, 2, 23
                                                Call DrawCF(CfHem, CfNeckPt)
                                                If udtSetting.SeamAll > 0 Then 'tv
                                                    dpP1.X = CfNeckPt.X
                                                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                                    Call DrawCF(CfNeckPt, dpP1)
                                                    dpP1.X = CfHem.X
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawCF(CfHem, dpP1)

                                                End If
                                            Case Else
                                                Call AddLineBP(CfHem, CfNeckPt)
                                        End Select
                                        dpP0.X = -0.125
                                        dpP0.Y = CfNeckPt.Y - 1
                                        Call DrawCFText(dpP0)
                                    Else

                                        Select Case udtStyle.FDarts
                                            ' FDarts 7 swings CfNeckPt about FUDartPoint by
                                            ' SideDartAngle. CenterBottom is the center-line point
                                            ' level with the pivot and CenterTop that point swung
                                            ' by the same angle, leaving CfNeckPt to CenterTop and
                                            ' CfHem to CenterBottom as the remaining edge pieces.
                                            Case 7

                                                'Draw Center
                                                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                                                CenterBottom.X = 0
                                                CenterBottom.Y = FUDartPoint.Y

                                                LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                                                LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)

                                                ' FDartShape picks how the gap between CenterTop and
                                                ' CenterBottom is closed. Shape 2 curves both legs,
                                                ' 3 spans the gap with an eased arc, and any other
                                                ' value draws straight legs to DartPt.
                                                Select Case udtStyle.FDartShape

                                                    Case 2 'Square
                                                        Call AddLineBP(CfNeckPt, CenterTop)
                                                        Call AddLineBP(CfHem, CenterBottom)

                                                        ' TrueDartEnd works from the two mouths, dpP0 as
                                                        ' left by GetFrontDartPoint, and the pivot to
                                                        ' produce DartPt. In this square branch the curved
                                                        ' legs start at FUDartPoint, not DartPt.
                                                        Call TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                                                        Call LocateMid(FUDartPoint, CenterTop, dpMidDart)
                                                        LegLength = LINELENGTH(FUDartPoint, dpMidDart)

                                                        ' Each curved leg bends through a control point.
                                                        ' From the midpoint between pivot and mouth, a point
                                                        ' is built by rotating by minus gdRAngle for the
                                                        ' upper leg and plus gdRAngle for the lower leg. It
                                                        ' is then placed 0.25 from the midpoint, so the two
                                                        ' legs bow to opposite sides.
                                                        Call LinePt(dpMidDart, FUDartPoint, LegLength, -gdRAngle, dpP2)
                                                        Call Locate(dpMidDart, dpP2, 0.25, dpP2)
                                                        Call DrawCurvedUpperDartLeg(FUDartPoint, dpP2, CenterTop)

                                                        Call LocateMid(FUDartPoint, CenterBottom, dpMidDart)
                                                        LegLength = LINELENGTH(FUDartPoint, dpMidDart)

                                                        Call LinePt(dpMidDart, FUDartPoint, LegLength, gdRAngle, dpP2)
                                                        Call Locate(dpMidDart, dpP2, 0.25, dpP2)
                                                        Call DrawCurvedUpperDartLeg(FUDartPoint, dpP2, CenterBottom)

                                                    Case 3 ' Ease

                                                        ' Ease shape: P0 and P1 lie 1 unit from CenterTop
                                                        ' toward the neck and 1 unit from CenterBottom
                                                        ' toward the hem, and get ease circles. The edge
                                                        ' pieces stop at those points, and the arc P0,
                                                        ' CenterTop, P1 spans the gap instead of dart legs.
                                                        Call Locate(CenterTop, CfNeckPt, 1, P0)
                                                        Call Locate(CenterBottom, CfHem, 1, P1)
                                                        Call EaseCircleMarking(P0)
                                                        Call EaseCircleMarking(P1)
                                                        Call AddLineBP(CfNeckPt, P0)
                                                        Call AddLineBP(CfHem, P1)
                                                        Call AddArcBP(P0, CenterTop, P1)
                                                    Case Else
                                                        Call AddLineBP(CfNeckPt, CenterTop)
                                                        Call AddLineBP(CfHem, CenterBottom)

                                                        Call TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                                                        Call DrawDartLeg(CenterTop, DartPt)
                                                        Call DrawDartLeg(CenterBottom, DartPt)


                                                        ' Only the straight-leg shape places the
                                                        ' center-front label here, at half of CenterBottom's
                                                        ' Y.
                                                        dpP0.X = -0.125
                                                        dpP0.Y = CenterBottom.Y / 2
                                                        Call DrawCFText(dpP0)

                                                End Select

                                                ' Same hem seam corner as in the Twist branch, drawn
                                                ' after whichever dart shape was used and skipped
                                                ' for HemShape 2.
                                                If udtSetting.SeamAll > 0 And udtStyle.HemShape <> 2 Then
                                                    dpP0.X = udtSetting.SeamAll

                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawHemlineSeam(dpP0, dpP1)

                                                    dpP0.X = 0
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawHemlineSeam(dpP0, dpP1)

                                                End If ' udtSettings.Seamall >0
                                            Case Else
                                                Select Case udtStyle.FNeckline
                                                    ' Neckline 8 draws no center line here.
                                                    ' FinishFrontSeamAllowances runs only when a seam
                                                    ' allowance exists and the layer is not lyYFront.
                                                    Case 8

                                                        If udtSetting.SeamAll > 0 And iLayerNum <> lyYFront Then 'ncs
                                                            'This draws the hemline

                                                            Call FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)  'ncs
                                                        End If

                                                    Case Else

                                                        Call DrawCF(CfHem, CfNeckPt)
                                                        ' DrawCF draws the fold line, Last then puts the
                                                        ' newest entity's handle in glEHandle0, and
                                                        ' SetMirrorLineXData tags it. The tag must follow
                                                        ' DrawCF directly or it would land on a different
                                                        ' entity. Box pleats and neckline 14 are not tagged.
                                                        If Not udtStyle.CFBoxPleat And Not (udtStyle.FNeckline = 14) Then  ' drop leaf has open end
                                                            Call gActiveCAD.Last(glEHandle0) ' select the center front
                                                            Call SetMirrorLineXData(glEHandle0) 'set the mirror line XData

                                                        End If
#Region "Draw Bust Dart"

                                                        dpP0.X = -0.125
                                                        dpP0.Y = CfNeckPt.Y - 1
                                                        Call DrawCFText(dpP0)
                                                        ' Place-on-fold text is added only when the edge was
                                                        ' tagged as a mirror line, that is, with no box
                                                        ' pleat and a neckline other than 14.
                                                        If Not (udtStyle.FNeckline = 14) Then  'drop leaf extension takes care of the Place on Fold text
                                                            If Not udtStyle.CFBoxPleat Then
                                                                dpP0.X = -0.125
                                                                dpP0.Y = CfNeckPt.Y - 2
                                                                Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                                                            End If
                                                        End If
                                                        ' Seam finishing needs a seam allowance, a layer
                                                        ' other than lyYFront, and no box pleat.
                                                        If udtSetting.SeamAll > 0 And iLayerNum <> lyYFront And Not udtStyle.CFBoxPleat Then 'ncs
                                                            'This draws the hemline

                                                            Call FinishFrontSeamAllowances(CfNeckPt, CfHem, FExtension)  'ncs
                                                        End If


                                                End Select
#End Region
                                        End Select ' udtStyle.FDarts
                                        ' The pleat position at the neck is stored on every
                                        ' non-jumpsuit path, half the pleat width from the center
                                        ' line. After FDarts 7 it uses the swung neck point.
                                        ' Example: PleatWidth 2 gives X = 1 at the neck's Y.
                                        gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                                        gdpCfPleatAtNeck.Y = CfNeckPt.Y

                                    End If
                                    'draw button marks = the buttontuck height
                                    If udtStyle.UClosure = 0 And udtStyle.CollarStyle = 11 Then
                                        ' With no closure and collar style 11, the button marks
                                        ' form an L. A vertical mark at minus half of (ButtonWidth
                                        ' + 0.5) runs from SeamAll above the neck to 6 below it,
                                        ' then a mark runs across to the center line. Example:
                                        ' ButtonWidth 0.5 puts the vertical mark at X = -0.5.
                                        dpP0.X = -((udtSetting.ButtonWidth + 0.5) / 2) ' it will be centered by the button
                                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll

                                        dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                                        dpP1.Y = CfNeckPt.Y - 6
                                        Call DrawMarkings(dpP0, dpP1)
                                        dpP0.X = 0 ' it will be centered by the button
                                        dpP0.Y = CfNeckPt.Y - 6

                                        dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                                        dpP1.Y = CfNeckPt.Y - 6
                                        Call DrawMarkings(dpP0, dpP1)

                                    End If

                            End Select ' routine FNeckline except 50
                    End Select ' udtStyle.FDarts

                End If ' giComponentFlag
            End If ' Twist
        End If
        Exit Sub

    End Sub
    ' Draws the Center Front Style if has a Single Breasted Closure
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawCenterFront for all single breasted Fitted Fitted and Loose tops
    ' Calls: Double Breasted uses DrawSingleBreastedClosure
    ' *************************************************************************
    Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double,
                                         ByVal CfNeckPt As modStructures.Point2d,
                                         ByVal FNeckPt As modStructures.Point2d,
                                         ByVal CfHem As modStructures.Point2d,
                                         ByVal HemAllowance As Double,
                                         ByVal iLayerNum As Integer,
                                         ByVal LayerColor As System.Drawing.Color)


        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' HemShape 11 stops the center line and the extension edge 3 above the hem. It closes the
        ' corner with an arc from (FExtension, hem Y + 3) through (-2.75, hem Y) to (-3, hem Y),
        ' and draws no top line or separate hem line.
        Select Case udtStyle.HemShape
            Case 11 ' unfinished
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y + 3
                Call DrawCF(dpP0, CfNeckPt)

                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3

                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y

                Call AddLineBP(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3

                dpP1.X = -2.75
                dpP1.Y = CfHem.Y
                dpP2.X = -3
                dpP2.Y = CfHem.Y
                Call AddArcBP(dpP0, dpP1, dpP2)
            Case Else

                ' Other hem shapes draw the center line, the extension edge at X = FExtension from
                ' hem to neck, a top line across at neck height, and a hem line from the extension
                ' corner back to the center hem.
                Call DrawCF(CfHem, CfNeckPt)


                dpP0.X = FExtension
                dpP0.Y = CfHem.Y

                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                Call AddLineBP(dpP0, dpP1)



                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y

                ' Stand collar necklines 11 and 12 get the top line as markings instead of a cut
                ' line.
                Select Case udtStyle.FNeckline ' straighten out the stand collar
                    Case 11, 12
                        Call DrawMarkings(CfNeckPt, dpP1)
                    Case Else
                        Call AddLineBP(CfNeckPt, dpP1)
                End Select
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y

                ' Only HemShape 1 with full hem treatment can get DrawHemline. The listed styles,
                ' jumpsuits and giComponentFlag 2 get a plain line, as do all other shapes and
                ' treatments.
                Select Case udtStyle.HemShape
                    Case 1
                        If udtStyle.HemlineTreatment = 0 Then ' full
                            Select Case udtStyleText.UStyle
                                Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                                    Call AddLineBP(dpP0, CfHem)
                                Case Else
                                    If giGarmentType = gtJumpsuit Then
                                        Call AddLineBP(dpP0, CfHem)
                                    Else
                                        If giComponentFlag = 2 Then '--and both are folded
                                            Call AddLineBP(dpP0, CfHem)
                                        Else
                                            Call DrawHemline(dpP0, CfHem)
                                        End If
                                    End If
                            End Select

                        Else

                            Call AddLineBP(dpP0, CfHem)
                        End If


                    Case Else
                        Call AddLineBP(dpP0, CfHem)

                End Select


        End Select ' udtstyle.hemshape

        ' gdFinCFLength and gdStartButton come from the full CfHem and neck point, even for
        ' HemShape 11 whose lines stop 3 above the hem. gdStartButton holds the neck's Y.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        ' The label is placed 0.125 left of the center line at half the neck point's Y.
        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2

        Call DrawCFText(dpP0)
        ' Hem seam lines need a seam allowance, a style outside the list, a non-jumpsuit garment,
        ' giComponentFlag other than 2, full hem treatment and HemShape 1. They form an L: across
        ' from the center line to FExtension + SeamAll at the hem allowance depth, then up to the
        ' hem. Example: FExtension 1 and SeamAll 0.5 end the lines at X 1.5.
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"

                Case Else
                    If giGarmentType <> gtJumpsuit Then
                        If giComponentFlag <> 2 Then

                            If udtStyle.HemlineTreatment = 0 Then ' full


                                Select Case udtStyle.HemShape
                                    Case 1

                                        dpP0.X = 0
                                        dpP0.Y = CfHem.Y - HemAllowance

                                        dpP1.X = FExtension + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        Call DrawHemlineSeam(dpP0, dpP1)

                                        dpP0.X = FExtension + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = FExtension + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        Call DrawHemlineSeam(dpP0, dpP1)

                                End Select


                            End If
                        End If
                    End If
            End Select '.uStyle
        End If ' udtsetting.seamall

        Exit Sub

    End Sub
    ' Draws the Center Front Style if has a Button Placket Closure
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawCenterFront
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double,
                                        ByVal CfNeckPt As modStructures.Point2d,
                                        ByVal FNeckPt As modStructures.Point2d,
                                        ByVal CfHem As modStructures.Point2d,
                                        ByVal HemAllowance As Double,
                                        ByVal iLayerNum As Integer,
                                        ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The center line runs from neck to hem. The CF label sits on the center line at X 0, 2
        ' below the neck, rather than 0.125 to its left as elsewhere.
        Call DrawCF(CfNeckPt, CfHem)
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y
        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y - 2

        Call DrawCFText(dpP0)

        '-----------draw placket 3 lines---------------
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y

        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        ' The placket has three bands, each FExtension wide. A fold marking sits at FExtension
        ' with its label 2 below the neck, and the cut edge is at three times FExtension. Example:
        ' FExtension 0.75 puts the fold at 0.75 and the edge at 2.25.
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfNeckPt.Y - 2

        Call DrawFoldlineText(dpP0)
        '-------------

        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y

        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)
        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        ' The top edge runs straight from the center neck point to the outer edge corner, across
        ' the fold.
        Call AddLineBP(CfNeckPt, dpP1)
        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y

        ' The hemline choice works like DrawSingleBreastedClosure, but without the vest styles in
        ' the list and without the giComponentFlag test.
        Select Case udtStyle.HemShape
            Case 1

                If udtStyle.HemlineTreatment = 0 Then ' full
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                            Call AddLineBP(dpP0, CfHem)
                        Case Else
                            If giGarmentType = gtJumpsuit Then
                                Call AddLineBP(dpP0, CfHem)
                            Else
                                Call DrawHemline(dpP0, CfHem)
                            End If
                    End Select

                Else

                    Call AddLineBP(dpP0, CfHem)
                End If


            Case Else
                Call AddLineBP(dpP0, CfHem)

        End Select


        ' For HemShape above 1 the hem allowance is replaced by SeamAll, yet the seam lines are
        ' still drawn for every hem shape, not just HemShape 1. They run from the center hem
        ' across to 3 × FExtension + SeamAll and up to the hem.
        If udtSetting.SeamAll > 0 Then
            If giGarmentType <> gtJumpsuit Then 'lingerie
                If udtStyle.HemlineTreatment = 0 Then ' full
                    If udtStyle.HemShape > 1 Then
                        HemAllowance = udtSetting.SeamAll
                    End If

                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FExtension * 3 + udtSetting.SeamAll
                    dpP0.Y = CfHem.Y
                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                End If
            End If
        End If

        Exit Sub

    End Sub
    ' Draws the Center Front Style if has a Hidden Placket Closure
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawCenterFront
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double,
                                        ByVal CfNeckPt As modStructures.Point2d,
                                        ByVal FNeckPt As modStructures.Point2d,
                                        ByVal CfHem As modStructures.Point2d,
                                        ByVal HemAllowance As Double,
                                        ByVal iLayerNum As Integer,
                                        ByVal LayerColor As System.Drawing.Color)


        ' PlacketExtension is 0.25 for buttons narrower than 0.75 and 0.5 otherwise. One placket
        ' unit is then ButtonWidth / 2 + PlacketExtension.
        Dim PlacketExtension As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        If udtSetting.ButtonWidth < 0.75 Then
            PlacketExtension = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            PlacketExtension = 0.5
        End If
        ' Unlike the button placket, the hidden placket keeps its cut edge at FExtension and draws
        ' its folds inside that width as markings.
        Call DrawCF(CfHem, CfNeckPt)
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2

        Call DrawCFText(dpP0)
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y

        Select Case udtStyle.HemShape
            Case 1

                If giGarmentType = gtJumpsuit Then
                    Call AddLineBP(dpP0, CfHem)
                Else
                    ' The hemline test here uses the text form of HemlineTreatment ("None"), while
                    ' the seam lines below test the numeric code for 0.
                    If udtStyleText.HemlineTreatment = "None" Then
                        Call DrawHemline(dpP0, CfHem)
                    Else
                        Call AddLineBP(dpP0, CfHem)
                    End If
                End If


            Case Else
                Call AddLineBP(dpP0, CfHem)

        End Select


        '-----------draw placket 5 lines---------------
        dpP0.X = udtSetting.ButtonWidth / 2 + PlacketExtension
        ' Fold markings sit at 1, 3 and 5 placket units, the last pulled back 0.125, and the
        ' middle one starts 0.125 above the neck. Example: ButtonWidth 0.5 gives a unit of 0.5 and
        ' lines at 0.5, 1.5 and 2.375; ButtonWidth 1 gives 1, 3 and 4.875.
        dpP0.Y = CfHem.Y
        dpP1.X = udtSetting.ButtonWidth / 2 + PlacketExtension
        dpP1.Y = CfNeckPt.Y
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + PlacketExtension) * 3
        dpP0.Y = CfHem.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + PlacketExtension) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        Call DrawMarkings(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2 + PlacketExtension) * 5) - 0.125 ' because we want the line not the tack too
        dpP0.Y = CfHem.Y
        dpP1.X = ((udtSetting.ButtonWidth / 2 + PlacketExtension) * 5) - 0.125
        dpP1.Y = CfNeckPt.Y
        Call DrawMarkings(dpP0, dpP1)

        '-------------
        'draw neckline of the placket
        dpP0.X = FExtension
        ' The outer edge at FExtension rises 0.125 above the neck. The top line then steps from
        ' the center neck point to each fold, alternating between neck height at the odd folds and
        ' 0.125 above it at the middle fold, and ends at the edge's top.
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = udtSetting.ButtonWidth / 2 + PlacketExtension
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, dpP1)

        dpP0.X = udtSetting.ButtonWidth / 2 + PlacketExtension
        dpP0.Y = CfNeckPt.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + PlacketExtension) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + PlacketExtension) * 3
        dpP0.Y = CfNeckPt.Y + 0.125
        dpP1.X = ((udtSetting.ButtonWidth / 2 + PlacketExtension) * 5) - 0.125 ' because we want the line not the tack too
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2 + PlacketExtension) * 5) - 0.125 ' because we want the line not the tack too
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        Call AddLineBP(dpP0, dpP1)


        'draw hemline

        If udtSetting.SeamAll > 0 Then
            ' Hem seam lines need a seam allowance, a non-jumpsuit garment, full hem treatment and
            ' HemShape 1. They run across the hem allowance to FExtension + SeamAll and up to the
            ' hem.
            If giGarmentType <> gtJumpsuit Then
                If udtStyle.HemlineTreatment = 0 Then ' full
                    Select Case udtStyle.HemShape
                        Case 1
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)


                    End Select


                End If
            End If ' lingerie
        End If

        Exit Sub

    End Sub
    ' Draws the Center Front Style closed with a Zipper
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double,
                                      ByVal CfNeckPt As modStructures.Point2d,
                                      ByVal FNeckPt As modStructures.Point2d,
                                      ByVal CfHem As modStructures.Point2d,
                                      ByVal HemAllowance As Double,
                                      ByVal SideDartAngle As Double,
                                      ByVal iLayerNum As Integer,
                                      ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' giComponentFlag 2 draws only a plain line and label. It also skips the seam block, which
        ' sits inside the Else.
        If giComponentFlag = 2 Then  ' avoid bodice for unfolded pattern
            Call AddLineBP(CfHem, CfNeckPt)
            dpP0.X = -0.125
            dpP0.Y = CfNeckPt.Y - 1
            Call DrawCFText(dpP0)
        Else

            Select Case udtStyle.FDarts
                Case 7

                    ' BustCupAdjustment receives this module's BustAdj field, not
                    ' DrawCenterFront's parameter of the same name.
                    BustCupAdjustment(BustAdj)

                    ' The second point goes into FLDartPoint, so this call does not refresh dpP0
                    ' before TrueDartEnd reads it.
                    GetFrontDartPoint(FUDartPoint, FLDartPoint)

                    LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                    ' This uses the same pivot construction as DrawFrontNoClosure's FDarts 7
                    ' branch, but here both edge pieces to CenterTop and CenterBottom are drawn
                    ' for every dart shape before the shape is chosen.
                    LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                    CenterBottom.X = 0
                    CenterBottom.Y = FUDartPoint.Y

                    LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                    LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)

                    Call AddLineBP(CfNeckPt, CenterTop)
                    Call AddLineBP(CfHem, CenterBottom)

                    Select Case udtStyle.FDartShape

                        ' The square shape differs from DrawFrontNoClosure: the curves start at
                        ' DartPt instead of the pivot, and the control point lies 0.1 from the leg
                        ' midpoint instead of 0.25.
                        Case 2 'Square

                            Call TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                            Call LocateMid(FUDartPoint, CenterTop, dpMidDart)
                            LegLength = LINELENGTH(FUDartPoint, dpMidDart)

                            Call LinePt(dpMidDart, FUDartPoint, LegLength, -gdRAngle, dpP2)
                            Call Locate(dpMidDart, dpP2, 0.1, dpP2)
                            Call DrawCurvedUpperDartLeg(DartPt, dpP2, CenterTop)

                            Call LocateMid(FUDartPoint, CenterBottom, dpMidDart)
                            LegLength = LINELENGTH(FUDartPoint, dpMidDart)

                            Call LinePt(dpMidDart, FUDartPoint, LegLength, gdRAngle, dpP2)
                            Call Locate(dpMidDart, dpP2, 0.1, dpP2)
                            Call DrawCurvedUpperDartLeg(DartPt, dpP2, CenterBottom)

                        Case 3 ' Ease
                            LocateMid(CenterTop, CenterBottom, P0)
                            ' The ease arc bows 0.1 toward positive X from the midpoint of
                            ' CenterTop and CenterBottom. The ease circles sit 1 unit along each
                            ' edge piece already drawn.
                            P0.X = P0.X + 0.1
                            Call AddArcBP(CenterTop, P0, CenterBottom)


                            Call Locate(CenterTop, CfNeckPt, 1, P0)
                            Call Locate(CenterBottom, CfHem, 1, P1)
                            Call EaseCircleMarking(P0)
                            Call EaseCircleMarking(P1)


                        Case Else
                            Call TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                            Call DrawDartLeg(CenterTop, DartPt)
                            Call DrawDartLeg(CenterBottom, DartPt)


                    End Select ' fDarthape
                    ' For FDarts 7 the label goes 3 below CenterBottom, whatever the dart shape.
                    dpP0.X = -0.125
                    dpP0.Y = CenterBottom.Y - 3
                    Call DrawCFText(dpP0)
                Case Else

#Region "Draw Jacket Zipper Front Neckline"

                    ' HemShape 11 ends the center edge 3 above the hem and adds the same corner
                    ' arc as DrawSingleBreastedClosure, from (FExtension, hem Y + 3) to (-3, hem
                    ' Y), though this routine draws no extension edge.
                    Select Case udtStyle.HemShape
                        Case 11 ' unfinished
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y + 3
                            Call AddLineBP(dpP0, CfNeckPt)

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y + 3

                            dpP1.X = -2.75
                            dpP1.Y = CfHem.Y
                            dpP2.X = -3
                            dpP2.Y = CfHem.Y
                            Call AddArcBP(dpP0, dpP1, dpP2)
                        Case Else
                            Call AddLineBP(CfHem, CfNeckPt)

                    End Select
                    ' gdFinCFLength is set only on this non-dart path; FDarts 7 leaves it
                    ' unchanged.
                    gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
                    If giComponentFlag <> 2 Then
                        dpP0.X = -0.125
                        dpP0.Y = CfNeckPt.Y / 2
                        Call DrawCFText(dpP0)
                    End If
#End Region

            End Select ' fDarts
            ' Hem seam lines run after either FDarts branch, for HemShape 1 only, and exclude the
            ' listed styles, dresses, neckline 14 and jumpsuits. The L starts at FExtension, not
            ' at the center line: a vertical at FExtension + SeamAll, then a short line across
            ' from FExtension.
            If udtSetting.SeamAll > 0 Then 'nfz
                Select Case udtStyleText.UStyle
                    Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped"
                    Case Else
                        Select Case udtStyle.HemShape  ' nfz
                            Case 1 ' nfz
                                If giComponentFlag <> 2 Then
                                    If giGarmentType <> gtDress Then
                                        If udtStyle.FNeckline <> 14 Then
                                            If giGarmentType <> gtJumpsuit Then
                                                dpP0.X = FExtension + udtSetting.SeamAll
                                                dpP0.Y = CfHem.Y
                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                Call DrawHemlineSeam(dpP0, dpP1)

                                                dpP0.X = FExtension
                                                dpP0.Y = CfHem.Y - HemAllowance
                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                        End If
                                    End If
                                End If
                        End Select


                End Select
            End If
        End If
        Exit Sub

    End Sub
    ' Draws the Center Front Style closed with a Surplice Overlap
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawSurpliceClosure(ByVal FExtension As Double,
                                   ByVal FNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d,
                                   ByVal HemAllowance As Double,
                                   ByVal iLayerNum As Integer,
                                   ByVal LayerColor As System.Drawing.Color)

        Dim dpCFHem As modStructures.Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)


        ' Define CF start
        dpCFHem.X = 0
        ' dpCFHem is the origin (0, 0), used as the top of the center line in several branches
        ' below.
        dpCFHem.Y = 0

        ' Dresses and jumpsuits take their own path, and the seam block at the end excludes both,
        ' so they get no hem seam lines.
        Select Case giGarmentType
            Case gtDress, gtJumpsuit ' Lingerie

                Select Case udtStyle.ULength

                    ' ULength 4 draws the center line from hem to origin (a cut line when
                    ' giComponentFlag is 2, a fold line otherwise), a neckline from FNeckPt to
                    ' (FExtension, 0), the extension edge down to hem height, and a straight hem.
                    Case 4 ' bandeau
                        Select Case giComponentFlag
                            Case 2 ' Pattern is cut flat
                                Call AddLineBP(CfHem, dpCFHem)
                            Case Else
                                Call DrawCF(CfHem, dpCFHem)
                        End Select

                        dpP1.X = FExtension
                        dpP1.Y = 0
                        Call AddLineBP(FNeckPt, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        Call AddLineBP(CfHem, dpP1)
                    ' For other lengths, a flat pattern draws the center to the origin and the
                    ' neckline from gdpFNeckPt to (FExtension, 0), adding the extension edge only
                    ' when the hem lies below Y 0. A folded pattern draws the fold line up to Y 8
                    ' and the neckline from FNeckPt straight to (FExtension, hem Y).
                    Case Else
                        Select Case giComponentFlag
                            Case 2 ' Pattern is cut flat
                                dpP1.X = 0
                                dpP1.Y = 0
                                Call AddLineBP(CfHem, dpP1)

                                dpP1.X = FExtension
                                dpP1.Y = 0
                                Call AddLineBP(gdpFNeckPt, dpP1)
                                If CfHem.Y < 0 Then
                                    dpP0.X = FExtension
                                    dpP0.Y = 0
                                    dpP1.X = FExtension
                                    dpP1.Y = CfHem.Y
                                    Call AddLineBP(dpP0, dpP1)
                                End If

                            Case Else
                                dpP1.X = 0
                                dpP1.Y = 8
                                Call DrawCF(CfHem, dpP1)
                                dpP1.X = FExtension
                                dpP1.Y = CfHem.Y
                                Call AddLineBP(FNeckPt, dpP1)
                        End Select
                        ' Both cut styles then close with a straight hem from the center hem to
                        ' the extension edge.
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        Call AddLineBP(CfHem, dpP1)
                End Select
            ' Other garment types draw the center line only when the hem's Y is below 0, so a hem
            ' at or above the origin leaves no center edge.
            Case Else ' everyone else
                If giComponentFlag = 2 Then ' Pattern is cut flat
                    If CfHem.Y < 0 Then
                        Call AddLineBP(CfHem, dpCFHem)
                    End If
                Else ' Pattern is folded
                    If CfHem.Y < 0 Then
                        Call DrawCF(CfHem, dpCFHem)
                    End If
                End If
                dpP1.X = FExtension
                ' A belted front lifts the neckline's end at FExtension to KickPleatHeight;
                ' otherwise it ends at Y 0.
                If udtStyle.BeltedFront Then 'add one inch for belt hole height
                    dpP1.Y = udtSetting.KickPleatHeight
                Else
                    dpP1.Y = 0
                End If

                Call AddLineBP(gdpFNeckPt, dpP1)
                ' The extension edge starts at (FExtension, 0) whatever height the neckline ended
                ' at, and is drawn only when the hem's Y is below 0.
                If CfHem.Y < 0 Then
                    dpP0.X = FExtension
                    dpP0.Y = 0
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y
                    Call AddLineBP(dpP0, dpP1)
                End If
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y

                ' Only an untreated hem with HemShape 1 or less on a folded pattern gets
                ' DrawHemline. Treated hems, other shapes and flat patterns get a plain line.
                If udtStyle.HemlineTreatment > 0 Then ' braided hemline
                    Call AddLineBP(CfHem, dpP1)
                Else
                    If udtStyle.HemShape > 1 Then
                        Call AddLineBP(CfHem, dpP1)
                    Else
                        If giComponentFlag = 2 Then
                            Call AddLineBP(CfHem, dpP1)
                        Else
                            Call DrawHemline(CfHem, dpP1)

                        End If

                    End If

                End If
        End Select

        ' Seam lines need a seam allowance, a garment that is neither dress nor jumpsuit, HemShape
        ' 1 and the text treatment "None". The hem seam is drawn in two pieces split at
        ' FExtension, plus the vertical at FExtension + SeamAll. Example: FExtension 1 and SeamAll
        ' 0.5 give pieces from 0 to 1 and from 1 to 1.5.
        If udtSetting.SeamAll > 0 Then

            If giGarmentType <> gtDress Then

                If giGarmentType <> gtJumpsuit Then '-- none of this is for lingerie
                    Select Case udtStyle.HemShape
                        Case 1
                            Select Case udtStyleText.HemlineTreatment
                                Case "None" ' bra

                                    dpP0.X = FExtension + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawHemlineSeam(dpP0, dpP1)

                                    ' draw hemline
                                    dpP0.X = 0
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = FExtension
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawHemlineSeam(dpP0, dpP1)

                                    dpP0.X = FExtension
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawHemlineSeam(dpP0, dpP1)

                            End Select


                    End Select
                End If ' not lingerie
            End If ' not lingerie
        End If
        Exit Sub

    End Sub
    ' Draws the Center Front Style closed with a Vee Overlap
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawVeeFrontClosure(ByVal FExtension As Double,
                                   ByVal CfNeckPt As modStructures.Point2d,
                                   ByVal FNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d,
                                   ByVal HemAllowance As Double,
                                   ByVal iLayerNum As Integer,
                                   ByVal LayerColor As System.Drawing.Color)


        ' Only tops, jackets, sheaths, dresses and jumpsuits draw anything; for other garment
        ' types this routine only sets layer and color. No seam allowance or hem seam lines are
        ' added here.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Define CF start

        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath

                Select Case udtStyleText.UStyle
                    ' Peplum and cropped styles draw the fold line from 0.5 above the hem to 4
                    ' below the neck. The neckline and the hem edge meet at (FExtension, half the
                    ' neck Y) to form the vee. Example: neck Y 14 puts the meeting point at Y 7.
                    Case "Peplum", "Crop Top", "Cropped"
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0
                        dpP1.Y = CfNeckPt.Y - 4
                        Call DrawCF(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y / 2
                        Call AddLineBP(gdpFNeckPt, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y / 2
                        Call AddLineBP(CfHem, dpP1)

                    ' Box style draws a fold line from Y 0 to Y 5 and only the neckline to
                    ' (FExtension, 0); no hem edge is drawn.
                    Case "Box"
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = 0
                        dpP1.Y = 5
                        Call DrawCF(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        If udtStyleText.UStyle = "Raglan" Then
                            Call AddLineBP(gdpFMidNeck, dpP1)
                        Else
                            Call AddLineBP(gdpFNeckPt, dpP1)
                        End If
                    ' Default top styles draw a fold line from Y -3 to Y 5 and the neckline to
                    ' (FExtension, 0), with no hem edge. Raglan starts the neckline at gdpFMidNeck
                    ' instead of gdpFNeckPt.
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -3
                        dpP1.X = 0
                        dpP1.Y = 5
                        Call DrawCF(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        If udtStyleText.UStyle = "Raglan" Then
                            Call AddLineBP(gdpFMidNeck, dpP1)
                        Else
                            Call AddLineBP(gdpFNeckPt, dpP1)
                        End If
                End Select
            Case gtDress, gtJumpsuit
                Select Case udtStyle.ULength
                    ' Dresses and jumpsuits with ULength 4 also draw the hem edge up to the same
                    ' (FExtension, 0) point that ends the neckline.
                    Case 4
                        dpP0.X = 0
                        dpP0.Y = -3
                        dpP1.X = 0
                        dpP1.Y = 5
                        Call DrawCF(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        If udtStyleText.UStyle = "Raglan" Then
                            Call AddLineBP(gdpFMidNeck, dpP1)
                        Else
                            Call AddLineBP(gdpFNeckPt, dpP1)
                        End If
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        Call AddLineBP(CfHem, dpP1)

                    ' Other lengths meet at (FExtension, neck Y - FNeckDepth), with the fold line
                    ' from 0.5 above the hem to 4 below the neck. Example: neck Y 14 and
                    ' FNeckDepth 5 give Y 9.
                    Case Else ' Bra
                        dpP0.X = 0
                        dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0
                        dpP1.Y = CfNeckPt.Y - 4
                        Call DrawCF(dpP0, dpP1)
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        If udtStyleText.UStyle = "Raglan" Then
                            Call AddLineBP(gdpFMidNeck, dpP1)
                        Else
                            Call AddLineBP(gdpFNeckPt, dpP1)
                        End If
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        Call AddLineBP(CfHem, dpP1)

                End Select

        End Select


    End Sub
    ' Draws the Center Front Style closed with a Diagonal Overlap
    ' **************************************************************************
    ' Returns
    ' Parameters:
    ' Called by: DrawFrontPattern
    ' Calls:
    ' *************************************************************************
    Friend Sub DrawDiagonalClosure(ByVal FExtension As Double,
                                   ByVal CfNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d,
                                   ByVal iLayerNum As Integer,
                                   ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The center line spans neck to hem. The overlap edge then runs from the neck out to X =
        ' FExtension and straight back to the center hem, closing a triangle with it.
        Call DrawCF(CfNeckPt, CfHem)
        Select Case udtStyle.FNeckline
            Case 43 ' scarf cowl
                ' Scarf cowl neckline 43 places the corner 1 below the neck; other necklines place
                ' it 0.25 below.
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y - 1
                Call AddLineBP(CfNeckPt, dpP1)
                Call AddLineBP(dpP1, CfHem)
            Case Else
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y - 0.25
                Call AddLineBP(CfNeckPt, dpP1)
                Call AddLineBP(dpP1, CfHem)
        End Select

        ' Seam finishing is called with an extension of 0 rather than FExtension.
        If udtSetting.SeamAll > 0 Then
            Call FinishFrontSeamAllowances(CfNeckPt, CfHem, 0)

        End If


        Exit Sub

    End Sub
    ' Draws the Garment for used when the center front is split
    ' **************************************************************************
    ' Returns
    ' Parameters: hem of the center front from the line drawn using FinLength
    ' Called by: DrawFrontPattern
    ' Calls: DrawFrontNoClosure,DrawSingleBreastedClosure,DrawFrontZipperClosure,DrawSurpliceClosure
    '       ,DrawButtonPlacketClosure,DrawDiagonalClosure,DrawHiddenPlacketClosure all in this module
    ' *************************************************************************
    Friend Sub DrawAlternateCenterFront(ByVal CfNeckPt As modStructures.Point2d, ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim dpInFNeckPt As modStructures.Point2d
        Dim dpCfHem As modStructures.Point2d
        Dim PlacketExtension As Double = 0
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' The hem sits on the neck point's X at FinLength minus CfExtension. Example: FinLength 20
        ' and CfExtension 2 give hem Y 18.
        dpCfHem.X = CfNeckPt.X
        dpCfHem.Y = FinLength - udtSetting.CfExtension 'tv
        If udtSetting.ButtonWidth < 0.75 Then
            PlacketExtension = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            PlacketExtension = 0.5
        End If
        ' A cut-on train or any dress replaces the hem allowance with SeamAll; DrawCenterFront
        ' does this only for the train.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        End If
        If giGarmentType = gtDress Then
            HemAllowance = udtSetting.SeamAll
        End If
        ' Dispatch follows DrawCenterFront without its neckline routing. Closure codes 0, 6 and 13
        ' go to DrawFrontNoClosure for every neckline, SideDartAngle is passed as 0, and the local
        ' dpInFNeckPt is passed as the front neck point.
        Select Case udtStyle.UClosure
            Case 0, 6, 13 ' None
                Call DrawFrontNoClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, 0, iLayerNum, LayerColor)
            Case 3, 4
                Call DrawSingleBreastedClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, iLayerNum,
                                                            LayerColor)
            Case 2, 17
                Call DrawFrontZipperClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, 0, iLayerNum,
                                                           LayerColor)
            Case 12 'surplice
                ' The surplice receives the global front neck point directly.
                Call DrawSurpliceClosure(FExtension, gdpFNeckPt, dpCfHem, HemAllowance, iLayerNum, LayerColor)
            Case 5
                Call DrawButtonPlacketClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, iLayerNum,
                                                            LayerColor)
            Case 8
                Call DrawHiddenPlacketClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, iLayerNum,
                                              LayerColor)
            Case 10
                Call DrawVeeFrontClosure(FExtension, CfNeckPt, dpInFNeckPt, dpCfHem, HemAllowance, iLayerNum, LayerColor)
            Case 11 'Diagonal
                Call DrawDiagonalClosure(FExtension, CfNeckPt, dpCfHem, iLayerNum, LayerColor)
        End Select
        ' Here the box pleat is drawn whatever giComponentFlag holds, unlike in DrawCenterFront.
        If udtStyle.CFBoxPleat Then
            Call DrawCenterFrontBoxPleat(CfNeckPt, dpCfHem, HemAllowance)
        End If

        Exit Sub

    End Sub

End Module
