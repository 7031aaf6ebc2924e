''' <summary>
''' Computes the neckline geometry of a garment draft: centre-front and centre-back neck points, the
''' neck and shoulder points on the shoulder line, closure extensions, neckline arc lengths and
''' upper armscye points. CalcNeckline must run first. It fills the module fields Ff, FSw, FShHt,
''' Fb, Bsw, BShHt and Neck, which CalcNeckShoulderPoints turns into the shared gdpFNeckPt,
''' gdpBNeckPt, gdpFShldPt and gdpBShldPt. Those shared points are then read by GetCbNeckPoint
''' (codes 4, 13 and 16), CalcNeckLength and both armscye routines. Centre front sits at X = 0 and
''' centre back at X = -gdBodyWidth, with side positions as negative offsets between them. Most
''' results are chosen by Select Case on numeric neckline, closure and style codes.
''' </summary>
Module modNecklineCalculations

    Private dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Scratch control point for CalcNeckLength, overwritten before each of its two arc
    ''' measurements.
    ''' </summary>
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Front values filled by CalcNeckline and read by CalcNeckShoulderPoints; until CalcNeckline
    ''' runs they are all zero.
    ''' </summary>
    Private FShHt As Double = 0,
            Ff As Double = 0,
            FSw As Double = 0,
            FShRise As Double = 0,
            RiseA As Double = 0,
            RiseB As Double = 0,
            Depth As Double
    ''' <summary>
    ''' Back values and the quarter-neck width from CalcNeckline; BustAdj is filled by
    ''' GetCfNeckPoint, while CalcNeckShoulderPoints uses its own parameter of the same name
    ''' instead.
    ''' </summary>
    Private Fb As Double = 0,
            BShHt As Double = 0,
            Bsw As Double = 0,
            Neck As Double = 0,
            BustAdj As Double = 0

    ''' <summary>
    ''' Dart points refreshed on every GetCfNeckPoint call; only FUDartPoint.Y is read, by the
    ''' Strapped case.
    ''' </summary>
    Private FUDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d

    ''' <summary>
    ''' X is always 0 and Y is chosen by front neckline code, mostly as Cf less a depth plus twice
    ''' BustAdj. For example, Cf 16, FNeckDepth 3 and BustAdj 0.25 give Y = 16 - 3 + 0.5 = 13.5.
    ''' </summary>
    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As modStructures.Point2d)

        ' Both calls come first because BustAdj and FUDartPoint are read in the cases below.
        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        With udtMeas
            Select Case udtStyle.FNeckline
                Case 45, 46, 50, 51, 52, 56, 59
                    CfNeckPt.X = 0
                    CfNeckPt.Y = .Cf - 1 / 2
                ' Y comes from the garment's length setting and ignores Cf: 1 for Crop, RaiseWaist
                ' + 2 for Waist or Breakpoint, and 0 otherwise.
                Case 40

                    Select Case udtStyle.ULength
                        Case modEnumerations.eyUpperLength.Crop
                            CfNeckPt.Y = 1
                        Case modEnumerations.eyUpperLength.Waist, modEnumerations.eyUpperLength.Breakpoint
                            CfNeckPt.Y = udtSetting.RaiseWaist + 2
                        Case Else
                            CfNeckPt.Y = 0
                    End Select
                    CfNeckPt.X = 0
                Case 7, 36
                    CfNeckPt.X = 0
                    ' Unlike the other cases, this point sits one unit above Cf before the bust
                    ' adjustment.
                    CfNeckPt.Y = .Cf + 1 + BustAdj * 2
                Case 8
                    CfNeckPt.X = 0
                    CfNeckPt.Y = .Cf - 4 + BustAdj * 2
                Case 4, 23
                    CfNeckPt.X = 0
                    CfNeckPt.Y = .Cf - 1 / 2 + BustAdj * 2
                Case 31
                    CfNeckPt.X = 0
                    CfNeckPt.Y = .Cf - udtSetting.CollarWidth
                Case 9, 10, 18
                    CfNeckPt.X = 0
                    ' Subtracts the button width plus one as well as the neck depth; Cf 16,
                    ' ButtonWidth 0.5 and FNeckDepth 2 give 16 - 0.5 - 1.5 - 2 = 12.
                    CfNeckPt.Y = .Cf - 1 / 2 - (udtSetting.ButtonWidth + 1) - udtSetting.FNeckDepth
                Case 5
                    Select Case udtStyleText.UStyle
                        Case "Strapped"
                            CfNeckPt.X = 0
                            CfNeckPt.Y = .Cf - udtSetting.FNeckDepth + BustAdj * 2
                            ' Keeps a strapped neckline at least one unit above the upper dart
                            ' point, so a dart at Y 12 pushes a computed 11.5 up to 13.
                            If CfNeckPt.Y < (FUDartPoint.Y + 1) Then CfNeckPt.Y = FUDartPoint.Y + 1
                        Case Else
                            CfNeckPt.X = 0
                            CfNeckPt.Y = .Cf - udtSetting.FNeckDepth + BustAdj * 2
                    End Select
                Case Else
                    CfNeckPt.X = 0
                    CfNeckPt.Y = .Cf - udtSetting.FNeckDepth + BustAdj * 2
            End Select
        End With
    End Sub

    ''' <summary>
    ''' X is always -gdBodyWidth. Codes 4 and 13 read gdpBNeckPt and gdpBShldPt, so
    ''' CalcNeckShoulderPoints must have run for those codes.
    ''' </summary>
    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As modStructures.Point2d)

        With udtMeas
            Select Case udtStyle.BNeckline
                Case 20, 21, 23, 24, 25, 26, 27, 29, 30, 31, 32, 34, 37, 41, 42, 44, 45
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = .Cb - 1 / 2
                Case 28
                    CbNeckPt.X = -gdBodyWidth
                    ' Two thirds of Cb, so Cb 15 gives Y 10.
                    CbNeckPt.Y = .Cb - .Cb / 3
                Case 19
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = 2
                Case 17
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = .Cb - udtSetting.CollarWidth
                Case 13
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = .Cb + 0.5
                    ' A point that would rise above the back shoulder is dropped to one unit below
                    ' it.
                    If CbNeckPt.Y > gdpBShldPt.Y Then CbNeckPt.Y = gdpBShldPt.Y - 1
                Case 4
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = gdpBNeckPt.Y - 1 / 2
                Case 7, 14
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = .Cb - 1 / 2 - (udtSetting.ButtonWidth + 1) - udtSetting.BNeckDepth
                Case 16
                    ' CalcBackUpperArmscyeInt never reads its argument; it is called for
                    ' gdpBArmscyeInt, whose Y becomes the centre-back point.
                    CalcBackUpperArmscyeInt(CbNeckPt.Y)
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = gdpBArmscyeInt.Y
                Case 35

                    Select Case udtStyle.ULength
                        Case modEnumerations.eyUpperLength.Crop
                            CbNeckPt.Y = 1
                        Case modEnumerations.eyUpperLength.Waist, modEnumerations.eyUpperLength.Breakpoint
                            CbNeckPt.Y = udtSetting.RaiseWaist + 2
                        Case Else
                            CbNeckPt.Y = 0
                    End Select
                    CbNeckPt.X = -gdBodyWidth
                Case Else
                    CbNeckPt.X = -gdBodyWidth
                    CbNeckPt.Y = .Cb - udtSetting.BNeckDepth
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Derives the shoulder length and the heights and widths that CalcNeckShoulderPoints uses.
    ''' </summary>
    Friend Sub CalcNeckline()

        With udtMeas
            ' NeckCir / π is the neck diameter. FWidth 14 and NeckCir 14 give (14 - 4.456) / 2 -
            ' 0.625 = 4.147, stored rounded as 4.15.
            .ShLth = Math.Round((.FWidth - .NeckCir / Math.PI) / 2 - 5 / 8, 2)
            Ff = .Cb + 1 + udtSetting.FNeckPoint
            FSw = .FWidth / 2
            FShHt = .Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint
            RiseA = Ff - FShHt
            ' By Pythagoras, FShRise is the horizontal offset of a shoulder line of length ShLth
            ' that falls RiseA. If RiseA exceeds ShLth, RiseB is negative and Math.Sqrt returns
            ' NaN.
            RiseB = .ShLth ^ 2 - RiseA ^ 2
            FShRise = FSw - Math.Sqrt(RiseB)
            Depth = .Cf / 3 * 2

            Fb = .Cb + 1 + udtSetting.BNeckPoint
            Bsw = .BWidth / 2
            BShHt = .Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint
            ' Simplifies to NeckCir / 4, so a 14 neck gives 3.5.
            Neck = ((.NeckCir + 2) / 2 - 1) / 2
        End With
    End Sub

    ''' <summary>
    ''' Builds raw front and back neck and shoulder points, then picks the final neck points by
    ''' style code through Locate and LinePt, which write into their last argument. Since Neck and
    ''' Bsw are scaled in place, CalcNeckline must run again before each call.
    ''' </summary>
    Friend Sub CalcNeckShoulderPoints(BustAdj As Double)

        Dim dpBust As modStructures.Point2d
        Dim dpFNeck As modStructures.Point2d
        Dim dpBNeck As modStructures.Point2d
        Dim dpFShld As modStructures.Point2d
        Dim dpBShld As modStructures.Point2d
        Dim dpP0 As modStructures.Point2d

        dpBust.X = -udtMeas.BustPoint
        dpBust.Y = Ff - udtMeas.BustDepth

        Dim FAng As Double
        Dim FLen As Double

        dpFNeck.X = -Neck
        dpFNeck.Y = Ff

        dpFShld.X = -FSw
        dpFShld.Y = FShHt

        ' The front neck point above was set before this scaling, so only the back points use the
        ' reduced widths.
        Neck = Neck * udtSetting.StretchReduction
        Bsw = Bsw * udtSetting.StretchReduction

        ' Back points are mirrored from centre back by measuring the same widths inward from
        ' -gdBodyWidth.
        dpBNeck.X = -(gdBodyWidth - Neck)
        dpBNeck.Y = Fb

        dpBShld.X = -(gdBodyWidth - Bsw)
        dpBShld.Y = BShHt

        Select Case udtStyle.FNeckline
            Case 31
                'Faux&
                Locate(dpFNeck, dpFShld, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpBNeck, dpBShld, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpBNeckPt)

            Case 1, 2, 3, 5, 6, 9, 10, 13, 16, 18, 22, 24, 26, 27, 28, 36, 37
                Locate(dpFNeck, dpFShld, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpBNeck, dpBShld, udtSetting.NeckWidth, gdpBNeckPt)
            Case 8
                Locate(dpFNeck, dpFShld, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpBNeck, dpBShld, udtSetting.NeckWidth + 1 / 2, gdpBNeckPt)
            Case 7, 15
                ' The neck points are first moved by NeckWidth and the shoulder length is
                ' remeasured from them. A point is then taken off the bust-to-neck line at the
                ' angle INCHtoRAD gives for half a unit, with the back using the negated angle.
                ' Each final neck point is located half the remeasured shoulder length from its
                ' shoulder.
                Locate(dpFNeck, dpFShld, udtSetting.NeckWidth, dpFNeck)
                Locate(dpBNeck, dpBShld, udtSetting.NeckWidth, dpBNeck)
                udtMeas.ShLth = LINELENGTH(dpFShld, dpFNeck)
                FAng = INCHtoRAD(dpBust, dpFNeck, 1 / 2)
                FLen = LINELENGTH(dpBust, dpFNeck)
                LinePt(dpBust, dpFNeck, FLen, FAng, dpP0)
                Locate(dpFShld, dpP0, udtMeas.ShLth / 2, gdpFNeckPt)
                FLen = LINELENGTH(dpBShld, dpBNeck)
                LinePt(dpBShld, dpBNeck, FLen, -FAng, dpP0)
                Locate(dpBShld, dpP0, udtMeas.ShLth / 2, gdpBNeckPt)
            Case 20, 33
                Locate(dpFShld, dpFNeck, udtMeas.ShLth / 2, gdpFNeckPt)
                Locate(dpBShld, dpBNeck, udtMeas.ShLth / 2, gdpBNeckPt)
            Case 4, 17, 19
                Locate(dpFShld, dpFNeck, 2, gdpFNeckPt)
                Locate(dpBShld, dpBNeck, 2.25, gdpBNeckPt)
            Case 11, 12, 14, 34, 35
                Locate(dpFNeck, dpFShld, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpBNeck, dpBShld, udtSetting.NeckWidth, gdpBNeckPt)
            Case Else
                Locate(dpFNeck, dpFShld, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpBNeck, dpBShld, udtSetting.NeckWidth, gdpBNeckPt)
        End Select

        ' Back neckline codes 19 and 4 override the front-style result for both the front and the
        ' back neck points.
        Select Case udtStyle.BNeckline
            Case 19
                LocateMid(dpFShld, dpFNeck, gdpFNeckPt)
                LocateMid(dpBShld, dpBNeck, gdpBNeckPt)
            Case 4
                Locate(dpFShld, dpFNeck, 2, gdpFNeckPt)
                Locate(dpBShld, dpBNeck, 2, gdpBNeckPt)
        End Select

        ' The front shoulder is rebuilt from the unreduced half width plus ease; StretchReduction
        ' is applied to its X only below.
        FSw = udtMeas.FWidth / 2 + gdDesignEase
        gdpFShldPt.X = -FSw
        gdpFShldPt.Y = FShHt + gdDesignEase / 2

        ' The back shoulder starts from the already stretch-reduced dpBShld and moves by the ease
        ' and half the ease.
        gdpBShldPt.X = dpBShld.X + gdDesignEase
        gdpBShldPt.Y = dpBShld.Y + gdDesignEase / 2

        ' The front points are raised by twice BustAdj, so BustAdj 0.25 adds 0.5 to both Y values.
        gdpFNeckPt.X = gdpFNeckPt.X * udtSetting.StretchReduction
        gdpFNeckPt.Y = gdpFNeckPt.Y + BustAdj * 2
        gdpFShldPt.X = gdpFShldPt.X * udtSetting.StretchReduction
        gdpFShldPt.Y = gdpFShldPt.Y + BustAdj * 2

        ' Back points receive the same raise only when there are no front darts.
        If udtStyle.FDarts = 0 Then gdpBNeckPt.Y = gdpBNeckPt.Y + BustAdj * 2
        If udtStyle.FDarts = 0 Then gdpBShldPt.Y = gdpBShldPt.Y + BustAdj * 2

        ' Kimono copies the front heights to the back. Dolman also sets the front shoulder to neck
        ' height, which leaves both shoulders level with the front neck.
        Select Case udtStyleText.UStyle
            Case "Kimono"
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case "Dolman"
                gdpFShldPt.Y = gdpFNeckPt.Y
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Returns the front and back closure extensions and also writes the matching hemline
    ''' extensions to gdFHemlineExt and gdBHemlineExt. A dress takes its front value from LClosure
    ''' and always has a zero back. Other garments take the front from UClosure and the back from
    ''' BClosure separately.
    ''' </summary>
    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim HE As Double

        ' The base overlap HE is 1/4 below a 0.75 button width and 1/2 from 0.75 up; VeeBelow adds
        ' 1/4. ButtonWidth 0.5 gives OverlapCF an extension of 0.25 + 0.25 = 0.5.
        If udtSetting.ButtonWidth < 0.75 Then HE = 1 / 4
        If udtSetting.ButtonWidth >= 0.75 Then HE = 1 / 2
        If udtStyle.FNeckline = modEnumerations.eyFNeckline.VeeBelow Then HE = HE + 1 / 4

        Select Case giGarmentType
            Case modEnumerations.eyGarmentType.Dress
                Select Case udtStyle.LClosure
                    Case modEnumerations.eyLClosure.OverlapCF
                        FExtension = udtSetting.ButtonWidth / 2 + HE
                        BExtension = 0
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + HE
                        gdBHemlineExt = 0
                    Case modEnumerations.eyLClosure.OverlapSideF
                        FExtension = udtMeas.BustPoint - 1 / 4
                        BExtension = 0
                        gdFHemlineExt = udtMeas.BustPoint - 1 / 4
                        gdBHemlineExt = 0
                    Case modEnumerations.eyLClosure.OverlapSideA
                        FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HE)
                        BExtension = 0
                        gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HE)
                        gdBHemlineExt = 0
                    Case modEnumerations.eyLClosure.Button, modEnumerations.eyLClosure.CenterFrontBack
                        FExtension = 0
                        BExtension = 0
                        gdFHemlineExt = 0
                        gdBHemlineExt = 0
                    Case modEnumerations.eyLClosure.ZipSide
                        ' The body extension is seven overlaps less a half, but the hemline gets
                        ' one overlap; ButtonWidth 1 gives 6.5 and 1.
                        FExtension = (udtSetting.ButtonWidth / 2 + HE) * 7 - 1 / 2
                        BExtension = 0
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + HE
                        gdBHemlineExt = 0
                    Case Else
                        FExtension = 0
                        BExtension = 0
                        gdFHemlineExt = 0
                        gdBHemlineExt = 0
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case modEnumerations.eyUClosure.OverlapCF
                        FExtension = udtSetting.ButtonWidth / 2 + HE
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + HE
                    Case modEnumerations.eyUClosure.OverlapSideF
                        ' The body extension and the hemline extension differ here: BustPoint + 1
                        ' against BustPoint - 1/4.
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = udtMeas.BustPoint - 1 / 4
                    Case modEnumerations.eyUClosure.OverlapSideA
                        FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HE)
                        gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HE)
                    Case modEnumerations.eyUClosure.Button, modEnumerations.eyUClosure.CenterFrontBack
                        FExtension = 0
                        gdFHemlineExt = 0
                    Case modEnumerations.eyUClosure.ZipSide
                        FExtension = (udtSetting.ButtonWidth / 2 + HE) * 7 - 1 / 4
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + HE
                    Case modEnumerations.eyUClosure.SkirtZipSideRT
                        FExtension = udtSetting.ButtonWidth / 2 + HE
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + HE
                    Case modEnumerations.eyUClosure.ButtonLapFromSide
                        FExtension = udtSetting.CollarWidth
                        gdFHemlineExt = 0
                    Case modEnumerations.eyUClosure.ButtonLapFromSideNoDart
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = 0
                    Case modEnumerations.eyUClosure.SkirtDart
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = 0
                    Case Else
                        FExtension = 0
                        gdFHemlineExt = 0
                End Select

                Select Case udtStyle.BClosure
                    Case modEnumerations.eyBClosure.OverlapCF
                        BExtension = udtSetting.ButtonWidth / 2 + HE
                        gdBHemlineExt = udtSetting.ButtonWidth / 2 + HE
                    Case modEnumerations.eyBClosure.OverlapSideB
                        ' Three quarters of the half back width, so BWidth 14 gives 5.25.
                        BExtension = udtMeas.BWidth / 2 * 3 / 4
                        gdBHemlineExt = 0
                    Case Else
                        BExtension = 0
                        gdBHemlineExt = 0
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Measures each neckline curve with LENGTHOFARC from its centre point to its shoulder neck
    ''' point. The middle point sits at the centre point's height, a quarter unit in from centre
    ''' front or half a unit in from centre back. It needs gdpFNeckPt and gdpBNeckPt from
    ''' CalcNeckShoulderPoints.
    ''' </summary>
    Friend Sub CalcNeckLength(CfNeckPt As modStructures.Point2d, CbNeckPt As modStructures.Point2d)

        dpP1.X = -1 / 4
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)
        dpP1.X = -(gdBodyWidth - 1 / 2)
        dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)
    End Sub

    ''' <summary>
    ''' The argument is never read, and the local Depth hides the module field. Chest level is
    ''' halfway between shoulder height and two thirds of Cf, then shifted by BChestLevel. For
    ''' example, shoulder Y 20 and Cf 15 give 20 - 10 / 2 = 15.
    ''' </summary>
    Friend Sub CalcBackUpperArmscyeInt(CbAtNeck As Double)

        Dim dpBust As modStructures.Point2d
        Dim dpBack As modStructures.Point2d
        Dim Depth As Double

        Depth = udtMeas.Cf / 3 * 2
        dpBack.X = gdpBShldPt.X - 1 / 8
        dpBack.Y = gdpBShldPt.Y - 3 / 4
        ' The net X is the shoulder X less 3/8 plus BChestWidth.
        dpBust.X = dpBack.X - 1 / 4 + udtSetting.BChestWidth
        dpBust.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) / 2 + udtSetting.BChestLevel
        gdpBArmscyeInt.X = dpBust.X
        ' Unlike the front, the back point is then moved by BNeckDepth.
        gdpBArmscyeInt.Y = dpBust.Y + udtSetting.BNeckDepth
    End Sub

    ''' <summary>
    ''' This is the front counterpart of CalcBackUpperArmscyeInt. X is the shoulder X plus 3/8 less
    ''' FChestWidth, Y is lowered by Armdrop, and the argument is never read.
    ''' </summary>
    Friend Sub CalcFrontUpperArmscyeInt(CfAtNeck As Double)
        Dim dpFront As modStructures.Point2d
        Dim dpShoulder As modStructures.Point2d
        Dim Depth As Double

        Depth = 0
        Depth = udtMeas.Cf / 3 * 2
        dpShoulder.X = gdpFShldPt.X + 1 / 8
        dpShoulder.Y = gdpFShldPt.Y - 3 / 4
        dpFront.X = dpShoulder.X + 1 / 4 - udtSetting.FChestWidth
        dpFront.Y = gdpFShldPt.Y - (gdpFShldPt.Y - Depth) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
        gdpFArmscyeInt.X = dpFront.X
        gdpFArmscyeInt.Y = dpFront.Y
    End Sub

End Module
