''' <summary>
''' Places the front and back hem corner points of skirt-type pattern pieces. It then draws the
''' hemline, the hem-end steps, box pleats and princess-panel hem edges into the active CAD drawing.
''' CalcFrontSkirtHemline and CalcBackSkirtHemline set the centre and side hem points from finished
''' lengths obtained through GetSkirtFinLength, choosing by garment type, length, hem shape, sweep
''' and body side. The hem-shape routines then join those points with lines, arcs or stepped corners
''' and record lengths in globals such as gdFHemline and gdBHemline. The fin lengths live in module
''' fields, so shape 4 of SkirtFrontPrincessHemShapes reads the FrontFinLength left by an earlier
''' CalcFrontSkirtHemline call. Several routines move the ByRef points they receive, so callers see
''' the changed corners.
''' </summary>
Module modSkirtHemlineShapes
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points shared by every drawing routine in the module. They
    ''' are set field by field just before use, so a branch that sets only one coordinate keeps the
    ''' other from whatever ran earlier.
    ''' </summary>
    Private TopInt1 As modStructures.Point2d, dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Passed to GetSkirtFinLength at the start of both Calc routines, which is the only place in
    ''' this module that can set it; the back branches then read it for the centre back hem height.
    ''' </summary>
    Private BackFinLength As Double
    Private BArmDepth As modStructures.Point2d
    Private UDartPoint As modStructures.Point2d
    Private RDartPoint As modStructures.Point2d
    Private LDartPoint As modStructures.Point2d
    Private DartPoint As modStructures.Point2d
    ''' <summary>
    ''' Passed to GetSkirtFinLength together with the four lengths on each Calc call.
    ''' </summary>
    Private HemAllowance As Double
    Private SideHem As modStructures.Point2d
    Private FSideHem As modStructures.Point2d
    Private SideHip As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private SideFlare As modStructures.Point2d
    Private CenterHip As modStructures.Point2d
    Private CenterHem As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private Int2 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d
    Private P7 As modStructures.Point2d
    ''' <summary>
    ''' Like BackFinLength, these are handed to GetSkirtFinLength at the top of each Calc routine.
    ''' FrontFinLength is also read by shape 4 of SkirtFrontPrincessHemShapes, which therefore sees
    ''' the value from the most recent Calc call.
    ''' </summary>
    Private FrontFinLength As Double, SideFrontFinLength As Double
    Private SideBackFinLength As Double
    ''' <summary>
    ''' Sets the centre front hem (CfHem) and front side hem (FSideHem) corners through ByRef;
    ''' FSideHip is read only for its x. Centre front always sits at x = 0, and the side hem takes
    ''' the hip x, shifted by 1 for a tapered sweep. Most branches set the y values from the
    ''' finished lengths, reducing the centre by CfExtension. Hem shape 9 instead drops the centre
    ''' to -FrontHemDepth and puts the side on y = 0. A combination that matches no Case leaves both
    ''' points as the caller passed them.
    ''' </summary>
    Friend Sub CalcFrontSkirtHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        ' The lengths are refetched on every call so each branch below reads values that match the
        ' current settings.
        modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        ' Garment-type dispatch; a type not named in any Case falls through and changes nothing.
        Select Case giGarmentType
            Case Is = cSkirtPattern
                Select Case udtStyleText.UStyle
                    ' The fitting skirt puts both hem corners on the y = 0 line; any UStyle other
                    ' than these two leaves the points untouched.
                    Case "Fitting Skirt"
                        CfHem.x = 0
                        CfHem.y = 0
                        FSideHem.x = FSideHip.x
                        FSideHem.y = 0

                    Case "Fitting Top"
                        CfHem.x = 0
                        ' The centre hem sits CfExtension short of the finished length: with
                        ' FrontFinLength 24 and CfExtension 1, CfHem.y is 23, while the side hem
                        ' takes SideFrontFinLength unreduced.
                        CfHem.y = FrontFinLength - udtSetting.CfExtension          'CenterHem2
                        FSideHem.x = FSideHip.x                                    'SideHem2
                        FSideHem.y = SideFrontFinLength
                End Select

            Case Is = gtDress
                Select Case udtStyle.ULength
                    ' Mini length: shape 9 gets the flat hem at y = 0 with a dropped centre, every
                    ' other shape the extension-reduced length with an optional taper.
                    Case Is = cMiniLength
                        Select Case udtStyle.HemShape
                            ' With FrontHemDepth 2, CfHem becomes (0, -2) and FSideHem
                            ' (FSideHip.x, 0), so the centre sits FrontHemDepth from the side in
                            ' y.
                            Case Is = 9
                                CfHem.x = 0
                                CfHem.y = -udtSetting.FrontHemDepth
                                FSideHem.x = FSideHip.x
                                FSideHem.y = 0
                            Case Else
                                CfHem.x = 0
                                CfHem.y = FrontFinLength - udtSetting.CfExtension
                                ' A tapered sweep moves the side hem one unit in x from the hip
                                ' point toward the centre: +1 for the left body, -1 for the right.
                                ' A body side that is neither leaves FSideHem unchanged.
                                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                                    Select Case giFBodySide
                                        Case Is = typLeft
                                            FSideHem.x = FSideHip.x + 1
                                            FSideHem.y = SideFrontFinLength
                                        Case Is = typRight
                                            FSideHem.x = FSideHip.x - 1
                                            FSideHem.y = SideFrontFinLength
                                    End Select
                                Else
                                    FSideHem.x = FSideHip.x
                                    FSideHem.y = SideFrontFinLength
                                End If
                        End Select

                    ' Short length depends on giComponentFlag. Flags 1 to 3 take the plain
                    ' finished lengths, with no CfExtension reduction and no taper. Flag 5 repeats
                    ' the mini-length logic. Any other flag leaves both points unchanged.
                    Case Is = cShortLength
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                CfHem.x = 0
                                CfHem.y = FrontFinLength
                                FSideHem.x = FSideHip.x
                                FSideHem.y = SideFrontFinLength
                            Case Is = 5
                                Select Case udtStyle.HemShape
                                    Case Is = 9
                                        CfHem.x = 0
                                        CfHem.y = -udtSetting.FrontHemDepth
                                        FSideHem.x = FSideHip.x
                                        FSideHem.y = 0
                                    Case Else
                                        CfHem.x = 0
                                        CfHem.y = FrontFinLength - udtSetting.CfExtension
                                        If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                                            Select Case giFBodySide
                                                Case Is = typLeft
                                                    FSideHem.x = FSideHip.x + 1
                                                    FSideHem.y = SideFrontFinLength
                                                Case Is = typRight
                                                    FSideHem.x = FSideHip.x - 1
                                                    FSideHem.y = SideFrontFinLength
                                            End Select
                                        Else
                                            FSideHem.x = FSideHip.x
                                            FSideHem.y = SideFrontFinLength
                                        End If
                                End Select
                        End Select
                    ' Lengths 1 and 2 differ from mini and short: the side hem y uses
                    ' FrontFinLength, not SideFrontFinLength. Side and centre thus start from the
                    ' same length, and only the centre is reduced by CfExtension.
                    Case 1, 2
                        Select Case udtStyle.HemShape
                            Case Is = 9
                                CfHem.x = 0
                                CfHem.y = -udtSetting.FrontHemDepth
                                FSideHem.x = FSideHip.x
                                FSideHem.y = 0
                            Case Else
                                CfHem.x = 0
                                CfHem.y = FrontFinLength - udtSetting.CfExtension
                                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                                    ' Taper example: FSideHip.x = -10 gives FSideHem.x = -9 on the
                                    ' left body and -11 on the right.
                                    Select Case giFBodySide
                                        Case Is = typLeft
                                            FSideHem.x = FSideHip.x + 1
                                            FSideHem.y = FrontFinLength
                                        Case Is = typRight
                                            FSideHem.x = FSideHip.x - 1
                                            FSideHem.y = FrontFinLength
                                    End Select
                                Else
                                    FSideHem.x = FSideHip.x
                                    FSideHem.y = FrontFinLength
                                End If
                        End Select
                End Select

            ' Garment types 2, 4, 5 and 7 ignore length and hem shape.
            Case gtTop, gtJacket, gtJumpsuit, gtSheath
                ' These types skip the length and hem-shape checks; the centre is always
                ' extension-reduced and the side follows the sweep and body side.
                CfHem.x = 0
                CfHem.y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                    Select Case giFBodySide
                        Case Is = typLeft
                            FSideHem.x = FSideHip.x + 1
                            FSideHem.y = SideFrontFinLength
                        Case Is = typRight
                            FSideHem.x = FSideHip.x - 1
                            FSideHem.y = SideFrontFinLength
                    End Select
                Else
                    FSideHem.x = FSideHip.x
                    FSideHem.y = SideFrontFinLength
                End If


            ' Skirts follow the same rules as dress lengths 1 and 2: shape 9 gives the flat hem,
            ' every other shape uses FrontFinLength for both corners.
            Case Is = gtSkirt
                Select Case udtStyle.HemShape
                    Case Is = 9
                        CfHem.x = 0
                        CfHem.y = -udtSetting.FrontHemDepth
                        FSideHem.x = FSideHip.x
                        FSideHem.y = 0
                    Case Else
                        CfHem.x = 0
                        CfHem.y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                            Select Case giFBodySide
                                Case Is = typLeft
                                    FSideHem.x = FSideHip.x + 1
                                    FSideHem.y = FrontFinLength
                                Case Is = typRight
                                    FSideHem.x = FSideHip.x - 1
                                    FSideHem.y = FrontFinLength
                            End Select
                        Else
                            FSideHem.x = FSideHip.x
                            FSideHem.y = FrontFinLength
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of CalcFrontSkirtHemline, setting CbHem and BSideHem. Every branch that
    ''' assigns CbHem puts it at x = -gdBodyWidth, the opposite edge from the centre front at x = 0.
    ''' The taper uses giBBodySide with the signs reversed: -1 for left, +1 for right. Unlike the
    ''' front, mini length has no hem-shape split, and the flat-hem case covers shapes 6, 7 and 9
    ''' and uses FrontHemDepth.
    ''' </summary>
    Friend Sub CalcBackSkirtHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

        ' Refreshes the shared fin-length fields; a front call made just before leaves them with
        ' the same values only if the settings have not changed in between.
        modSheathHemlineShapes.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Select Case giGarmentType
            Case Is = cSkirtPattern
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        ' With gdBodyWidth 20 the centre back hem lands at (-20, 0), level with
                        ' the side hem.
                        CbHem.x = -gdBodyWidth
                        CbHem.y = 0
                        BSideHem.x = BSideHip.x
                        BSideHem.y = 0
                    Case "Fitting Top"
                        CbHem.x = -gdBodyWidth
                        CbHem.y = BackFinLength - udtSetting.CbExtension
                        BSideHem.x = BSideHip.x
                        BSideHem.y = SideBackFinLength
                End Select

            Case Is = gtDress
                Select Case udtStyle.ULength
                    Case Is = cMiniLength
                        ' Mini back always takes the CbExtension-reduced length, so a front hem
                        ' shape 9 has no flat-hem counterpart here.
                        CbHem.x = -gdBodyWidth
                        CbHem.y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                            Select Case giBBodySide
                                Case Is = typLeft
                                    ' Mirror of the front taper: for the left back body,
                                    ' BSideHip.x = -12 gives BSideHem.x = -13.
                                    BSideHem.x = BSideHip.x - 1
                                    BSideHem.y = SideBackFinLength
                                Case Is = typRight
                                    BSideHem.x = BSideHip.x + 1
                                    BSideHem.y = SideBackFinLength
                            End Select
                        Else
                            BSideHem.x = BSideHip.x
                            BSideHem.y = SideBackFinLength
                        End If

                    Case Is = cShortLength
                        Select Case giComponentFlag
                            ' Dress components 1 to 3 use the unreduced back length and ignore the
                            ' sweep, as the front does.
                            Case 1, 2, 3
                                CbHem.x = -gdBodyWidth
                                CbHem.y = BackFinLength
                                BSideHem.x = BSideHip.x
                                BSideHem.y = SideBackFinLength
                            Case Is = 5
                                CbHem.x = -gdBodyWidth
                                CbHem.y = BackFinLength - udtSetting.CbExtension
                                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                                    Select Case giBBodySide
                                        Case Is = typLeft
                                            BSideHem.x = BSideHip.x - 1
                                            BSideHem.y = SideBackFinLength
                                        Case Is = typRight
                                            BSideHem.x = BSideHip.x + 1
                                            BSideHem.y = SideBackFinLength
                                    End Select
                                Else
                                    BSideHem.x = BSideHip.x
                                    BSideHem.y = SideBackFinLength
                                End If
                        End Select
                    Case 1, 2
                        Select Case udtStyle.HemShape
                            ' Shapes 6, 7 and 9 give the back a flat hem at y = 0, with the centre
                            ' back dropped by FrontHemDepth. The front depth setting serves both
                            ' pieces.
                            Case 6, 7, 9
                                CbHem.x = -gdBodyWidth
                                CbHem.y = -udtSetting.FrontHemDepth
                                BSideHem.x = BSideHip.x
                                BSideHem.y = 0
                            Case Else
                                CbHem.x = -gdBodyWidth
                                CbHem.y = BackFinLength - udtSetting.CbExtension
                                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                                    Select Case giBBodySide
                                        Case Is = typLeft
                                            BSideHem.x = BSideHip.x - 1
                                            ' As on the front, lengths 1 and 2 use BackFinLength
                                            ' for the side hem instead of SideBackFinLength.
                                            BSideHem.y = BackFinLength
                                        Case Is = typRight
                                            BSideHem.x = BSideHip.x + 1
                                            BSideHem.y = BackFinLength
                                    End Select
                                Else
                                    BSideHem.x = BSideHip.x
                                    BSideHem.y = BackFinLength
                                End If
                        End Select
                End Select
            ' Same group of garment types as on the front; the extension-reduced length and sweep
            ' apply regardless of length or shape.
            Case gtTop, gtJacket, gtJumpsuit, gtSheath
                CbHem.x = -gdBodyWidth
                CbHem.y = BackFinLength - udtSetting.CbExtension
                If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                    Select Case giBBodySide
                        Case Is = typLeft
                            BSideHem.x = BSideHip.x - 1
                            BSideHem.y = SideBackFinLength
                        Case Is = typRight
                            BSideHem.x = BSideHip.x + 1
                            BSideHem.y = SideBackFinLength
                    End Select
                Else
                    BSideHem.x = BSideHip.x
                    BSideHem.y = SideBackFinLength
                End If

            Case Is = gtSkirt

                Select Case udtStyle.HemShape
                    ' Skirt back mirrors dress lengths 1 and 2: shapes 6, 7 and 9 give the flat
                    ' dropped-centre hem, others the fin-length corners.
                    Case 6, 7, 9
                        CbHem.x = -gdBodyWidth
                        CbHem.y = -udtSetting.FrontHemDepth
                        BSideHem.x = BSideHip.x
                        BSideHem.y = 0
                    Case Else
                        CbHem.x = -gdBodyWidth
                        CbHem.y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = cSweepHem Then  'Tapered
                            Select Case giBBodySide
                                Case Is = typLeft
                                    BSideHem.x = BSideHip.x - 1
                                    BSideHem.y = BackFinLength
                                Case Is = typRight
                                    BSideHem.x = BSideHip.x + 1
                                    BSideHem.y = BackFinLength
                            End Select
                        Else
                            BSideHem.x = BSideHip.x
                            BSideHem.y = BackFinLength
                        End If
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Draws the front hemline between FSideHem and CfHem according to HemShape and usually records
    ''' its length in gdFHemline, plus gdFHemlineExt. The extension CfHemlineExt comes from
    ''' GetExtensions for open and wrap closures; any other closure uses the negated bust point.
    ''' Some branches move CfHem or FSideHem through ByRef, so the caller's points change. Hem
    ''' shapes without a Case draw nothing and leave gdFHemline as it was.
    ''' </summary>
    Friend Sub SkirtFrontHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim CfHemlineExt As Double = 0.0#, CbHemlineExt As Double = 0.0#

        ' Only open and wrap closures refresh gdFHemlineExt. Other closures keep the global's
        ' earlier value for the length sums below.
        Select Case udtStyle.UClosure
            Case Is = cNoClosure, cWrapClosure
                GetExtensions(CfHemlineExt, CbHemlineExt)
                gdFHemlineExt = CfHemlineExt
            Case Else
                ' Negated so that the wrap and shape 4 branches, which use CfHemlineExt as an x
                ' coordinate, get a point on the opposite side of centre front.
                CfHemlineExt = -udtMeas.BustPoint
        End Select

        Select Case udtStyle.HemShape
            Case Is = 1
                ' The start point dpP0 shares CfHem.y; a "Rounded" hem text moves it 3 units to x
                ' = -3, any other text keeps it on the centre line.
                If udtStyleText.HemShape = "Rounded" Then
                    dpP0.x = -3
                    dpP0.y = CfHem.y
                Else
                    dpP0.x = 0
                    dpP0.y = CfHem.y
                End If

                Select Case giGarmentType
                    Case Is = gtDress
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                ' Dress upper components 1 to 3 get a straight line, and its
                                ' length goes to gdFStWaistLen, not gdFHemline.
                                AddLineBP(FSideHem, CfHem)

                                gdFStWaistLen = LINELENGTH(CfHem, FSideHem)
                            Case Is = 5
                                ' HemlineTreatment is tested by its text here and by its number in
                                ' the princess routines.
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtSetting.CfExtension <> 0 Then
                                        '  This is a regular wrap fitted at the center front
                                        dpP0.x = CfHem.x - 0.25
                                        dpP0.y = CfHem.y
                                        ' The arc runs from CfHem through a point 0.25 left of it
                                        ' at the same height to FSideHem, giving a slight curve at
                                        ' the overlap.
                                        AddArcBP(CfHem, dpP0, FSideHem)
                                    Else
                                        '  This is a straight wrap type cut at an angle, hemline shape depends on wrap type
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case Is = "Straight"
                                                DrawHemline(FSideHem, CfHem)
                                            ' A "Petal" wrap shape draws no hem line in this
                                            ' routine.
                                            Case Is = "Petal"
                                            Case Else
                                                AddLineBP(FSideHem, CfHem)
                                        End Select
                                    End If
                                Else
                                    AddLineBP(FSideHem, CfHem)
                                End If

                        End Select

                    ' Non-dress garments, including skirts and tops, come here.
                    Case Else
                        If udtSetting.CfExtension <> 0 Then
                            ' The bulge point sits 0.25 either side of x = 0 at hem height: +0.25
                            ' for the right front body, -0.25 otherwise. The arc then runs from
                            ' dpP0 through it to the side hem.
                            If giFBodySide = typRight Then
                                dpP1.x = 0.25
                                dpP1.y = CfHem.y
                            Else
                                dpP1.x = -0.25
                                dpP1.y = CfHem.y
                            End If
                            AddArcBP(dpP0, dpP1, FSideHem)
                            ' Here the hemline length is the arc length plus the extension, not
                            ' the straight distance.
                            gdFHemline = LENGTHOFARC(FSideHem, dpP1, CfHem) + gdFHemlineExt
                        Else
                            If udtStyleText.HemlineTreatment = "None" Then
                                Select Case udtStyleText.UStyle
                                    Case Is = "Sweatshirt"
                                        AddLineBP(dpP0, FSideHem)
                                    Case Else
                                        Select Case udtStyle.UClosure
                                            ' Wrap closure moves CfHem itself. With CfHemlineExt
                                            ' 4, CfHem.y 20 and FrontHemDepth 2, it draws (4, 0)
                                            ' to (-4, 18) and then (-4, 18) to FSideHem, and the
                                            ' caller gets CfHem = (-4, 18).
                                            Case Is = cWrapClosure
                                                dpP0.x = CfHemlineExt
                                                dpP0.y = 0
                                                CfHem.x = -CfHemlineExt
                                                CfHem.y = CfHem.y - udtSetting.FrontHemDepth
                                                AddLineBP(dpP0, CfHem)
                                                dpP0.x = -CfHemlineExt
                                                dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                                AddLineBP(CfHem, FSideHem)
                                            Case Else
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case Is = "Diagonal", "Rounded", "Curved", "Scalloped"
                                                        AddLineBP(dpP0, FSideHem)
                                                    Case Is = "Petal"
                                                    Case Else
                                                        DrawHemline(dpP0, FSideHem)
                                                End Select
                                        End Select

                                End Select

                            Else
                                AddLineBP(dpP0, FSideHem)
                            End If
                            ' Measured as a straight distance even when DrawHemline or an arc drew
                            ' the edge. In the wrap branch it uses the moved CfHem.
                            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
                        End If
                End Select

                ' The separate straight hem line needs all of these: no wrap closure, not the
                ' skirt pattern, a seam allowance, no hemline treatment, zero CfExtension, and a
                ' "Straight" wrap shape. For dresses it also needs lower component 5, and a
                ' sweatshirt never gets one.
                If udtStyle.UClosure <> cWrapClosure Then
                    If giGarmentType <> cSkirtPattern Then
                        If udtSetting.SeamAll > 0 Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtSetting.CfExtension = 0 Then
                                    'IF KEEP SEAM ALLOWANCE LINE, DRAW IT BELOW
                                    Select Case giGarmentType
                                        Case Is = gtDress
                                            If giComponentFlag = 5 Then
                                                If udtStyleText.SkirtWrapShape = "Straight" Then
                                                    DrawStraightFrontHemline(FSideHem)
                                                End If
                                            End If
                                        Case Else
                                            If udtStyleText.UStyle = "Sweatshirt" Then
                                            Else
                                                If udtStyleText.SkirtWrapShape = "Straight" Then
                                                    DrawStraightFrontHemline(FSideHem)
                                                End If
                                            End If

                                    End Select
                                End If
                            End If
                        End If
                    End If
                End If

            ' Shapes 3 and 9 are a single straight edge, which is also the length recorded.
            Case 3, 9
                AddLineBP(FSideHem, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' Shape 4 draws a V whose point is FrontHemDepth below CfHem.y at x = ±CfHemlineExt,
            ' joined to both hem corners. A wrap closure adds a line from (CfHemlineExt, 0) up to
            ' centre front at hem height. gdFHemline is not updated.
            Case Is = 4
                Select Case udtStyle.UClosure
                    Case Is = cWrapClosure
                        dpP0.x = CfHemlineExt
                        dpP0.y = 0
                        dpP1.x = 0
                        dpP1.y = CfHem.y
                        AddLineBP(dpP0, dpP1)
                End Select

                ' Left body: with CfHemlineExt 3, CfHem.y 20 and depth 2, the V point is (3, 18);
                ' the right body mirrors it to (-3, 18).
                Select Case giFBodySide
                    Case Is = typLeft
                        dpP0.x = CfHemlineExt
                        dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, CfHem)
                        dpP0.x = CfHemlineExt
                        dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, FSideHem)
                    Case Is = typRight
                        dpP0.x = -CfHemlineExt
                        dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, CfHem)
                        dpP0.x = -CfHemlineExt
                        dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                        AddLineBP(dpP0, FSideHem)
                End Select

            ' Shape 5 keeps the original side corner in dpP0 and lowers FSideHem by FrontHemDepth,
            ' a change the caller sees. It then draws the short drop at the side and the straight
            ' hem to CfHem. Example: (-10, 20) with depth 2 becomes (-10, 18).
            Case Is = 5
                dpP0.x = FSideHem.x
                dpP0.y = FSideHem.y
                FSideHem.y = FSideHem.y - udtSetting.FrontHemDepth

                Select Case udtStyleText.UStyle
                    ' A side placket style draws the side drop with DrawMarkings instead of
                    ' AddLineBP.
                    Case "Side Placket"
                        DrawMarkings(dpP0, FSideHem)
                    Case Else
                        AddLineBP(dpP0, FSideHem)
                End Select
                AddLineBP(FSideHem, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' Shape 7 draws the same edge as shape 8 but leaves gdFHemline unchanged.
            Case Is = 7
                AddLineBP(CfHem, FSideHem)

            Case Is = 8
                AddLineBP(CfHem, FSideHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' Shape 6 drops a point half the hem depth below the side hem, e.g. 1.5 for depth 3.
            ' It arcs from there to CfHem through a point 0.25 off centre and joins the side hem
            ' to the dropped point; FSideHem itself stays put.
            Case Is = 6
                Dim FSideHemlineCenter As modStructures.Point2d
                FSideHemlineCenter.x = FSideHem.x
                FSideHemlineCenter.y = FSideHem.y - (udtSetting.FrontHemDepth / 2)

                ' Left bodies bulge 0.25 toward negative x, right bodies toward positive. Any
                ' other side value sets no x, so dpP0.x keeps its earlier value.
                Select Case giFBodySide
                    Case Is = typLeft
                        dpP0.x = CfHem.x - 0.25
                    Case Is = typRight
                        dpP0.x = CfHem.x + 0.25
                End Select
                dpP0.y = CfHem.y

                AddArcBP(FSideHemlineCenter, dpP0, CfHem)

                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(FSideHem, FSideHemlineCenter)
                    Case Else
                        AddLineBP(FSideHem, FSideHemlineCenter)
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of SkirtFrontHemShapes, joining CbHem and BSideHem per HemShape. Shapes 1,
    ''' 3 and 4 share one branch here, unlike on the front. There is no closure or extension logic,
    ''' and the sums use gdBHemlineExt as already stored. Shape 5 moves BSideHem through ByRef.
    ''' </summary>
    Friend Sub SkirtBackHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Select Case udtStyle.HemShape
            Case 1, 3, 4
                ' dpP0 is the arc start at the centre back edge, level with CbHem.
                dpP0.x = -gdBodyWidth
                dpP0.y = CbHem.y

                Select Case giGarmentType
                    Case Is = gtDress
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                AddLineBP(CbHem, BSideHem)

                                ' Upper dress components record the straight back length in
                                ' gdBStWaistLen. gdBHemline below is still overwritten for them.
                                gdBStWaistLen = LINELENGTH(CbHem, BSideHem)
                            Case Is = 5
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtSetting.CbExtension <> 0 Then
                                        '  This is a regular wrap fitted at the center back
                                        dpP0.x = CbHem.x + 0.25
                                        dpP0.y = CbHem.y
                                        AddArcBP(CbHem, dpP0, BSideHem)
                                    Else
                                        '  This is a straight wrap type cut at an angle, hemline shape depends on wrap type
                                        Select Case udtStyleText.LStyle
                                            Case Is = "Wrap"
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case Is = "Straight"
                                                        DrawHemline(CbHem, BSideHem)
                                                    Case Else
                                                        AddLineBP(CbHem, BSideHem)
                                                End Select
                                            Case Else
                                                DrawHemline(CbHem, BSideHem)
                                        End Select
                                    End If
                                Else
                                    AddLineBP(CbHem, BSideHem)
                                End If

                        End Select
                    Case Else
                        If udtSetting.CbExtension <> 0 Then
                            ' Bulge direction is mirrored from the front: the right back body uses
                            ' -0.25 from CbHem.x, others +0.25.
                            If giBBodySide = typRight Then
                                dpP1.x = CbHem.x - 0.25
                                dpP1.y = CbHem.y
                            Else
                                dpP1.x = CbHem.x + 0.25
                                dpP1.y = CbHem.y
                            End If
                            AddArcBP(dpP0, dpP1, BSideHem)
                        Else
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtStyleText.UStyle = "Sweatshirt" Then
                                    AddLineBP(CbHem, BSideHem)
                                Else
                                    DrawHemline(CbHem, BSideHem)
                                End If
                            Else
                                AddLineBP(CbHem, BSideHem)
                            End If
                        End If
                End Select

                ' Every path through shapes 1, 3 and 4 ends here, so gdBHemline is the straight
                ' centre-to-side distance even when an arc was drawn.
                gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

                ' Same conditions as the front straight hem line except for closure. Non-dress
                ' garments do not need a "Straight" wrap shape here.
                If giGarmentType <> cSkirtPattern Then
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtSetting.CbExtension = 0 Then
                                'IF KEEP SEAM ALLOWANCE LINE, DRAW IT BELOW
                                Select Case giGarmentType
                                    Case Is = gtDress
                                        If giComponentFlag = 5 Then
                                            If udtStyleText.SkirtWrapShape = "Straight" Then
                                                DrawStraightBackHemline(CbHem, BSideHem)
                                            End If
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Sweatshirt" Then

                                        Else
                                            DrawStraightBackHemline(CbHem, BSideHem)
                                        End If
                                End Select

                            End If
                        End If
                    End If
                End If

            ' Same step as front shape 5: BSideHem drops by FrontHemDepth (the caller sees it),
            ' then a straight hem runs to CbHem.
            Case Is = 5
                dpP0.x = BSideHem.x
                dpP0.y = BSideHem.y
                BSideHem.y = BSideHem.y - udtSetting.FrontHemDepth

                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(dpP0, BSideHem)
                    Case Else
                        AddLineBP(dpP0, BSideHem)
                End Select
                AddLineBP(BSideHem, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Shapes 7 and 9 draw one straight edge; unlike the front, shape 7 here does record
            ' gdBHemline.
            Case 7, 9
                AddLineBP(BSideHem, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            Case Is = 8
                AddLineBP(BSideHem, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Shape 6 on the back draws the side drop first, then the arc; the bulge point goes
            ' +0.25 for the left back body and -0.25 for every other value.
            Case Is = 6
                Dim BSideHemlineCenter As modStructures.Point2d
                BSideHemlineCenter.x = BSideHem.x
                BSideHemlineCenter.y = BSideHem.y - (udtSetting.FrontHemDepth / 2)

                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(BSideHem, BSideHemlineCenter)
                    Case Else
                        AddLineBP(BSideHem, BSideHemlineCenter)
                End Select

                Select Case giBBodySide
                    Case Is = typLeft
                        dpP0.x = CbHem.x + 0.25
                        dpP0.y = CbHem.y
                    Case Else
                        dpP0.x = CbHem.x - 0.25
                        dpP0.y = CbHem.y
                End Select
                AddArcBP(BSideHemlineCenter, dpP0, CbHem)

        End Select
    End Sub

    ''' <summary>
    ''' Draws the hem end of a front princess-seamed piece as two panels. The side panel goes on
    ''' lyUSFront or lyLSFront and the centre panel on lyUFront or lyLFront. Component 5 selects the
    ''' lower-piece layers for dresses and skirts. For components 1 to 3 each panel also gets its
    ''' waist dart leg to FLDartPoint with a filled marking. The panel edge from FCenterHem up to
    ''' the dart point is either a plain line or a box pleat.
    ''' </summary>
    Friend Sub SkirtFrontPrincessHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim CfHemlineExt As Double, CbHemlineExt As Double = 0.0#, FInt As modStructures.Point2d

        ' Unlike SkirtFrontHemShapes, extensions are fetched for every closure, though only the
        ' wrap branch reads CfHemlineExt.
        GetExtensions(CfHemlineExt, CbHemlineExt)

        Select Case udtStyle.HemShape
            ' Shapes 1, 8 and 11 give a straight or plain hem on each panel, with optional arc,
            ' straight allowance line and kick pleat.
            Case 1, 8, 11
                Select Case giGarmentType
                    ' Each panel's lines are drawn after its SetLayer and SetColor pair. A garment
                    ' type or component flag matching no Case leaves the previous layer in force.
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                End Select

                ' Dart legs are drawn only for components 1 to 3; component 5 starts at the hem
                ' seam.
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    Select Case udtStyle.FNeckline
                        ' With this neckline FCenterHem is lowered by FrontHemDepth before any
                        ' drawing. The move holds for the rest of the routine and reaches the
                        ' caller.
                        Case Is = Peter_Pan_I
                            FCenterHem.y = FCenterHem.y - udtSetting.FrontHemDepth
                    End Select
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                ' A centre extension arcs the side panel hem through a point 0.25 left of
                ' FCenterHem at CfHem height. The arc length stored here is replaced by the
                ' straight measurement further down this branch.
                If udtSetting.CfExtension <> 0 Then
                    dpP1.x = FCenterHem.x - 0.25
                    dpP1.y = CfHem.y
                    AddArcBP(FCenterHem, dpP1, FSideHem)
                    gdFHemline = LENGTHOFARC(FSideHem, dpP1, FCenterHem) + gdFHemlineExt
                Else
                    ' HemlineTreatment is compared numerically here; any value above cNoAllowance
                    ' gets a plain line instead of a hemline.
                    If udtStyle.HemlineTreatment > cNoAllowance Then
                        AddLineBP(FSideHem, FCenterHem)
                    Else
                        Select Case udtStyle.FNeckline
                            Case Is = Peter_Pan_I 'With Front Placket
                                AddLineBP(FSideHem, FCenterHem)
                            Case Else
                                ' A cut-on train draws no side panel hem here.
                                If udtStyleText.TrainStyle = "Cut On" Then
                                Else
                                    DrawHemline(FSideHem, FCenterHem)
                                End If

                        End Select
                    End If
                End If

                ' The skirt pattern gets a hip-level marking across the side panel from the dart
                ' point x to the side hip.
                If giGarmentType = cSkirtPattern Then
                    dpP0.x = FLDartPoint.x
                    dpP0.y = FSideHip.y
                    DrawMarkings(dpP0, FSideHip)
                End If


                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        If giComponentFlag = 5 Then
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                        Else
                            gActiveCAD.SetLayer(-1, lyUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                        End If
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                ' The centre panel uses the non-princess pleat routine, whose offset runs the
                ' opposite way in x from DrawPrincessSkirtFrontSideBoxPleat, so each panel's pleat
                ' extends away from the seam.
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                ' Shape 11 draws a centre hem only when FCenterHem lies more than 3 from the
                ' centre line. CfHem.x then moves to -3, which the caller sees. With FCenterHem.x
                ' = -5 the edge runs from x -3 to -5; with -2 nothing is drawn.
                If udtStyle.HemShape = 11 Then
                    If Math.Abs(FCenterHem.x) > 3 Then
                        CfHem.x = -3
                        AddLineBP(CfHem, FCenterHem)
                    End If
                Else
                    If udtStyle.HemlineTreatment > cNoAllowance Then
                        AddLineBP(CfHem, FCenterHem)
                    Else
                        Select Case udtStyle.UClosure
                            ' Wrap closure moves FCenterHem to x = -BustPoint, FrontHemDepth below
                            ' CfHem.y, and draws the wrap edge to it from (CfHemlineExt, 0).
                            Case Is = cWrapClosure
                                dpP0.x = CfHemlineExt
                                dpP0.y = 0
                                FCenterHem.x = -udtMeas.BustPoint
                                FCenterHem.y = CfHem.y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, FCenterHem)
                            Case Else
                                ' Diagonal and rounded wrap shapes get a plain line; others a
                                ' hemline. Dress upper components always get a plain line, and a
                                ' cut-on train draws nothing.
                                Select Case giGarmentType
                                    Case Is = gtSkirt
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case Is = "Diagonal", "Rounded"
                                                AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                DrawHemline(CfHem, FCenterHem)
                                        End Select
                                    Case Is = gtDress
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case Is = "Diagonal", "Rounded"
                                                AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                Select Case giComponentFlag
                                                    Case 1, 2, 3
                                                        AddLineBP(CfHem, FCenterHem)
                                                    Case Is = 5
                                                        If udtStyleText.TrainStyle = "Cut On" Then
                                                        Else
                                                            DrawHemline(CfHem, FCenterHem)
                                                        End If
                                                End Select
                                        End Select
                                    Case Else
                                        If udtStyleText.TrainStyle = "Cut On" Then
                                        Else
                                            DrawHemline(CfHem, FCenterHem)
                                        End If

                                End Select

                        End Select
                    End If
                End If

                ' The skirt pattern's centre panel gets a hip-level marking from the dart point x
                ' to the centre front line.
                If giGarmentType = cSkirtPattern Then
                    dpP0.x = FLDartPoint.x
                    dpP0.y = FSideHip.y
                    dpP1.x = 0
                    dpP1.y = FSideHip.y
                    DrawMarkings(dpP0, dpP1)
                End If

                ' The straight hem allowance line is drawn only with seam allowance, no treatment,
                ' a non-skirt-pattern piece and no cut-on train.
                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        If giGarmentType <> cSkirtPattern Then
                            If udtStyleText.TrainStyle = "Cut On" Then
                            Else
                                DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
                            End If
                        End If
                    End If
                End If

                ' Runs for shapes 1, 8 and 11 alike, so gdFHemline ends as the straight
                ' side-to-centre distance, replacing any arc length set above.
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

                If udtStyle.FKickPleat = True Then DrawFrontKickPleat(0)

            ' Shapes 3 and 9 draw one straight hem crossing both panels. FindInt gets the vertical
            ' through FCenterHem (second point 50 lower in y) and the line FSideHem to CfHem. Its
            ' FInt then ends the panel seam and splits the hem into a side piece and a centre
            ' piece.
            Case 3, 9
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                End Select

                dpP0.x = FCenterHem.x
                dpP0.y = FCenterHem.y - 50
                FindInt(FCenterHem, dpP0, FSideHem, CfHem, FInt)

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                AddLineBP(FInt, FLDartPoint)
                AddLineBP(FSideHem, FInt)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUFront)
                                gActiveCAD.SetColor(-1, colUFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLFront)
                                gActiveCAD.SetColor(-1, colLFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                AddLineBP(FInt, FLDartPoint)
                AddLineBP(FInt, CfHem)
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' Shape 4 draws the panel seam straight down from the dart point to CfHem height. It
            ' then joins a point FrontHemDepth short of FrontFinLength under FCenterHem to the
            ' side hem, to FCenterHem and, on the centre panel, to (0, FrontFinLength).
            ' FrontFinLength is whatever the last CalcFrontSkirtHemline left. gdFHemline is not
            ' updated.
            Case Is = 4
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                dpP0.x = FLDartPoint.x
                dpP0.y = CfHem.y
                AddLineBP(dpP0, FLDartPoint)

                dpP0.x = FCenterHem.x
                dpP0.y = FrontFinLength - udtSetting.FrontHemDepth
                AddLineBP(dpP0, FSideHem)
                AddLineBP(dpP0, FCenterHem)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUFront)
                                gActiveCAD.SetColor(-1, colUFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLFront)
                                gActiveCAD.SetColor(-1, colLFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                dpP0.x = FCenterHem.x
                dpP0.y = FrontFinLength - udtSetting.FrontHemDepth
                dpP2.x = 0
                dpP2.y = FrontFinLength
                AddLineBP(dpP0, dpP2)
                AddLineBP(dpP0, FCenterHem)

            ' Shape 5 lowers a copy of the side hem by FrontHemDepth into dpP1, leaving FSideHem
            ' itself unchanged. FInt is where the vertical through FCenterHem meets the line dpP1
            ' to CfHem. The side panel gets the drop and the hem to FInt, and the centre panel the
            ' rest.
            Case Is = 5
                dpP0.x = FCenterHem.x
                dpP0.y = FCenterHem.y - 50
                dpP1.x = FSideHem.x
                dpP1.y = FSideHem.y - udtSetting.FrontHemDepth
                FindInt(FCenterHem, dpP0, dpP1, CfHem, FInt)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                AddLineBP(FInt, FLDartPoint)
                AddLineBP(dpP1, FSideHem)
                AddLineBP(dpP1, FInt)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUFront)
                                gActiveCAD.SetColor(-1, colUFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLFront)
                                gActiveCAD.SetColor(-1, colLFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                AddLineBP(FCenterHem, FInt)
                AddLineBP(FInt, CfHem)
                ' The length is taken from the unlowered FSideHem, not dpP1.
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt


            ' Shape 7 runs the side panel hem to FCenterHem and the centre panel hem from CfHem,
            ' with an optional kick pleat, and leaves gdFHemline unchanged.
            Case Is = 7

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSFront)
                                gActiveCAD.SetColor(-1, colUSFront)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSFront)
                                gActiveCAD.SetColor(-1, colLSFront)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                AddLineBP(FSideHem, FCenterHem)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case gtDress, gtSkirt
                        If giComponentFlag = 5 Then
                            gActiveCAD.SetLayer(-1, lyLFront)
                            gActiveCAD.SetColor(-1, colLFront)
                        Else
                            gActiveCAD.SetLayer(-1, lyUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                        End If
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    AddLineBP(FCenterHem, FLDartPoint)
                End If

                AddLineBP(CfHem, FCenterHem)

                If udtStyle.FKickPleat = True Then DrawFrontKickPleat(0)

        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of SkirtFrontPrincessHemShapes, using lyUSBack/lyLSBack for the side panel
    ''' and lyUBack/lyLBack for the centre panel. The dart legs run from BLDartPoint to the waist
    ''' dart points, in the order opposite to the front. Shapes 1, 8 and 11, then 3 and 4, then 7
    ''' and 9 share branches, with 5 on its own. No extension lookup is made, so gdBHemlineExt is
    ''' used as stored.
    ''' </summary>
    Friend Sub SkirtBackPrincessHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Dim BInt As modStructures.Point2d

        Select Case udtStyle.HemShape
            Case 1, 8, 11
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSBack)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSBack)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    AddLineBP(BCenterHem, BLDartPoint)
                End If

                If giGarmentType = cSkirtPattern Then
                    dpP0.x = BLDartPoint.x
                    dpP0.y = BSideHip.y
                    DrawMarkings(dpP0, BSideHip)
                End If


                ' The back arc bulges +0.25 from BCenterHem at its own height. Its length adds
                ' gdHemLength as well, but gdBHemline is reassigned as a straight distance at the
                ' end of the branch.
                If udtSetting.CbExtension <> 0 Then
                    dpP1.x = BCenterHem.x + 0.25
                    dpP1.y = BCenterHem.y
                    AddArcBP(BCenterHem, dpP1, BSideHem)

                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    If udtStyle.HemlineTreatment > cNoAllowance Then
                        AddLineBP(BSideHem, BCenterHem)
                    Else
                        If udtStyleText.TrainStyle = "Cut On" Then
                        Else
                            DrawHemline(BSideHem, BCenterHem)
                        End If
                    End If
                End If

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUBack)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLBack)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                ' As on the front, the centre panel uses the non-princess pleat routine, so its
                ' offset runs the other way from the side panel's.
                If udtStyle.SsBoxPleat = True Then
                    DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    AddLineBP(BCenterHem, BLDartPoint)
                End If

                ' Skirt pattern: hip-level marking across the centre panel from the dart point x
                ' to the centre back x.
                If giGarmentType = cSkirtPattern Then
                    dpP0.x = BLDartPoint.x
                    dpP0.y = BSideHip.y
                    dpP1.x = CbHem.x
                    dpP1.y = BSideHip.y
                    DrawMarkings(dpP0, dpP1)
                End If

                If udtStyle.HemlineTreatment > cNoAllowance Then
                    AddLineBP(CbHem, BCenterHem)
                Else
                    If udtStyleText.TrainStyle = "Cut On" Then
                    Else
                        DrawHemline(CbHem, BCenterHem)
                    End If
                End If

                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        If giGarmentType <> cSkirtPattern Then
                            If udtStyleText.TrainStyle = "Cut On" Then
                            Else
                                DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                            End If
                        End If
                    End If
                End If

                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Shapes 3 and 4 draw plain straight hems on both panels. The arc option on the side
            ' panel adds gdHemLength, but gdBHemline is recomputed as a straight line at the end.
            Case 3, 4
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSBack)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSBack)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    AddLineBP(BCenterHem, BLDartPoint)
                End If

                If udtSetting.CbExtension <> 0 Then
                    dpP1.x = BCenterHem.x + 0.25
                    dpP1.y = BCenterHem.y
                    AddArcBP(BCenterHem, dpP1, BSideHem)

                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    AddLineBP(BSideHem, BCenterHem)
                End If

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUBack)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLBack)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                If udtStyle.SsBoxPleat = True Then
                    DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    AddLineBP(BCenterHem, BLDartPoint)
                End If

                AddLineBP(CbHem, BCenterHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Same intersection method as front shapes 3 and 9: BInt is where the vertical through
            ' BCenterHem meets the line BSideHem to CbHem. It ends the panel seam and splits the
            ' hem.
            Case 7, 9
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSBack)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSBack)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                End Select

                dpP0.x = BCenterHem.x
                dpP0.y = BCenterHem.y - 50
                FindInt(BCenterHem, dpP0, BSideHem, CbHem, BInt)

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BInt, BLDartPoint)
                AddLineBP(BSideHem, BInt)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUBack)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLBack)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BInt, BLDartPoint)
                AddLineBP(BInt, CbHem)
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

            ' Shape 5 lowers a copy of the side hem by FrontHemDepth into dpP1 and intersects the
            ' vertical through BCenterHem with dpP1 to CbHem.
            Case Is = 5
                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUSBack)
                                gActiveCAD.SetColor(-1, colUSBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLSBack)
                                gActiveCAD.SetColor(-1, colLSBack)
                        End Select
                End Select

                dpP0.x = BCenterHem.x
                dpP0.y = BCenterHem.y - 50
                dpP1.x = BSideHem.x
                dpP1.y = BSideHem.y - udtSetting.FrontHemDepth
                FindInt(BCenterHem, dpP0, dpP1, CbHem, BInt)

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BInt, BLDartPoint)
                AddLineBP(dpP1, BSideHem)
                AddLineBP(dpP1, BInt)

                Select Case giGarmentType
                    Case gtSloper, gtTop, gtJacket, gtSheath
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case gtDress, gtSkirt
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                gActiveCAD.SetLayer(-1, lyUBack)
                                gActiveCAD.SetColor(-1, colUBack)
                            Case Is = 5
                                gActiveCAD.SetLayer(-1, lyLBack)
                                gActiveCAD.SetColor(-1, colLBack)
                        End Select
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BInt, BLDartPoint)
                AddLineBP(BInt, CbHem)
                ' Unlike front shape 5, the back length is measured from the lowered point dpP1.
                gdBHemline = LINELENGTH(dpP1, CbHem) + gdBHemlineExt
        End Select


    End Sub

    ''' <summary>
    ''' Places front fish-tail hem corners from the GetHip results and knee depth. The side hem goes
    ''' 2 inside the hip width, and the centre hem half the knee depth along from the reference
    ''' length. Example: FinLength 30, KneeDepth 8, Hip 12 give CfHem (0, 26) and FSideHem (-10, 20)
    ''' for a skirt. Dress lengths not listed leave both points unchanged.
    ''' </summary>
    Friend Sub GetFrontFishTailHem(ByRef CfHem As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim Hip As Double, WaistToThigh As Double

        GetHip(Hip, WaistToThigh)

        Select Case giGarmentType
            Case Is = gtSkirt
                CfHem.x = 0
                CfHem.y = udtSetting.FinLength - (udtSetting.KneeDepth / 2)
                FSideHem.x = -(Hip - 2)
                FSideHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)    '2 hem toward waistline
            Case Is = gtDress
                Select Case udtStyle.ULength
                    Case 1, 2
                        CfHem.x = 0
                        CfHem.y = udtSetting.FinLength - (udtSetting.KneeDepth / 2)
                        FSideHem.x = -(Hip - 2)
                        FSideHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)    '2 hem toward waistline
                    ' Mini and short dresses measure from y = 0 without FinLength: KneeDepth 8
                    ' gives CfHem.y -4 and FSideHem.y -6.
                    Case cMiniLength, cShortLength
                        CfHem.x = 0
                        CfHem.y = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))                     'KH 2
                        FSideHem.x = -(Hip - 2)
                        FSideHem.y = -(udtSetting.KneeDepth - 2)                    '2 hem toward waistline
                End Select

            ' Every other garment type uses the same values as mini and short dresses.
            Case Else
                CfHem.x = 0
                CfHem.y = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))                     'KH 2
                FSideHem.x = -(Hip - 2)
                FSideHem.y = -(udtSetting.KneeDepth - 2)                     '2 hem toward waistline
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart. The side hem is placed from gdBodyWidth and WaistToThigh: gdBodyWidth 20
    ''' with WaistToThigh 7 gives x = -15. With FinLength 30 and KneeDepth 8, a skirt gets CbHem.y
    ''' 16 and BSideHem.y 20.
    ''' </summary>
    Friend Sub GetBackFishTailHem(ByRef CbHem As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Dim Hip As Double, WaistToThigh As Double

        GetHip(Hip, WaistToThigh)

        Select Case giGarmentType
            Case Is = gtSkirt
                CbHem.x = -gdBodyWidth
                CbHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 6)    'KH - 6
                BSideHem.x = -(gdBodyWidth - (WaistToThigh - 2))
                BSideHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)    '2 hem toward waistline
            Case Is = gtDress
                Select Case udtStyle.ULength
                    Case 1, 2
                        CbHem.x = -gdBodyWidth
                        CbHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 6)    'KH - 6
                        BSideHem.x = -(gdBodyWidth - (WaistToThigh - 2))
                        BSideHem.y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)    '2 hem toward waistline
                    Case cMiniLength, cShortLength
                        CbHem.x = -gdBodyWidth
                        ' Mini and short dresses put the centre back 3 beyond the knee depth:
                        ' KneeDepth 8 gives -11, with the side at -6.
                        CbHem.y = -(udtSetting.KneeDepth + 3)    'KH - 3
                        BSideHem.x = -(gdBodyWidth - (WaistToThigh - 2))
                        BSideHem.y = -(udtSetting.KneeDepth - 2)    '2 hem toward waistline
                End Select
            Case Else
                CbHem.x = -gdBodyWidth
                CbHem.y = -(udtSetting.KneeDepth + 3)    'KH - 3
                ' For other garment types the right back body adds the offset: gdBodyWidth 20 and
                ' WaistToThigh 7 give x = -25. A body side that is neither leaves BSideHem
                ' unchanged.
                Select Case giBBodySide
                    Case Is = typLeft
                        BSideHem.x = -(gdBodyWidth - (WaistToThigh - 2))
                        BSideHem.y = -(udtSetting.KneeDepth - 2)    '2 hem toward waistline
                    Case Is = typRight
                        BSideHem.x = -(gdBodyWidth + (WaistToThigh - 2))
                        BSideHem.y = -(udtSetting.KneeDepth - 2)    '2 hem toward waistline
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws a box pleat beside the fold from hip to hem: markings along the fold, a parallel line
    ''' PleatWidth toward negative x, a cross line at hip level and a hemline across the pleat. Both
    ''' points are passed ByVal, so only the scratch points change.
    ''' </summary>
    Friend Sub DrawSkirtFrontSideBoxPleat(ByVal FSideHip As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d)

        '   DRAW PLEAT
        DrawMarkings(FSideHip, FSideHem)

        ' With FSideHem (-10, 20) and PleatWidth 2 the pleat edge runs at x = -12.
        dpP0.x = FSideHip.x - udtSetting.PleatWidth
        dpP0.y = FSideHip.y
        dpP1.x = FSideHem.x - udtSetting.PleatWidth
        dpP1.y = FSideHem.y

        AddLineBP(dpP0, dpP1)

        dpP0.x = FSideHip.x - udtSetting.PleatWidth
        dpP0.y = FSideHip.y

        AddLineBP(dpP0, FSideHip)

        dpP0.x = FSideHem.x - udtSetting.PleatWidth
        dpP0.y = FSideHem.y

        DrawHemline(dpP0, FSideHem)

        ' With a seam allowance the hem allowance outline is added: a drop of HemWidth at the
        ' pleat edge moved out by SeamAll, then a line back to the fold. SeamAll 0.5 and HemWidth
        ' 1.5 give corners (-12.5, 20), (-12.5, 18.5) and (-10, 18.5).
        If udtSetting.SeamAll > 0 Then
            dpP0.x = FSideHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.y = FSideHem.y
            dpP1.x = FSideHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.y = FSideHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.x = FSideHem.x
            dpP0.y = FSideHem.y - udtSetting.HemWidth
            dpP1.x = FSideHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.y = FSideHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

        End If
    End Sub

    ''' <summary>
    ''' Back version of the side box pleat, offset toward positive x; BSideHem.x -20 with PleatWidth
    ''' 2 puts the pleat edge at -18.
    ''' </summary>
    Friend Sub DrawSkirtBackSideBoxPleat(ByVal BSideHip As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d)

        '   DRAW PLEAT
        DrawMarkings(BSideHip, BSideHem)

        dpP0.x = BSideHip.x + udtSetting.PleatWidth
        dpP0.y = BSideHip.y
        dpP1.x = BSideHem.x + udtSetting.PleatWidth
        dpP1.y = BSideHem.y

        AddLineBP(dpP0, dpP1)

        dpP0.x = BSideHip.x + udtSetting.PleatWidth
        dpP0.y = BSideHip.y

        AddLineBP(dpP0, BSideHip)

        dpP0.x = BSideHem.x + udtSetting.PleatWidth
        dpP0.y = BSideHem.y

        DrawHemline(dpP0, BSideHem)

        ' The hem allowance outline mirrors the front one, moving out by PleatWidth plus SeamAll
        ' in positive x.
        If udtSetting.SeamAll > 0 Then
            dpP0.x = BSideHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.y = BSideHem.y
            dpP1.x = BSideHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.y = BSideHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.x = BSideHem.x
            dpP0.y = BSideHem.y - udtSetting.HemWidth
            dpP1.x = BSideHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.y = BSideHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

        End If
    End Sub

    ''' <summary>
    ''' Princess front panel pleat from the dart point to the panel hem, offset toward positive x,
    ''' the opposite direction from DrawSkirtFrontSideBoxPleat.
    ''' </summary>
    Friend Sub DrawPrincessSkirtFrontSideBoxPleat(ByVal FLDartPoint As modStructures.Point2d, ByVal FCenterHem As modStructures.Point2d)

        '   DRAW PLEAT
        DrawMarkings(FLDartPoint, FCenterHem)

        dpP0.x = FLDartPoint.x + udtSetting.PleatWidth
        dpP0.y = FLDartPoint.y
        dpP1.x = FCenterHem.x + udtSetting.PleatWidth
        dpP1.y = FCenterHem.y

        AddLineBP(dpP0, dpP1)

        dpP0.x = FLDartPoint.x + udtSetting.PleatWidth
        dpP0.y = FLDartPoint.y

        AddLineBP(dpP0, FLDartPoint)

        dpP0.x = FCenterHem.x + udtSetting.PleatWidth
        dpP0.y = FCenterHem.y

        DrawHemline(dpP0, FCenterHem)

        ' Allowance outline corners sit at FCenterHem.x + PleatWidth + SeamAll, HemWidth below the
        ' panel hem.
        If udtSetting.SeamAll > 0 Then
            dpP0.x = FCenterHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.y = FCenterHem.y
            dpP1.x = FCenterHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.y = FCenterHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.x = FCenterHem.x
            dpP0.y = FCenterHem.y - udtSetting.HemWidth
            dpP1.x = FCenterHem.x + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.y = FCenterHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

        End If
    End Sub

    ''' <summary>
    ''' Princess back panel pleat, offset toward negative x, the opposite direction from
    ''' DrawSkirtBackSideBoxPleat.
    ''' </summary>
    Friend Sub DrawPrincessSkirtBackSideBoxPleat(ByVal BLDartPoint As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d)

        '   DRAW PLEAT
        DrawMarkings(BLDartPoint, BCenterHem)

        dpP0.x = BLDartPoint.x - udtSetting.PleatWidth
        dpP0.y = BLDartPoint.y
        dpP1.x = BCenterHem.x - udtSetting.PleatWidth
        dpP1.y = BCenterHem.y

        AddLineBP(dpP0, dpP1)

        dpP0.x = BLDartPoint.x - udtSetting.PleatWidth
        dpP0.y = BLDartPoint.y

        AddLineBP(dpP0, BLDartPoint)

        dpP0.x = BCenterHem.x - udtSetting.PleatWidth
        dpP0.y = BCenterHem.y

        DrawHemline(dpP0, BCenterHem)

        ' Allowance outline corners sit at BCenterHem.x - PleatWidth - SeamAll, HemWidth below the
        ' panel hem.
        If udtSetting.SeamAll > 0 Then
            dpP0.x = BCenterHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.y = BCenterHem.y
            dpP1.x = BCenterHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.y = BCenterHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.x = BCenterHem.x
            dpP0.y = BCenterHem.y - udtSetting.HemWidth
            dpP1.x = BCenterHem.x - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.y = BCenterHem.y - udtSetting.HemWidth

            DrawHemlineSeam(dpP0, dpP1)

        End If
    End Sub

End Module
