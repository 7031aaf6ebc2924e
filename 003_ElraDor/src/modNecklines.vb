''' <summary>
''' Draws the neckline, center-front and center-back outlines of bodice pattern pieces for several
''' garment styles. Each entry routine first prepares shared state: front and back extensions go
''' into module fields, then the neckline is calculated, then the neck and shoulder points. Front
''' work passes the bust adjustment and back work passes 0. The routine then picks its draw calls
''' from the neckline and length style codes and the garment type. Finish lengths are usually
''' shortened by the configured center-front or center-back extension before drawing.
''' </summary>
Module modNecklines
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, Int1 As Point2d, BNeckPt As Point2d, FUDartPoint As Point2d, FLDartPoint As Point2d, BUDartPoint As Point2d, BLDartPoint As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d
    ''' <summary>
    ''' FExtension and BExtension are filled by GetExtensions in each entry routine and handed to
    ''' the center-front and center-back draws. HemAllowance is the module-level value set in
    ''' AsymmetricBodiceNecklines. Routines with a HemAllowance parameter shadow it.
    ''' </summary>
    Private FExtension As Double = 0, BExtension As Double = 0, HemAllowance As Double = 0
    Friend Sub DrawNecklineFront(SideDartAngle As Double, FrontFinLength As Double, BustAdj As Double,
                                     HemAllowance As Double, iLayerNum As Integer, LayerColor As Color)
        Dim FShoulderAngle As Double = 0
        ' Only the front entry applies BustCupAdjustment, and it does so before the neckline
        ' calculation.
        BustCupAdjustment(BustAdj)
        GetExtensions(FExtension, BExtension)
        ' Every entry routine runs CalcNeckline before CalcNeckShoulderPoints.
        Call CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        'Need to change from front folded line to back folded line configuration
        Select Case udtStyle.FNeckline
            ' Front neckline code 29 draws no front neckline here, as in the raglan and
            ' oversized-shirt routines.
            Case 29
            Case Else
                ' Upper length codes 3 and 4 keep the full length. Otherwise CfExtension is taken
                ' off: a finish length of 20 with CfExtension 2 draws at 18.
                If udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor) Else DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, iLayerNum, LayerColor)
        End Select
        Select Case udtStyleText.UStyle
            ' Puzzle style draws no center front at all. For other styles, front neckline codes 20
            ' and 33 also skip it.
            Case "Puzzle"
            Case Else
                Select Case udtStyle.FNeckline
                    Case 20, 33
                    Case Else
                        ' Dresses and jumpsuits keep the full front length here, while other
                        ' garment types are shortened by CfExtension.
                        If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, HemAllowance, iLayerNum, LayerColor) Else DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)
                End Select
        End Select
    End Sub
    Friend Sub DrawNecklineBack(BackFinLength As Double, HemAllowance As Double, iLayerNum As Integer, LayerColor As Color)
        GetExtensions(FExtension, BExtension)
        Call CalcNeckline()
        ' The back passes 0 as the bust adjustment.
        CalcNeckShoulderPoints(0)
        ' Interface style 1 enables the neck shape controls on the settings form.
        If udtGlobal.InterfaceStyle = 1 Then Call AllFormSettings.EnableNeckShape()
        ' Only dresses keep the full back length. Jumpsuits, unlike on the front, are shortened by
        ' CbExtension.
        If giGarmentType = gtDress Then DrawBackNeckline(BackFinLength, lyUBack, colUBack) Else DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyUBack, colUBack)
        Select Case udtStyle.BNeckline
            Case 28, 30
                ' For back neckline codes 28 and 30, the center back is drawn only at upper length
                ' codes 0 and 4. Other lengths get none.
                Select Case udtStyle.ULength
                    Case 0, 4
                        'Avoids the semicircle hem with all the other necklines
                        If giGarmentType = gtDress Then DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack) Else DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
                End Select
            Case Else
                If giGarmentType = gtDress Then DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack) Else DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
        End Select
    End Sub
    Friend Sub RaglanNecklines(BustAdj As Double, FinLength As Double, BackFinLength As Double, HemAllowance As Double)
        Dim FShoulderAngle As Double = 0
        Call CalcNeckline()
        Call CalcNeckShoulderPoints(BustAdj)
        Call GetExtensions(FExtension, BExtension)
        If udtStyle.FNeckline <> 29 Then DrawRaglanFrontNeckline(FinLength, BustAdj)
        ' FShoulderAngle is still 0, so the center front gets no side dart angle. Its length is
        ' shortened by CfExtension for every garment type.
        DrawCenterFront(FShoulderAngle, BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance, lyUFront, colUFront)
        Call DrawRaglanBackNeckline()
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub
    Friend Sub OversizedShirtNecklines(FrontFinLength As Double, BackFinLength As Double, HemAllowance As Double)
        Call CalcNeckline()
        CalcNeckShoulderPoints(0)
        Call GetExtensions(FExtension, BExtension)
        ' Replaces the back neck point's height with the front's after the neck and shoulder
        ' points are calculated, so the back neckline starts at the front neck height.
        gdpBNeckPt.Y = gdpFNeckPt.Y
        ' The front uses the full FrontFinLength with zero bust adjustment and zero dart angle.
        If udtStyle.FNeckline <> 29 Then DrawFrontNeckline(0, 0, FrontFinLength, lyUFront, colUFront)
        DrawCenterFront(0, 0, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyUBack, colUBack)
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub
    Friend Sub OversizedShirtBackNeckline(FrontFinLength As Double, BackFinLength As Double, HemAllowance As Double,
                                          iLayerNum As Integer, LayerColor As Color)
        Call CalcNeckline()
        CalcNeckShoulderPoints(0)
        Call GetExtensions(FExtension, BExtension)
        gdpBNeckPt.Y = gdpFNeckPt.Y
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyUBack, colUBack)
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub
    Friend Sub AsianSheathNecklines(SideDartAngle As Double, FrontFinLength As Double, BackFinLength As Double,
                                     BustAdj As Double, HemAllowance As Double)
        Dim BackCenterAdj As Double = 0
        Call GetExtensions(FExtension, BExtension)
        Call CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        If udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 17 Then BackCenterAdj = gdpBNeckPt.Y - 0.5
        ' Only the front neckline, back neckline and center back are drawn. The front keeps full
        ' length, and the back is shortened by CbExtension.
        DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, lyUFront, colUFront)
        DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyUBack, colUBack)
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, 104, colUBack)
    End Sub
    Friend Sub StrappedFrontNecklines(SideDartAngle As Double, FrontFinLength As Double, BustAdj As Double, HemAllowance As Double, iLayerNum As Integer, LayerColor As Color)
        GetExtensions(FExtension, BExtension)
        Call CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        Dim CenterMidPoint As Point2d
        ' The same CenterMidPoint local is passed first to the strapped neckline draw and then to
        ' the alternate center-front draw.
        DrawStrappedFrontNeckline(CenterMidPoint, BustAdj, SideDartAngle, FrontFinLength, iLayerNum, LayerColor)
        DrawAlternateCenterFront(CenterMidPoint, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)
    End Sub
    Friend Sub StrappedBackNecklines(BackFinLength As Double, HemAllowance As Double, iLayerNum As Integer,
                                     LayerColor As Color)
        Call GetExtensions(FExtension, BExtension)
        Call CalcNeckline()
        CalcNeckShoulderPoints(0)
        Dim CenterMidPoint As Point2d
        DrawStrappedBackNeckline(CenterMidPoint, BackFinLength - udtSetting.CbExtension, iLayerNum, LayerColor)
        ' Unlike the other back routines, this center back uses the caller's layer and color
        ' rather than layer 104.
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)
    End Sub
    Friend Sub AsymmetricBodiceNecklines(SideDartAngle As Double, BustAdj As Double, FrontFinLength As Double, BackFinLength As Double)
        Dim CenterBackAdj As Double = 0
        Call CalcNeckline()
        If udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 17 Then CenterBackAdj = gdpBNeckPt.Y - 0.5
        ' This routine has no HemAllowance parameter, so the assignment sets the module-level
        ' field.
        HemAllowance = udtSetting.SeamAll
        CalcNeckShoulderPoints(BustAdj)
        ' Both front halves and the back use the unshortened finish lengths. BustAdj goes to both
        ' front halves.
        DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength, lyUFront, colUFront)
        DrawRightFrontNeckline(BustAdj, SideDartAngle, FrontFinLength)
        DrawBackNeckline(BackFinLength, lyUBack, colUBack)
        ' BExtension is read fresh here for the current style.
        Call GetExtensions(FExtension, BExtension)
        ' The seam allowance serves as the hem allowance for this center back.
        DrawCenterBack(BackFinLength, udtSetting.SeamAll, BExtension, 104, colUBack)
    End Sub
End Module
