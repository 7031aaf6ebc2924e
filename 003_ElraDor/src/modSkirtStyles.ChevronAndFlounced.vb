' Draws skirt pattern pieces for chevron, flounced and sarong styles into the active CAD drawing,
' each as lines, arcs, markings, labels and seams on a front or back layer. The routines share
' module-level points (waist, hip and hem corners, P0 to P3, scratch points dpP0 and dpP1) and
' globals such as gsPieceName, gdFWaistLength and gdBHemline, so each scratch point is overwritten
' step by step and must be set just before use. GetKnitSkirtDimensions or GetHip has to run before
' the side and hip points are read. FlouncedSkirtFront draws the front, then calls
' FlouncedSkirtBack, then applies the chosen flounce; SarongSkirtFront draws and flips the right
' front, then draws the left front and the back.
Partial Module modSkirtStyles

    ''' <summary>
    ''' Draws one chevron tier piece on the back layer as a four-sided outline: centre back at x =
    ''' -gdBodyWidth, the side BHip to its right, and a top edge and bottom edge that both slope by
    ''' 4 units from side to centre back.
    ''' </summary>
    Friend Sub ChevronSkirtBack()
        Dim lKnitAngle As Double
        Dim ChevronP2 As Point2d
        Dim ChevronP3 As Point2d
        Dim ChevronP4 As Point2d

        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        ' Only BHip is used below; it sets how far the side edge sits from centre back.
        GetHip(FHip, BHip)
        lKnitAngle = 0.0#
        ' Centre back waist sits 4 below the side waist, which gives the top edge its slope.
        CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4.0#
        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        ' The divisor sets the piece depth along the side as BSideWaist.Y minus BSideWaist.Y
        ' divided by it, so the depth is about 1/(NumTiers+2) of the side height. For example,
        ' with BSideWaist.Y = 30 the side runs down to 20 for one tier, about 22.47 for two and 24
        ' for three. That gives depths of 10, about 7.5 and 6. Centre back ends 4 lower than the
        ' side in each case.
        Select Case udtStyle.NumTiers
            Case 1
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth : CbHem.Y = BSideWaist.Y - 4.0#
                ChevronP3.X = -gdBodyWidth
                ChevronP3.Y = BSideWaist.Y / 1.5 - 4.0#
                ChevronP2.X = -(gdBodyWidth - BHip)
                ChevronP2.Y = BSideWaist.Y
                ChevronP4.X = -(gdBodyWidth - BHip)
                ChevronP4.Y = BSideWaist.Y / 1.5
            Case 2
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth : CbHem.Y = BSideWaist.Y - 4.0#
                ChevronP3.X = -gdBodyWidth
                ChevronP3.Y = BSideWaist.Y / 1.335 - 4.0#
                ChevronP2.X = -(gdBodyWidth - BHip)
                ChevronP2.Y = BSideWaist.Y
                ChevronP4.X = -(gdBodyWidth - BHip)
                ChevronP4.Y = BSideWaist.Y / 1.335
            Case 3
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth : CbHem.Y = BSideWaist.Y - 4.0#
                ChevronP3.X = -gdBodyWidth
                ChevronP3.Y = BSideWaist.Y / 1.25 - 4.0#
                ChevronP2.X = -(gdBodyWidth - BHip)
                ChevronP2.Y = BSideWaist.Y
                ChevronP4.X = -(gdBodyWidth - BHip)
                ChevronP4.Y = BSideWaist.Y / 1.25
        End Select
        ' LClosure 1 makes centre back a plain edge; any other value draws it as a fold line and
        ' tags it with mirror data.
        Select Case udtStyle.LClosure
            Case 1
                AddLineBP(CbWaistPt, ChevronP3)
            Case Else
                DrawCB(CbWaistPt, ChevronP3)
                ' Last returns the handle of the entity just added, so it must come straight after
                ' DrawCB for the mirror data to land on the centre back line.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
        End Select
        AddLineBP(BSideWaist, CbWaistPt)
        ' The waist line just added gets a copy count of NumTiers+1, fetched by Last straight
        ' after AddLineBP.
        Select Case udtStyle.NumTiers
            Case 1
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 2)
            Case 2
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 3)
            Case 3
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 4)
        End Select
        AddLineBP(BSideWaist, ChevronP4)

        AddLineBP(ChevronP3, ChevronP4)


        ' Seams are added only when a positive seam allowance is set, and only after the outline
        ' is complete.
        If udtSetting.SeamAll > 0.0# Then AddSeams(lyLBack, colLBack)

        ' The label sits 2 in from centre back and just below the centre back waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 0.25
        gsPieceName = "Skirt Back"

        DrawText(dpP0, lyLBack)

        dpP0.Y = dpP0.Y - 2.0#
        ' The cut count on the second label line is NumTiers+2, which matches the piece depth
        ' fraction above. "On Fold" is added exactly when centre back was drawn as a mirrored
        ' fold.
        Select Case udtStyle.NumTiers
            Case 1
                Select Case udtStyle.LClosure
                    Case 1 : gsPieceName = "Cut Three"
                    Case Else : gsPieceName = "Cut Three On Fold"
                End Select
            Case 2
                Select Case udtStyle.LClosure
                    Case 1 : gsPieceName = "Cut Four"
                    Case Else : gsPieceName = "Cut Four On Fold"

                End Select
            Case 3
                Select Case udtStyle.LClosure
                    Case Is = 1 : gsPieceName = "Cut Five"
                    Case Else : gsPieceName = "Cut Five On Fold"
                End Select
        End Select
        DrawTextToAngle(dpP0, 0.0#)
        ' SeparatePieces runs last, once every line and label of the piece is on lyLBack.
        dpP0.X = -4.0#
        dpP0.Y = 0.0#
        Call SeparatePieces(lyLBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the flounced skirt front with CF at x = 0 and the side at FSideHip.X. It cuts the
    ''' front off above the hem at a tier line, then draws the back, then applies the flounce named
    ''' in the style text, all inside one error handler.
    ''' </summary>
    Friend Sub FlouncedSkirtFront()
        Dim FlounceDepth As Double
        Try
            ' Fills the shared waist and hip points and the FWaist and BWaist widths that
            ' everything below reads.
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            Call gActiveCAD.SetLayer(-1, lyLFront)
            Call gActiveCAD.SetColor(-1, colLFront)

            ' Odd LWaist values draw a casing. Even values draw a plain waist and record its
            ' length for cutting instructions. Any other value draws no waist edge.
            Select Case udtStyle.LWaist
                ' add waist casing
                Case 1, 3, 5, 7 : Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    ' add waist length to cutting instructions
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' The hem is first placed at y = 0 so LegLength is the full CF height from waist to y
            ' = 0.
            FSideHem.X = FSideHip.X : FSideHem.Y = 0.0#
            dpP0.X = 0.0#
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0.0#
            dpP1.Y = FSideHem.Y
            LegLength = LINELENGTH(dpP0, dpP1)

            ' The length below the hip level is split into NumTiers+2 equal bands of FlounceDepth.
            ' Marking lines are drawn at the hip and at each inner level, and the piece ends one
            ' band short of y = 0. For example, with LegLength 24 and HipDepth 9 on one tier,
            ' FlounceDepth is 5, P0 is 5 below the hip and P1 is 10 below it. The front ends 19
            ' below the waist.
            Select Case udtStyle.NumTiers
                Case 1
                    FlounceDepth = (LegLength - udtSetting.HipDepth) / 3.0#
                    dpP0.X = 0.0#
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0.0#
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, FlounceDepth, P0)
                    Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)

                    dpP0.X = 0.0#
                    dpP0.Y = FSideHip.Y
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = 0.0#
                    dpP0.Y = P1.Y
                    Call AddLineBP(dpP0, P1)
                    ' The hem corner moves up to the last tier level, so the side line and hem
                    ' line drawn later stop there rather than at y = 0.
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P1.Y
                    ' On the front, centre front is always a mirrored fold line whatever the
                    ' closure.
                    Call DrawCF(CfWaistPt, P1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                Case 2
                    FlounceDepth = (LegLength - udtSetting.HipDepth) / 4.0#
                    dpP0.X = 0.0#
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0.0#
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, FlounceDepth, P0)
                    Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)
                    Call Locate(dpP0, dpP1, FlounceDepth * 3.0#, P2)

                    dpP0.X = 0.0#
                    dpP0.Y = FSideHip.Y
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    Call DrawMarkings(P1, dpP0)
                    dpP0.X = 0.0#
                    dpP0.Y = P2.Y
                    Call AddLineBP(dpP0, P2)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y
                    Call DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                Case 3
                    FlounceDepth = (LegLength - udtSetting.HipDepth) / 5.0#
                    dpP0.X = 0.0#
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0.0#
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, FlounceDepth, P0)
                    Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)
                    Call Locate(dpP0, dpP1, FlounceDepth * 3.0#, P2)
                    Call Locate(dpP0, dpP1, FlounceDepth * 4.0#, P3)

                    dpP0.X = 0.0#
                    dpP0.Y = FSideHip.Y
                    Call DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    Call DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    Call DrawMarkings(P1, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    Call DrawMarkings(P2, dpP0)
                    dpP0.X = 0.0#
                    dpP0.Y = P3.Y
                    Call AddLineBP(dpP0, P3)
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y
                    Call DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)
            End Select

            ' WaistFit 3 gives a straight side from waist to hip. Otherwise the side is an arc
            ' through a point 0.25 above the hip, which gives a slight curve.
            Select Case udtStyle.WaistFit
                Case 3 : Call AddLineBP(FSideWaist, FSideHip)
                Case Else
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)

            dpP1.X = 0.0#
            dpP1.Y = FSideHem.Y
            Call AddLineBP(FSideHem, dpP1)

            ' add hemline allowance to cutting instructions
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            If udtSetting.SeamAll > 0.0# Then Call AddSeams(lyLFront, colLFront, True)

            dpP0.X = -6.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            ' The back is drawn inside this Try, so an exception raised in FlouncedSkirtBack is
            ' caught here and reported under this method's name.
            Call FlouncedSkirtBack()

            ' Use Hemline Text to apply Flounce
            Select Case udtStyleText.SkirtFlounce
                Case "Circular" : Call CircularRuffles(FlounceDepth)
                Case "Gathered" : Call StraightRuffles(FlounceDepth)
                Case "Pleated" : Call KnifePleatedHem(FlounceDepth)
                Case "Handkerchief" : Call HandkerchiefFlounce(FlounceDepth)
                Case "Petal" : Call PetalHemline(FlounceDepth, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
            End Select
        Catch ex As System.Exception
            ' Reports the failure with this method's name for the general error handler.
            Dim ps As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ps, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the flounced back like the front, with centre back at x = -gdBodyWidth. It has no
    ''' error handler of its own, so exceptions pass to the caller. Its FlounceDepth is local and is
    ''' not returned.
    ''' </summary>
    Friend Sub FlouncedSkirtBack()
        Dim FlounceDepth As Double
        Call gActiveCAD.SetLayer(-1, lyLBack)
        Call gActiveCAD.SetColor(-1, colLBack)

        ' Re-reads the shared dimensions, so the back does not depend on points left over from the
        ' front.
        Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        Select Case udtStyle.LWaist
            ' add waist casing
            Case 1, 3, 5, 7 : Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                Call AddLineBP(CbWaistPt, BSideWaist)
                ' add waist length to cutting instructions
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        BSideHem.X = BSideHip.X
        BSideHem.Y = 0.0#
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)
        Select Case udtStyle.NumTiers
            Case 1
                FlounceDepth = (LegLength - udtSetting.HipDepth) / 3.0#
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, FlounceDepth, P0)
                Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                Call AddLineBP(dpP0, P1)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y
                ' Dresses take the centre back treatment from BClosure, other garments from
                ' LClosure. Value 1 gives a plain edge; anything else gives a fold line with
                ' mirror data on the entity just drawn.
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P1)
                            Case Else
                                Call DrawCB(CbWaistPt, P1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        ' closure matches the cut length of skirt back
                        Select Case udtStyle.LClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P1)
                            Case Else
                                Call DrawCB(CbWaistPt, P1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
            Case 2
                FlounceDepth = (LegLength - udtSetting.HipDepth) / 4.0#
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, FlounceDepth, P0)
                Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)
                Call Locate(dpP0, dpP1, FlounceDepth * 3.0#, P2)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                Call DrawMarkings(P1, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                Call AddLineBP(dpP0, P2)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P2)
                            Case Else
                                Call DrawCB(CbWaistPt, P2)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        ' closure matches the cut length of skirt back
                        Select Case udtStyle.LClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P2)
                            Case Else
                                Call DrawCB(CbWaistPt, P2)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
            Case 3
                FlounceDepth = (LegLength - udtSetting.HipDepth) / 5.0#
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, FlounceDepth, P0)
                Call Locate(dpP0, dpP1, FlounceDepth * 2.0#, P1)
                Call Locate(dpP0, dpP1, FlounceDepth * 3.0#, P2)
                Call Locate(dpP0, dpP1, FlounceDepth * 4.0#, P3)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                Call DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                Call DrawMarkings(P1, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                Call DrawMarkings(P2, dpP0)
                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                Call AddLineBP(dpP0, P3)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P3)
                            Case Else
                                Call DrawCB(CbWaistPt, P3)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        ' closure matches the cut length of skirt back
                        Select Case udtStyle.LClosure
                            Case 1
                                Call AddLineBP(CbWaistPt, P3)
                            Case Else
                                Call DrawCB(CbWaistPt, P3)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
        End Select

        Select Case udtStyle.WaistFit
            Case 3 : Call AddLineBP(BSideWaist, BSideHip)
            Case Else
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
        End Select
        ' The side runs from the hip down to the hem corner, which was raised to the last tier
        ' level above.
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        Call AddLineBP(BSideHem, dpP1)
        ' add hemline allowance to cutting instructions
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        If udtSetting.SeamAll > 0.0# Then Call AddSeams(lyLBack, colLBack, True)
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"

        DrawText(dpP0, lyLBack)

        ' LStyle 2 places the separation point at x = -(6 + PleatWidth); other styles use the back
        ' hip x.
        If udtStyle.LStyle = 2 Then
            dpP0.X = -(6.0# + udtSetting.PleatWidth)
            dpP0.Y = 0.0#
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = 0.0#
        End If
        Call SeparatePieces(lyLBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the sarong right front with a wrap extension past centre front, then flips it. It then
    ''' draws the left front and back, with errors caught and reported here.
    ''' </summary>
    Friend Sub SarongSkirtFront()
        Try

            Call gActiveCAD.SetLayer(-1, lyLFront)
            Call gActiveCAD.SetColor(-1, colLFront)
            Call GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            ' The extension's vertical edge sits at x = FWaist - 2; for example, FWaist 16 puts it
            ' at x = 14.
            FExtension = FWaist - 2
            ' Both waist lengths for cutting instructions come straight from the measured widths;
            ' no waist line is measured.
            gdFWaistLength = FWaist : gdBWaistLength = BWaist

            ' Centre front runs from the waist down to y = 5 and is tagged so it is not copied,
            ' unlike the mirrored centre lines of the other styles.
            dpP1.X = 0.0# : dpP1.Y = 5.0#
            Call DrawCF(CfWaistPt, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)


            Call AddLineBP(CfWaistPt, FSideWaist)

            ' The top edge continues from the CF waist across to the extension edge, and the
            ' extension then drops to y = 5.
            dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
            Call AddLineBP(CfWaistPt, dpP1)

            dpP0.X = FExtension : dpP0.Y = 5.0#
            dpP1.X = FExtension : dpP1.Y = CfWaistPt.Y
            Call AddLineBP(dpP0, dpP1)

            ' The sarong side always curves through a point 0.25 above the hip; WaistFit is not
            ' consulted.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            Call CircleMarking(FSideWaist)

            ' The side runs down to y = 0, so the hem drawn next slopes from there up to the
            ' extension corner at y = 5.
            dpP1.X = FSideHip.X : dpP1.Y = 0.0#
            Call AddLineBP(FSideHip, dpP1)

            Call FilledRectangleMarking(FSideHip)
            dpP0.X = FSideHip.X : dpP0.Y = 0.0#

            dpP1.X = FExtension : dpP1.Y = 5.0#
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -4.0# : dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Right Front"

            DrawStyleText(dpP0, lyLFront)

            ' Seams are added only for a positive allowance, after the outline and label are in
            ' place.
            If udtSetting.SeamAll > 0.0# Then Call AddSeams(lyLFront, colLFront, True)

            ' The flip happens after this piece is complete and before the left front and back are
            ' drawn.
            FlipSelected(lyLFront)

            Call SarongLeftSkirtFront()
            Call SarongSkirtBack()
        Catch ex As System.Exception
            Dim ps As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(ps, ex)
        End Try
    End Sub


End Module
