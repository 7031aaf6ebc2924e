''' <summary>
''' Computes the base pant and culotte draft from the shared measurement, setting and style records,
''' then places single front and back waist darts on it. GetPantDimensions works out hip, waist,
''' crotch-extension, grain and hem widths, then waist, hip and crotch coordinates, and returns them
''' through ByRef arguments. It also stores front and back hip and waist widths in gd globals. The
''' two dart routines call GetPantDimensions on this module's own fields, so they always rebuild the
''' draft first and then measure the dart legs from the new centre-front or centre-back waist point.
''' GetCulottePantDimensions is a separate, simpler draft. It uses no stretch reduction or
''' crotch-cut table. Front centre sits at X 0 with the side toward negative X, and back centre sits
''' at -gdBodyWidth.
''' </summary>
Module modCalcPantDarts
    ''' <summary>
    ''' Scratch point used only to build the helper point passed to LocatePtArc in the side-waist
    ''' drop.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private RDart2 As Point2d
    Private RDart3 As Point2d
    Private LDart2 As Point2d
    Private LDart3 As Point2d
    Private RDart4 As Point2d
    Private LDart4 As Point2d
    Private FCrotchPt As Point2d
    Private BCrotchPt As Point2d
    Private CfWaist As Point2d
    Private CbWaist As Point2d
    Private CbWaistPt As Point2d
    Private CfWaistPt As Point2d
    ''' <summary>
    ''' Set only in the fitted branch of GetPantDimensions, yet also read by the jumpsuit side-waist
    ''' step, so it keeps any value from an earlier call.
    ''' </summary>
    Private FChest As Double
    Private BChest As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private CenterWaist As Point2d
    Private SideHip As Point2d
    Private CbDartPt As Point2d
    Private dAngle As Double
    Private LeftTop As Point2d
    Private LeftBot As Point2d
    Private RightTop As Point2d
    Private RightBot As Point2d
    Private MidHip As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private FHip As Double
    Private BHip As Double
    Private FWaist As Double
    Private BWaist As Double
    Private FCwd As Double
    Private BCwd As Double
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private Crotch As Double
    Private FGrain As Double
    Private BGrain As Double
    Private FHem As Double
    Private BHem As Double
    Private FCrotchExt As Double
    Private BCrotchExt As Double
    Private FDart As Double
    Private BDart As Double
    Private FWaistLen As Double
    Private BWaistLen As Double
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    Private BustAdj As Double
    Private FMidCrotch As Point2d
    Private BMidCrotch As Point2d

    ''' <summary>
    ''' Parameters named like module fields shadow them inside this routine, while FHip, BHip,
    ''' FChest, BChest, FCwd, BCwd, Sideseam, CFront, CBack and Crotch still write the module
    ''' fields.
    ''' </summary>
    Friend Sub GetPantDimensions(ByRef CfWaistPt As Point2d,
                                 ByRef CbWaistPt As Point2d,
                                 ByRef FSideWaist As Point2d,
                                 ByRef BSideWaist As Point2d,
                                 ByRef FMidHip As Point2d,
                                 ByRef BMidHip As Point2d,
                                 ByRef FSideHip As Point2d,
                                 ByRef BSideHip As Point2d,
                                 ByRef CrotchPt As Point2d,
                                 ByRef BCrotchPt As Point2d,
                                 ByRef FMidCrotch As Point2d,
                                 ByRef BMidCrotch As Point2d,
                                 ByRef FWaist As Double,
                                 ByRef BWaist As Double,
                                 ByRef FGrain As Double,
                                 ByRef BGrain As Double,
                                 ByRef FHem As Double,
                                 ByRef BHem As Double,
                                 ByRef FCrotchExt As Double,
                                 ByRef BCrotchExt As Double)

        Dim Zero As Double = 0.0

        Dim dHalfHip As Double = 0.0,
            dCrotchLength As Double = 0.0

        ' Writes the default back into the shared settings, so a zero low waist becomes the waist
        ' circumference for this and every later draft, the culotte draft included.
        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir

        Select Case giGarmentType
            Case GarmentType.PANTFITTED
                ' Front and back quarter widths come from the dart-calculation module here, not
                ' from the circumference formula used for other garment types.
                modDartCalculations.BustCupAdjustment(BustAdj)
                modDartCalculations.GetChest(FChest, BChest)
                modDartCalculations.GetHip(FHip, BHip)
                modDartCalculations.GetWaist(FWaist, BWaist)

                FCwd = udtMeas.BustPoint
                BCwd = udtSetting.BTorsoDartPosition

                Sideseam = gdSideseam
                ' The fitted centre waist sits below the side seam height by 1/8 in front and 1/4
                ' at back, e.g. a side seam of 10 gives 9.875 and 9.75.
                CFront = Sideseam - (1 / 8)
                CBack = Sideseam - 1 / 4
                Select Case udtStyle.WaistFit
                    Case modStructures.WaistFit.HIP_WAIST
                        ' Moves the waist halfway toward the hip, e.g. waist 8 and hip 10 give 9.
                        FWaist = (FWaist + ((FHip - FWaist) / 2))
                        BWaist = (BWaist + ((BHip - BWaist) / 2))

                    Case modStructures.WaistFit.HIP
                        FWaist = FHip
                        BWaist = BHip

                End Select

            Case Else
                ' Each quarter is circumference plus ease over four, scaled for stretch, e.g. hip
                ' 38 plus ease 2 with reduction 0.9 gives 9.
                FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
                BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
                FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
                BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction

                Select Case udtStyle.WaistFit
                    Case modStructures.WaistFit.HIP_WAIST
                        FWaist = (FWaist + ((FHip - FWaist) / 2))
                        BWaist = (BWaist + ((BHip - BWaist) / 2))

                    Case modStructures.WaistFit.HIP
                        FWaist = FHip
                        BWaist = BHip

                End Select

                ' Side-seam move
                If udtSetting.SSMove > 0 Then ' Back is left, front is right 
                    ' Whatever the front gains the back loses, so the total stays the same, e.g. a
                    ' move of 0.5 turns 9 and 9 into 9.5 and 8.5, and a move of -0.5 into 8.5 and
                    ' 9.5.
                    FWaist += udtSetting.SSMove
                    BWaist -= udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then ' Front is left, back is right
                    FWaist += udtSetting.SSMove
                    BWaist += System.Math.Abs(udtSetting.SSMove)
                End If

                ' Side-seam move
                If udtSetting.SSMove > 0 Then ' Back is left, front is right 
                    FHip += udtSetting.SSMove
                    BHip -= udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then ' Front is left, back is right
                    FHip += udtSetting.SSMove
                    BHip += System.Math.Abs(udtSetting.SSMove)
                End If

                ' Outside the fitted branch, centre front, centre back and side seam all share one
                ' height.
                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront
        End Select

        ' calculate half hip and waist measurements and grain
        ' also calculate side seam length based on hip depth

        gdFrontHip = FHip
        gdBackHip = BHip
        ' Both bases use the plain quarter hip without stretch reduction, which is applied to the
        ' extensions further down.
        dHalfHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)

        dCrotchLength = ((udtMeas.HipCir + udtSetting.HipEase) / 4)

        Select Case udtStyle.CrotchCut
            Case CrotchCut.NARROW
                FCrotchExt = (dHalfHip * gdFCrotch) + udtSetting.FCrotchExt
                BCrotchExt = (dCrotchLength * gdBCrotch) - 0.75 + udtSetting.BCrotchExt
            Case CrotchCut.MED
                FCrotchExt = (dHalfHip * gdFCrotch) + udtSetting.FCrotchExt
                BCrotchExt = (dCrotchLength * gdBCrotch) + udtSetting.BCrotchExt
            Case CrotchCut.WIDE
                FCrotchExt = JEANSCROTCH() + udtSetting.FCrotchExt
                BCrotchExt = (dCrotchLength * gdBCrotch) - 1.0 + udtSetting.BCrotchExt
            Case Else
                FCrotchExt = (dHalfHip * gdFCrotch) + udtSetting.FCrotchExt
                BCrotchExt = (dCrotchLength * gdBCrotch) - 0.75 + udtSetting.BCrotchExt
        End Select

        ' Palazzo styles ignore the crotch cut and always take the narrow formula.
        Select Case udtStyleText.LStyle
            Case "Palazzo"
                FCrotchExt = (dHalfHip * gdFCrotch) + udtSetting.FCrotchExt
                BCrotchExt = (dCrotchLength * gdBCrotch) - 0.75 + udtSetting.BCrotchExt
        End Select

        ' Front plus back hip plus both crotch extensions gives the total width across the thigh
        ' line that the check below compares with the thigh circumference.
        Dim bHipCrotchValue As Double = FHip + BHip + (FCrotchExt + BCrotchExt)

        If udtSetting.StretchType < StretchType.HIGH_STRECTH Then

            ' Below high stretch, a total short of thigh plus a cut-dependent allowance has its
            ' shortfall split equally between the two extensions, e.g. narrow with a total of 24
            ' and a thigh of 23 falls short of 25.5 by 1.5, so each extension grows by 0.75.
            Select Case udtStyle.CrotchCut
                Case CrotchCut.NARROW
                    Dim iValue As Double = (bHipCrotchValue - (gdThighCir + 2.5))
                    If bHipCrotchValue < gdThighCir + 2.5 Then
                        FCrotchExt += Math.Abs(iValue / 2)
                        BCrotchExt += Math.Abs(iValue / 2)
                    End If
                Case CrotchCut.MED
                    Dim iValue As Double = (bHipCrotchValue - (gdThighCir + 3.5))

                    If bHipCrotchValue < gdThighCir + 3.5 Then
                        FCrotchExt += Math.Abs(iValue / 2)
                        BCrotchExt += Math.Abs(iValue / 2)
                    End If

                Case CrotchCut.WIDE
                    Dim iValue As Double = (bHipCrotchValue - (gdThighCir + 2.0))
                    If bHipCrotchValue < gdThighCir + 2.0 Then
                        FCrotchExt += Math.Abs(iValue / 2)
                        BCrotchExt += Math.Abs(iValue / 2)
                    End If
                Case Else
                    Dim iValue As Double = (bHipCrotchValue - (gdThighCir + 3.5))
                    If bHipCrotchValue < gdThighCir + 3.5 Then
                        FCrotchExt += Math.Abs(iValue / 2)
                        BCrotchExt += Math.Abs(iValue / 2)
                    End If
            End Select

        End If

        ' Stretch reduction is applied after the thigh check, so the minimum is enforced on
        ' unreduced widths.
        FCrotchExt = FCrotchExt * udtSetting.StretchReduction
        BCrotchExt = BCrotchExt * udtSetting.StretchReduction
        ' The grain line sits halfway across hip plus extension, e.g. hip 10 and extension 2 put
        ' it at 6.
        FGrain = (FHip + FCrotchExt) / 2
        ' gdBodyWidth cancels out, so this equals (BHip + BCrotchExt) / 2.
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2

        Select Case giGarmentType
            Case gtSloper, gtPants
                ' Only sloper and pants types take these distances from the grain. Other types
                ' keep the earlier FCwd and BCwd values from the fitted branch or a previous call.
                FCwd = FHip - FGrain
                BCwd = BHip - BGrain

        End Select

        ' Half the hem circumference, with 0.25 moved from front to back, e.g. a hem of 16 at no
        ' reduction gives 7.75 and 8.25.
        FHem = ((udtSetting.PantHemCir / 2) - 0.25) * udtSetting.StretchReduction
        BHem = ((udtSetting.PantHemCir / 2) + 0.25) * udtSetting.StretchReduction

        ' Side-seam move
        If udtSetting.SsMove > 0 Then ' Back is left, front is right 
            FHem += udtSetting.SsMove
            BHem -= udtSetting.SsMove
        ElseIf udtSetting.SsMove < 0 Then ' Front is left, back is right
            FHem += udtSetting.SsMove
            BHem += System.Math.Abs(udtSetting.SsMove)
        End If

        ' The jumpsuit places the waist at the side-seam height and takes side-waist X from the
        ' chest, waist and hip routines. Its mid-hip sits at only half the hip depth.
        Select Case giGarmentType
            Case gtJumpsuit
                CfWaistPt.X = Zero
                CfWaistPt.Y = gdSideseam
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam

                ' sideseam calc
                GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
                FSideWaist.Y = gdSideseam
                GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
                BSideWaist.Y = gdSideseam

                Crotch = gdCrotchDepth + udtSetting.CrotchEase

                ' The front crotch point lies FCrotchExt to the right of centre front. The back
                ' one lies BCrotchExt beyond centre back, and both sit crotch depth plus ease
                ' below the side waist.
                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = Zero
                FMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)
                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - (udtSetting.HipDepth / 2)

            Case Else

                ' sideseam calc
                CfWaistPt.X = Zero
                ' Centre front starts at X 0. The front side waist lies FWaist to the left, and
                ' the back side waist lies BWaist to the right of centre back.
                CfWaistPt.Y = CFront
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = CBack

                FSideWaist.X = -FWaist
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - BWaist)

                BSideWaist.Y = Sideseam

                Crotch = gdCrotchDepth + udtSetting.CrotchEase

                CrotchPt.X = FCrotchExt
                CrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                ' Mid-hip points start on the centre lines at hip depth below the side waist.
                FMidHip.X = Zero
                FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth
                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth

        End Select

        ' Side-hip points hang hip depth below the side-waist heights. For the jumpsuit this is
        ' below the side-seam height the waists were given.
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        ' Waist lengths are captured before any drop moves the waist points.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Drops apply only to sloper and pants. Each non-zero drop moves a waist point toward its
        ' hip point, and the output argument is the same point being moved.
        Select Case giGarmentType
            Case gtSloper, gtPants
                ' center front drop
                If udtSetting.CfDrop Then
                    Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
                End If

                ' center back drop
                If udtSetting.CbDrop Then
                    Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
                End If

                ' sidewaist drop
                If udtSetting.SsDrop Then
                    Select Case udtStyle.WaistFit
                        Case modStructures.WaistFit.HIP
                            Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
                            Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)
                        ' For fits other than hip, the side waist follows LocatePtArc through a
                        ' helper point 0.25 above the side hip instead of a straight line to it.
                        Case Else
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y + 0.25
                            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)

                            dpP0.X = BSideHip.X
                            dpP0.Y = BSideHip.Y + 0.25
                            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)

                    End Select

                End If
        End Select

        Select Case giGarmentType
            Case gtJumpsuit
                ' Mid-crotch points come from Locate with a distance of -0.25 along the mid-hip to
                ' centre-waist line.
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

            Case gtSloper, gtPants
                ' women and men at the hip
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BSideHip, BMidHip, BHip, BMidHip)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

                ' move center front and back horizontal line based on cfcrotchwidth/height/move
                ' And cfcrotchwidth/height/move
                FMidHip.X = FMidHip.X + udtSetting.FCrotchWidth
                FMidHip.Y = FMidHip.Y + udtSetting.FCrotchHeight
                FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
                FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
                BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
                BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
                BMidCrotch.X = BMidCrotch.X + udtSetting.BCrotchWidth
                BMidCrotch.Y = BMidCrotch.Y + udtSetting.BCrotchHeight
        End Select

        ' The stored waist widths are the final values, after fit blending and the side-seam move.
        gdFrontWaist = FWaist
        gdBackWaist = BWaist

        ' if wildcuty - reduce side waist angle
        If udtStyle.WildCut Then CalculateWildCut(BSideWaist, CbWaistPt, BSideHip)

        If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
            '== if using sidewaist coordinates to base the back and front waist
            '== push the side waist coordinate (back and front) at the back and front side waist points.
            Dim dFrontMove As Double = 0
            Dim dBackMove As Double = 0


            ' The side waist is pushed out to the side hip, and the centre waist moves by the same
            ' amount. The waist width stays the same, e.g. side hip -10 and side waist -8 give a
            ' move of 2, turning the front waist from 0 to -8 into -2 to -10.
            dFrontMove = System.Math.Abs(FSideHip.X - FSideWaist.X)
            dBackMove = System.Math.Abs(BSideHip.X - BSideWaist.X)
            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
            CfWaistPt.X = CfWaistPt.X - dFrontMove
            CbWaistPt.X = CbWaistPt.X + dBackMove

        End If

    End Sub

    ''' <summary>
    ''' Converts gdWildCutAngle to radians and keeps it in the module field dAngle. Centre back
    ''' waist and back side waist each keep their distance from BSideHip and are passed to LinePt
    ''' with the negated angle, which writes the new point over the old one.
    ''' </summary>
    Friend Sub CalculateWildCut(ByRef BSideWaist As Point2d, _
                                   ByRef CbWaistPt As Point2d, _
                                   ByVal BSideHip As Point2d)

        dAngle = DEG2RAD(gdWildCutAngle)

        Dim Distance As Double = LINELENGTH(BSideHip, CbWaistPt)

        LinePt(BSideHip, CbWaistPt, Distance, -dAngle, CbWaistPt)

        Distance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, Distance, -dAngle, BSideWaist)


    End Sub

    ''' <summary>
    ''' Culotte widths use quarter circumferences without stretch reduction or thigh checks. The
    ''' side waist is set at the hip width, not the waist width. Results go to the ByRef arguments
    ''' and the module's waist-length fields.
    ''' </summary>
    Friend Sub GetCulottePantDimensions(ByRef CfWaistPt As Point2d, _
                                         ByRef CbWaistPt As Point2d, _
                                         ByRef FSideWaist As Point2d, _
                                         ByRef BSideWaist As Point2d, _
                                         ByRef FSideHip As Point2d, _
                                         ByRef BSideHip As Point2d, _
                                         ByRef CrotchPt As Point2d, _
                                         ByRef BCrotchPt As Point2d, _
                                         ByRef FWaist As Double, _
                                         ByRef BWaist As Double, _
                                         ByRef FGrain As Double, _
                                         ByRef BGrain As Double, _
                                         ByRef FHem As Double, _
                                         ByRef BHem As Double, _
                                         ByRef FCrotchExt As Double, _
                                         ByRef BCrotchExt As Double)

        ' calculate half hip and waist measurements and grain
        ' also calculate side seam length based on hip depth
        FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
        BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

        ' An empty first branch leaves widths unchanged for a zero move. Otherwise the shift is
        ' the same trade between front and back used in the pant draft.
        If udtSetting.SsMove = 0 Then
        ElseIf udtSetting.SsMove > 0 Then ' Back is left, front is right 
            FWaist += udtSetting.SsMove
            BWaist -= udtSetting.SsMove
        ElseIf udtSetting.SsMove < 0 Then ' Front is left, back is right
            FWaist += udtSetting.SsMove
            BWaist += System.Math.Abs(udtSetting.SsMove)
        End If

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        If udtSetting.SsMove = 0 Then
        ElseIf udtSetting.SsMove > 0 Then ' Back is left, front is right 
            FHip += udtSetting.SsMove
            BHip -= udtSetting.SsMove
        ElseIf udtSetting.SsMove < 0 Then ' Front is left, back is right
            FHip += udtSetting.SsMove
            BHip += System.Math.Abs(udtSetting.SsMove)
        End If

        CFront = gdSideseam
        CBack = gdSideseam
        Sideseam = CFront

        FCrotchExt = (FHip * gdFCrotch) + udtSetting.FCrotchExt
        ' The back base is the back hip, not the half-hip used in the pant draft.
        BCrotchExt = (BHip * gdBCrotch) - 0.75 + udtSetting.BCrotchExt

        FGrain = (FHip + FCrotchExt) / 2

        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2

        FCwd = FHip - FGrain
        BCwd = BHip - BGrain

        FHem = (udtSetting.PantHemCir / 2) - 0.25
        BHem = (udtSetting.PantHemCir / 2) + 0.25
        ' Side-seam move
        If udtSetting.SsMove > 0 Then
            ' Back is left, front is right 
            FHem += udtSetting.SsMove
            BHem -= udtSetting.SsMove
        ElseIf udtSetting.SsMove < 0 Then
            ' Front is left, back is right
            FHem += udtSetting.SsMove
            BHem += System.Math.Abs(udtSetting.SsMove)
        End If

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        ' side waist
        FSideWaist.X = -FHip
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = Sideseam

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        ' Crotch points take half the hip less 0.75 plus the extension setting, not the extensions
        ' computed above, e.g. a front hip of 10 gives 4.25 before the setting.
        CrotchPt.X = FHip / 2 - 0.75 + udtSetting.FCrotchExt
        CrotchPt.Y = FSideWaist.Y - Crotch
        BCrotchPt.X = -(gdBodyWidth + (BHip / 2 - 0.75) + udtSetting.BCrotchExt)
        BCrotchPt.Y = BSideWaist.Y - Crotch
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)
        ' Mid-hip points sit on the centre lines at side-hip height and serve only as drop targets
        ' here.
        FMidHip.X = CfWaistPt.X
        FMidHip.Y = FSideHip.Y
        BMidHip.X = CbWaistPt.X
        BMidHip.Y = BSideHip.Y
        ' center front drop
        If udtSetting.CfDrop > 0 Then
            Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
        End If
        ' center back drop
        If udtSetting.CbDrop > 0 Then
            Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
        End If
        'side waist drop
        If udtSetting.SsDrop > 0 Then
            Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If
        ' Waist lengths after the drops sit alongside the before values, so the change made by the
        ' drops can be compared.
        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)


    End Sub

    ''' <summary>
    ''' Maps hip circumference to a crotch value that rises by 0.125 per band. Bands are one wide up
    ''' to 36, then 36 to 40, then two wide up to 70. Each If is tested independently, and the
    ''' ranges do not overlap, so exactly one assignment applies, e.g. 37 gives 2 and 45 gives
    ''' 2.375.
    ''' </summary>
    Friend Function JEANSCROTCH() As Double

        If udtMeas.HipCir = 0 Then JEANSCROTCH = 0.0
        If udtMeas.HipCir <> 0 And udtMeas.HipCir < 32 Then JEANSCROTCH = 1.375
        If udtMeas.HipCir >= 32 And udtMeas.HipCir < 33 Then JEANSCROTCH = 1.5
        If udtMeas.HipCir >= 33 And udtMeas.HipCir < 34 Then JEANSCROTCH = 1.625
        If udtMeas.HipCir >= 34 And udtMeas.HipCir < 35 Then JEANSCROTCH = 1.75
        If udtMeas.HipCir >= 35 And udtMeas.HipCir < 36 Then JEANSCROTCH = 1.875
        If udtMeas.HipCir >= 36 And udtMeas.HipCir < 40 Then JEANSCROTCH = 2
        If udtMeas.HipCir >= 40 And udtMeas.HipCir < 42 Then JEANSCROTCH = 2.125
        If udtMeas.HipCir >= 42 And udtMeas.HipCir < 44 Then JEANSCROTCH = 2.25
        If udtMeas.HipCir >= 44 And udtMeas.HipCir < 46 Then JEANSCROTCH = 2.375
        If udtMeas.HipCir >= 46 And udtMeas.HipCir < 48 Then JEANSCROTCH = 2.5
        If udtMeas.HipCir >= 48 And udtMeas.HipCir < 50 Then JEANSCROTCH = 2.625
        If udtMeas.HipCir >= 50 And udtMeas.HipCir < 52 Then JEANSCROTCH = 2.75
        If udtMeas.HipCir >= 52 And udtMeas.HipCir < 54 Then JEANSCROTCH = 2.875
        If udtMeas.HipCir >= 54 And udtMeas.HipCir < 56 Then JEANSCROTCH = 3
        If udtMeas.HipCir >= 56 And udtMeas.HipCir < 58 Then JEANSCROTCH = 3.125
        If udtMeas.HipCir >= 58 And udtMeas.HipCir < 60 Then JEANSCROTCH = 3.25
        If udtMeas.HipCir >= 60 And udtMeas.HipCir < 62 Then JEANSCROTCH = 3.375
        If udtMeas.HipCir >= 62 And udtMeas.HipCir < 64 Then JEANSCROTCH = 3.5
        If udtMeas.HipCir >= 64 And udtMeas.HipCir < 66 Then JEANSCROTCH = 3.625
        If udtMeas.HipCir >= 66 And udtMeas.HipCir < 68 Then JEANSCROTCH = 3.75
        If udtMeas.HipCir >= 68 And udtMeas.HipCir < 70 Then JEANSCROTCH = 3.875
        If udtMeas.HipCir >= 70 Then JEANSCROTCH = 4

    End Function

    ''' <summary>
    ''' Rebuilds the draft into the module fields, then places a 1/4-wide front dart measured left
    ''' of centre front at waist height, with its point below the dart centre. E.g. a dart position
    ''' of 3 gives legs at -3 and -3.25 and the point at -3.125.
    ''' </summary>
    Friend Sub CalcOneFrontPantDartPoint(ByRef RDart1 As Point2d, _
                                          ByRef LDart1 As Point2d, _
                                          ByRef DartPt1 As Point2d)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        FDart = 1 / 4

        Dim Bottom As New Point2d
        Bottom.X = -(udtSetting.FDartPosition + FDart)
        Bottom.Y = CfWaistPt.Y

        Dim dLength As Double

        ' The front side-waist point read here comes from the draft just rebuilt.
        dLength = LINELENGTH(Bottom, FSideWaist) / 3

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub

    ''' <summary>
    ''' Mirrors the front routine from centre back toward positive X, e.g. a position of 3 puts the
    ''' legs 3 and 3.25 right of centre back and the point 3.125 right at LBDartLength below.
    ''' </summary>
    Friend Sub CalcOneBackPantDartPoint(ByRef RDart1 As Point2d, _
                                         ByRef LDart1 As Point2d, _
                                         ByRef DartPt1 As Point2d)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

        BDart = 1 / 4

        Dim Bottom As New Point2d
        Bottom.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        Bottom.Y = CbWaistPt.Y
        Dim dLength As Double
        ' The back side waist used here has already been turned by the wild cut when that style is
        ' on.
        dLength = LINELENGTH(Bottom, BSideWaist) / 3

        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength


        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y


    End Sub

End Module
