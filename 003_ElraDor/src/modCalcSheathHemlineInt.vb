''' <summary>
''' Finds where the front and back darts and side seams meet a straight hemline, leaving results in
''' the globals gbFDartHemInt, gbBDartHemInt, gdpRightDartInt1 and gdpLeftDartInt1.
''' </summary>
Module modCalcSheathHemlineInt

    Friend Sub GetFrontDartPointHemInt(ByVal WaistRightDart As Point2d, _
                                      ByVal FLDartPoint As Point2d, _
                                      ByVal CfHem As Point2d, _
                                      ByVal FSideHem As Point2d, _
                                      ByRef FDartPtInt As Point2d)

        '****************************************************************
        ' This subroutine defines a possibility of percision problem
        ' due to length of intersection from right front dart to left
        ' front dart less than or equal to front dart length.
        '****************************************************************

        gbFDartHemInt = False

        'If Fdart point is below dart points then X,Y id on Hemline.

        Select Case udtStyle.FWaistStyle
            ' Style 1 only compares the dart point height with the CF hem height; no intersection
            ' is computed and FDartPtInt is left as passed in.
            Case 1
                If FLDartPoint.Y < CfHem.Y Then gbFDartHemInt = True

            Case 2, 3

                'Find Front Dart Points when Hemline is Linear

                Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPtInt)

                ' Dart lengths are measured downward from Y = 0, so with LFDartLength 5 a crossing
                ' at Y -3 sets the flag and one at Y -6 does not.
                If FDartPtInt.Y > -udtSetting.LFDartLength Then gbFDartHemInt = True
        End Select
    End Sub
    Friend Sub GetBackDartPointHemInt(ByVal WaistLeftDart As Point2d, _
                                      ByVal BLDartPoint As Point2d, _
                                      ByVal CbHem As Point2d, _
                                      ByVal BSideHem As Point2d, _
                                      ByRef BDartPtInt As Point2d)

        '****************************************************************
        ' This subroutine defines a possibility of percision problem
        ' due to length of intersection from left back dart to right
        ' back dart less than or equal to back dart length.
        '****************************************************************

        gbBDartHemInt = False

        'If Bdart point is below dart points then X,Y id on Hemline.

        Select Case udtStyle.BWaistStyle
            Case 1
                ' This flag is cleared on entry, so it stays False when neither case sets it.
                If BLDartPoint.Y < CbHem.Y Then gbBDartHemInt = True

            Case 2, 3

                'Find Back Dart Points when Hemline is Linear

                Call FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPtInt)

                ' Same test as the front, using LBDartLength: with LBDartLength 5, a crossing at Y
                ' -3 sets the flag.
                If BDartPtInt.Y > -udtSetting.LBDartLength Then gbBDartHemInt = True
        End Select
    End Sub
    Friend Sub CalcFrontDartHemInt(ByVal CfHem As Point2d, ByVal FSideWaist As Point2d, _
                                      ByVal FSideHip As Point2d, _
                                      ByVal FSideHem As Point2d, _
                            ByVal WaistRightDart As Point2d, _
                            ByVal WaistLeftDart As Point2d, ByVal FLDartPoint As Point2d)

        'Find Front side Points when Hemline is Linear

        Call CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

        Select Case udtStyle.FWaistStyle
            Case 1

                ' The flag comes from GetFrontDartPointHemInt, which has to run first.
                If gbFDartHemInt = True Then

                    'Find Front Dart Points when Hemline is Linear

                    Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                    Call FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)

                    ' For style 1 both dart legs are forced onto the CF hem height, whatever Y the
                    ' intersections returned.
                    gdpRightDartInt1.Y = CfHem.Y
                    gdpLeftDartInt1.Y = CfHem.Y
                End If

            Case 2, 3

                'Find Front Dart Points when Hemline is Linear

                Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                Call FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)

                ' The left leg takes the right leg's height so both dart legs end level.
                gdpLeftDartInt1.Y = gdpRightDartInt1.Y

        End Select
    End Sub

    Friend Sub CalcFrontSideHemInt(ByVal FSideWaist As Point2d, _
                               ByVal FSideHip As Point2d, ByRef FSideHem As Point2d)

        '****************************************************************
        ' This subroutine calculates the side seam point on the hemline.
        '****************************************************************

        Dim dFSSPRadius As Double
        Dim dpP0 As Point2d

        ' Only a yoked dress skirt with ULength 3 uses the yoke depth; the style text must match
        ' "Yoked" exactly.
        If giGarmentType = gtDress And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
            dFSSPRadius = udtSetting.FYokeDepth
        Else
            ' Only the third argument is read here, as the front side length.
            Call GetSkirtFinLength(0, 0, dFSSPRadius, 0, 0)
        End If

        'Calculate Front Side Hem Point using line FSideHip-FSideWaist
        'and Hip Points using Arc of (FSideWaist,dFSSPRadius).

        dpP0.X = FSideHip.X
        ' dpP0 sits 0.25 straight above the hip point, so dpP0 and FSideHip form a vertical line
        ' at the hip X.
        dpP0.Y = FSideHip.Y + 0.25

        ' Abs keeps the radius positive even if the fetched length is negative.
        Call LocatePtArc(FSideWaist, dpP0, FSideHip, Math.Abs(dFSSPRadius), FSideHem)

    End Sub

    Friend Sub CalcBackSideHemInt(ByVal BSideWaist As Point2d, _
                                  ByVal BSideHip As Point2d, ByRef BSideHem As Point2d)

        '****************************************************************
        ' This subroutine calculates the side seam point on the hemline.
        '****************************************************************

        Dim dBSSPRadius As Double
        Dim dpP0 As Point2d

        If giGarmentType = gtDress And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
            dBSSPRadius = udtSetting.FYokeDepth
        Else
            ' Only the fourth argument is read here, as the back side length.
            Call GetSkirtFinLength(0, 0, 0, dBSSPRadius, 0)
        End If

        'Calculate Back Side Hem Point using line BSideHip-BSideWaist
        'and Arc of (BSideWaist,dBSSPRadius).

        dpP0.X = BSideHip.X
        ' dpP0 sits 0.25 straight above the back hip point, giving a vertical line at the hip X.
        dpP0.Y = BSideHip.Y + 0.25

        Call LocatePtArc(BSideWaist, dpP0, BSideHip, Math.Abs(dBSSPRadius), BSideHem)

    End Sub

End Module
