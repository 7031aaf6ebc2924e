''' <summary>
''' In the subs below, parameters named CfWaistPt, BSideWaist, FSideHip and BSideHip hide the module
''' fields of the same names, so those fields are not written here.
''' </summary>
Module modCalcSkirtDarts
#Region " Module level Variables "

    Private FHip As Double
    Private BHip As Double
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private LeftTop As Point2d
    Private LeftBot As Point2d
    Private RightTop As Point2d
    Private RightBot As Point2d
    Private MidHip As Point2d
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private RDart1 As Point2d
    Private LDart1 As Point2d
    Private DartPt1 As Point2d
    Private RDart2 As Point2d
    Private LDart2 As Point2d
    Private DartPt2 As Point2d
    Private RDart3 As Point2d
    Private LDart3 As Point2d
    Private DartPt3 As Point2d
    Private MidDart1 As Point2d
    Private MidDart2 As Point2d
    Private MidDart3 As Point2d
    Private FWaistLen As Double
    Private BWaistLen As Double
    Private CenterWaist As Point2d
    Private FChest As Double
    Private BChest As Double

#End Region

    Friend Sub GetDressSkirtDimensions(ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, _
                                       ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, _
                                       ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FWaist As Double, _
                                       ByRef BWaist As Double)

        ' Chest, hip and waist must be fetched before the side waist calls, which take them as
        ' inputs.
        Call GetChest(FChest, BChest)

        Call GetHip(FHip, BHip)

        Call GetWaist(FWaist, BWaist)

        '***************************************************************************
        '     Front waist length
        '***************************************************************************

        Sideseam = udtSetting.FinLength

        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.FinLength
        ' The back piece is placed gdBodyWidth to the left of CF, and back X values count back
        ' from there.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.FinLength

        'Calculate Side Waist and Side Hip Points

        Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        FSideWaist.Y = udtSetting.FinLength

        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BSideWaist.Y = udtSetting.FinLength

        FSideHip.X = -FHip
        ' Both hip points lie HipDepth below the waist line at FinLength.
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

    End Sub

    Friend Sub GetKnitSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, _
                                      ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, _
                                      ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, _
                                      ByRef FWaist As Double, ByRef BWaist As Double)
        '****************************************************************************
        '   This subroutine holds the general process to decide for which style of 
        '   knit skirt to generate.

        ''****************************************************************************

        If giGarmentType = gtDress Then
            ' Dress skirts skip ease, stretch, side-seam move and drops entirely.
            Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist)
            Exit Sub
        End If

        ' A zero LowWaist is treated as unset and replaced in udtSetting itself, so later calls
        ' see the waist circumference.
        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir

        Sideseam = udtSetting.FinLength


        '***************************************************************************
        '     Front waist length
        '***************************************************************************

        FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        ' A quarter of circumference plus ease, scaled: LowWaist 28, ease 1, reduction 0.9 gives
        ' 29 / 4 * 0.9 = 6.525.
        BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

        Select Case udtStyle.WaistFit
            Case 2
                ' Fit 2 puts the waist halfway to the hip: waist 6.5, hip 9.5 gives 8.
                FWaist = FWaist + ((FHip - (FWaist)) / 2)
                BWaist = BWaist + ((BHip - (BWaist)) / 2)

            Case 3
                'Waist equals hip measurement
                FWaist = FHip
                BWaist = BHip
        End Select


        '*****************************************************************
        'Adjust Waist measurements for Front or Back Waist
        'Darts or Fullness 
        '*****************************************************************

        If udtSetting.SSMove > 0 Then      'negative ss movement
            ' Both branches add SSMove to the front and take it from the back, so front plus back
            ' stays constant; SSMove 0.5 widens the front by 0.5 and narrows the back by 0.5.
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then  'positive ss movement
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist + System.Math.Abs(udtSetting.SSMove)
        End If

        ' The hips move by the same amount as the waist, so the side seam shifts parallel.
        If udtSetting.SSMove > 0 Then      'negative ss movement
            FHip = FHip + udtSetting.SSMove
            BHip = BHip - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then  'positive ss movement
            FHip = FHip + udtSetting.SSMove
            BHip = BHip + System.Math.Abs(udtSetting.SSMove)
        End If

        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength

        Sideseam = udtSetting.FinLength

        'pick up values from the dim args
        'and assign to module-level vars
        gdFrontHip = FHip
        gdBackHip = BHip


        '******************************************************************************
        'Find cf,cb waist points
        '******************************************************************************

        'cf,cb waist points

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        '******************************************************************************
        'Find front,back side waist points 
        '******************************************************************************

        'Find front side waist

        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam

        'Find back side waist

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        '******************************************************************************
        'Find Hip points
        '******************************************************************************

        'Front Hip
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - (udtSetting.HipDepth)

        'Back Hip
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - (udtSetting.HipDepth)

        '******************************************************************************
        'Find lengths of front,back side waist
        '******************************************************************************

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)

        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        '******************************************************************************
        'Adjust Points for CF,CB and Side seam Drops
        '******************************************************************************

        'The proper adjustments for the CFDrop are never clearly
        'agreed upon.  We now leave it to the individual.

        If udtSetting.CfDrop = 0 Then
            ' do nothing
        Else
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If

        'The proper adjustments for the CBDrop are never clearly
        'agreed upon.  We now leave it to the individual.

        If udtSetting.CbDrop = 0 Then
            ' do nothing
        Else
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If

        'adjust for Side Seam drop here
        'move side waists & hips if defined

        If udtSetting.SsDrop = 0 Then
            ' do nothing

        Else

            Select Case udtStyle.WaistFit
                ' With fit 3 the waist equals the hip, so the straight waist-to-hip line is used.
                Case 3
                    'drop applies to Waist only

                    Call Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
                    Call Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)

                Case Else
                    'drop applies to Waist and Hip

                    'front skirt
                    dpP0.X = FSideHip.X
                    ' A point 0.25 above the hip gives a vertical line at the hip X for the arc
                    ' placement.
                    dpP0.Y = FSideHip.Y + 0.25

                    ' FSideWaist is both the arc centre and the output, so its old value is
                    ' overwritten.
                    Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)

                    'back skirt
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y + 0.25

                    Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)

            End Select

        End If

        '******************************************************************************
        'Find final lengths of front,back side waist
        '******************************************************************************

        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)

        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

    End Sub
End Module
