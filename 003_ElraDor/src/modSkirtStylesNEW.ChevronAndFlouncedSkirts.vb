' Draws skirt pattern pieces into the active CAD drawing: a tiered chevron back panel, a flounced
' skirt front and back whose tier count decides where the body hem stops, and a sarong right front
' that then hands off to the left front and back routines. The routines share module-level state
' (waist and hip points such as CfWaistPt, CbWaistPt, FSideHip and BSideHip, the scratch points
' dpP0, dpP1 and P0–P3, LegLength, glEHandle0 and the style and setting records), so each call
' overwrites what the previous one left. Each routine first selects the layer and colour so later
' entities land there. It then fills its points from GetHip or GetKnitSkirtDimensions, draws
' outline lines and arcs, tags the entity just added through gActiveCAD.Last, adds seams when
' SeamAll is positive and labels the piece; the back pieces also call SeparatePieces.
' NEWFlouncedSkirtFront goes on to call the back routine in modSkirtStyles and then a hemline
' treatment, passing it the band depth it computed.
Partial Module modSkirtStylesNEW

#Region "Variables"

#End Region

    ''' <summary>
    ''' Draws one chevron back panel as a parallelogram. The top edge drops 4 units from the side
    ''' waist to the center back, and the bottom edge drops by the same 4, so the panel is equally
    ''' tall at both edges. That height is BSideWaist.Y times (1 - 1/divisor), and the tier count
    ''' picks the divisor.
    ''' </summary>
    Friend Sub NEWChevronSkirtBack()

        Dim ChevL2 As modStructures.Point2d
        Dim ChevL1 As New modStructures.Point2d
        Dim ChevR1 As New modStructures.Point2d
        Dim dTemp As Double

        ' Layer and colour are set before anything is drawn so that every entity below lands on
        ' the left back layer.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        modDartCalculations.GetHip(FHip, BHip)

        ' Get the measurements for the skirt
        dTemp = 0.0#
        ' Only Y is set here; X is set inside the tier cases. A NumTiers outside 1 to 3 leaves
        ' CbWaistPt.X at whatever the shared point last held, and leaves ChevL1 and ChevR1 at
        ' their defaults.
        CbWaistPt.Y = (udtSetting.FinLength - udtSetting.LYokeDepth) - 4

        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

        ' Divisors 1.5, 1.335 and 1.25 make the panel about 1/3, 1/4 and 1/5 of BSideWaist.Y,
        ' matching the Cut Three, Four and Five labels below. For example, with BSideWaist.Y = 30
        ' and one tier, CbWaistPt.Y = 26, ChevR1.Y = 20 and ChevL1.Y = 16, so both edges are 10
        ' tall.
        Select Case udtStyle.NumTiers

            Case 1
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4

                ChevL1.X = -gdBodyWidth
                ChevL1.Y = (BSideWaist.Y / 1.5) - 4

                ChevL2.X = -(gdBodyWidth - BHip)
                ChevL2.Y = BSideWaist.Y

                ChevR1.X = -(gdBodyWidth - BHip)
                ChevR1.Y = BSideWaist.Y / 1.5
            Case 2
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4

                ChevL1.X = -gdBodyWidth
                ChevL1.Y = (BSideWaist.Y / 1.335) - 4

                ChevL2.X = -(gdBodyWidth - BHip)
                ChevL2.Y = BSideWaist.Y

                ChevR1.X = -(gdBodyWidth - BHip)
                ChevR1.Y = BSideWaist.Y / 1.335
            Case 3
                CbWaistPt.X = -gdBodyWidth
                CbHem.X = -gdBodyWidth
                CbHem.Y = BSideWaist.Y - 4

                ChevL1.X = -gdBodyWidth
                ChevL1.Y = (BSideWaist.Y / 1.25) - 4

                ChevL2.X = -(gdBodyWidth - BHip)
                ChevL2.Y = BSideWaist.Y

                ChevR1.X = -(gdBodyWidth - BHip)
                ChevR1.Y = BSideWaist.Y / 1.25
        End Select

        ' LClosure 1 draws the center back as a plain edge. Any other value draws the CB marking
        ' and tags it as a mirror line, and the same test later picks the On Fold wording.
        Select Case udtStyle.LClosure
            Case 1
                modFunctionCalls.AddLineBP(CbWaistPt, ChevL1)
            Case Else
                modMarkings.DrawCB(CbWaistPt, ChevL1)
                ' Last is read straight after the draw call so that glEHandle0 refers to the CB
                ' line just drawn.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                modAAConvertXData.SetMirrorLineXData(glEHandle0)
        End Select

        ' Draw waist to cbwaist pt.
        modFunctionCalls.AddLineBP(BSideWaist, CbWaistPt)

        'Number OF COPIES = NUMTIERS +1
        Select Case udtStyle.NumTiers
            ' The copies value goes on the waist line just drawn, since that is the last entity.
            ' The counts are 2, 3 and 4 for one, two and three tiers, and no tag is set for any
            ' other tier count.
            Case 1
                bReturnVal = gActiveCAD.Last(glEHandle0)
                modAAConvertXData.SetNumCopiesXData(glEHandle0, 2)
            Case 2
                bReturnVal = gActiveCAD.Last(glEHandle0)
                modAAConvertXData.SetNumCopiesXData(glEHandle0, 3)
            Case 3
                bReturnVal = gActiveCAD.Last(glEHandle0)
                modAAConvertXData.SetNumCopiesXData(glEHandle0, 4)
        End Select

        modFunctionCalls.AddLineBP(BSideWaist, ChevR1)

        modFunctionCalls.AddLineBP(ChevL1, ChevR1)

        ' This call passes False as the third argument, while both flounced pieces pass True.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, False)

        ' The title sits 2 units in from the center back and 0.25 below the CB waist point; the
        ' cut instruction goes 2 units below it.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 0.25
        gsPieceName = "Skirt Back"
        modText.DrawText(dpP0, lyLBack)

        dpP0.Y = dpP0.Y - 2
        Select Case udtStyle.NumTiers
            Case 1
                Select Case udtStyle.LClosure
                    Case 1
                        gsPieceName = "Cut Three"
                    Case Else
                        gsPieceName = "Cut Three On Fold"
                End Select
            Case 2
                Select Case udtStyle.LClosure
                    Case 1
                        gsPieceName = "Cut Four"
                    Case Else
                        gsPieceName = "Cut Four On Fold"
                End Select
            Case 3
                Select Case udtStyle.LClosure
                    Case 1
                        gsPieceName = "Cut Five"
                    Case Else
                        gsPieceName = "Cut Five On Fold"
                End Select
        End Select

        DrawTextToAngle(dpP0, 0)

        ' The back-layer pieces are separated using the reference point (-4, 0).
        dpP0.X = -4
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the front skirt body only down to where the flounce starts, then draws the back and
    ''' the flounce. The depth below the hip is split into NumTiers + 2 equal bands. Marking lines
    ''' go at the hip and between bands, the body hem sits at the last division, and the one band
    ''' left over is the dLength handed to the hemline treatment.
    ''' </summary>
    Friend Sub NEWFlouncedSkirtFront()

        Dim dLength As Double

        Try

            ' Fills every shared waist and hip point read below, so it must run before any
            ' drawing.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            ' Odd styles 1, 3, 5 and 7 get a casing. Styles 2, 4 and 6 get a plain waist line and
            ' record its length here. Any other value draws no waist and leaves gdFWaistLength
            ' unchanged.
            Select Case udtStyle.LWaist

                Case 1, 3, 5, 7
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' The hem starts at Y 0, so LegLength is the height of the center front waist above
            ' zero.
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            LegLength = modCalculations.LINELENGTH(dpP0, dpP1)

            Select Case udtStyle.NumTiers
                Case 1
                    ' Example: with CfWaistPt.Y = 24 and HipDepth = 9, one tier gives dLength =
                    ' (24 - 9) / 3 = 5. Distances of 5 and 10 are passed from the hip-level center
                    ' front point at Y 15 toward the hem point at Y 0.
                    dLength = ((LegLength) - udtSetting.HipDepth) / 3

                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    modCalculations.Locate(dpP0, dpP1, dLength, P0)
                    modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    ' One marking runs across the hip from center front to the side hip. A second
                    ' runs at the first division from center front out to the side X.
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P1.Y
                    modFunctionCalls.AddLineBP(dpP0, P1)

                    ' The hem is moved up to the last division, so the side seam and hem lines
                    ' drawn below stop there instead of at Y 0.
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P1.Y

                    ' The center front runs only from the waist to the last division, and it is
                    ' tagged as a mirror line.
                    DrawCF(CfWaistPt, P1)

                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    modAAConvertXData.SetMirrorLineXData(glEHandle0)
                Case 2
                    ' Two tiers split the below-hip depth into 4 bands. Markings go at the hip and
                    ' at P0 and P1, and the body ends at P2.
                    dLength = ((LegLength) - udtSetting.HipDepth) / 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    modCalculations.Locate(dpP0, dpP1, dLength, P0)
                    modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)
                    modCalculations.Locate(dpP0, dpP1, dLength * 3, P2)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    modMarkings.DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    modMarkings.DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    modMarkings.DrawMarkings(P1, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P2.Y
                    modFunctionCalls.AddLineBP(dpP0, P2)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y

                    DrawCF(CfWaistPt, P2)

                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    modAAConvertXData.SetMirrorLineXData(glEHandle0)
                Case 3
                    ' Three tiers split the depth into 5 bands. Markings go at the hip and at P0
                    ' to P2, and the body ends at P3.
                    dLength = ((LegLength) - udtSetting.HipDepth) / 5
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    modCalculations.Locate(dpP0, dpP1, dLength, P0)
                    modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)
                    modCalculations.Locate(dpP0, dpP1, dLength * 3, P2)
                    modCalculations.Locate(dpP0, dpP1, dLength * 4, P3)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    modMarkings.DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    modMarkings.DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    modMarkings.DrawMarkings(P1, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    modMarkings.DrawMarkings(P2, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P3.Y
                    modFunctionCalls.AddLineBP(dpP0, P3)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y

                    DrawCF(CfWaistPt, P3)

                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    modAAConvertXData.SetMirrorLineXData(glEHandle0)
            End Select

            ' WaistFit 3 gives a straight side from waist to hip. Any other value draws an arc
            ' through a point 0.25 above the hip at the hip's X, which curves the hip line.
            Select Case udtStyle.WaistFit
                Case 3
                    modFunctionCalls.AddLineBP(FSideWaist, FSideHip)
                Case Else
                    dpP1.X = FSideHip.X
                    dpP1.Y = FSideHip.Y + 0.25
                    modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            modFunctionCalls.AddLineBP(FSideHip, FSideHem)
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            modFunctionCalls.AddLineBP(FSideHem, dpP1)

            ' Records the width of the body hem, measured from the side hem to center front.
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            ' Label the pattern piece.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            modText.DrawStyleText(dpP0, lyLFront)

            ' Draw the back skirt
            modSkirtStyles.FlouncedSkirtBack()

            ' The back is drawn before the flounce. Each flounce routine gets dLength, the one
            ' band left below the body hem; if NumTiers was outside 1 to 3, dLength is still 0.
            ' Petal also gets the front hip X distance and the body width minus the back hip X
            ' distance. Any flounce text not listed here draws no flounce.
            Select Case udtStyleText.SkirtFlounce
                Case "Circular"
                    modHemlineTreatments.CircularRuffles(dLength)
                Case "Gathered"
                    modHemlineTreatments.StraightRuffles(dLength)
                Case "Pleated"
                    modHemlineTreatments.KnifePleatedHem(dLength)
                Case "Handkerchief"
                    modHemlineTreatments.HandkerchiefFlounce(dLength)
                Case "Petal"
                    modHemlineTreatments.PetalHemline(dLength, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
            End Select

        Catch ex As Exception
            ' Any exception is reported under this method's name, and the steps after the failing
            ' one, including the back and the flounce, do not run.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the flounced front on the center back line at X = -gdBodyWidth, using the same
    ''' NumTiers + 2 band split. Dresses read the center back closure from BClosure and other
    ''' garments from LClosure. There is no Try block here, so exceptions reach the caller.
    ''' </summary>
    Friend Sub NEWFlouncedSkirtBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)


        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        BSideHem.X = BSideHip.X
        BSideHem.Y = 0

        ' LegLength is measured down the center back line from the CB waist to Y 0, overwriting
        ' the value the front left in the shared variable.
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = modCalculations.LINELENGTH(dpP0, dpP1)

        Select Case udtStyle.NumTiers
            Case 1
                ' Here dLength is local to each Case block and only places the division points; it
                ' is not passed on to a flounce routine.
                Dim dLength As Double = ((LegLength) - udtSetting.HipDepth) / 3

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                modCalculations.Locate(dpP0, dpP1, dLength, P0)
                modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                modFunctionCalls.AddLineBP(dpP0, P1)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y

                ' Closure 1 draws a plain center back edge. Any other value draws the CB marking
                ' and tags it as a mirror line.
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P1)
                            Case Else
                                DrawCB(CbWaistPt, P1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        Select Case udtStyle.LClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P1)
                            Case Else
                                DrawCB(CbWaistPt, P1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
            Case 2
                Dim dLength As Double = ((LegLength) - udtSetting.HipDepth) / 4

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                modCalculations.Locate(dpP0, dpP1, dLength, P0)
                modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)
                modCalculations.Locate(dpP0, dpP1, dLength * 3, P2)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                modMarkings.DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                modMarkings.DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                modMarkings.DrawMarkings(P1, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                modFunctionCalls.AddLineBP(dpP0, P2)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y

                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P2)
                            Case Else
                                DrawCB(CbWaistPt, P2)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        Select Case udtStyle.LClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P2)
                            Case Else
                                DrawCB(CbWaistPt, P2)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
            Case 3
                Dim dLength As Double = ((LegLength) - udtSetting.HipDepth) / 5

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                modCalculations.Locate(dpP0, dpP1, dLength, P0)
                modCalculations.Locate(dpP0, dpP1, dLength * 2, P1)
                modCalculations.Locate(dpP0, dpP1, dLength * 3, P2)
                modCalculations.Locate(dpP0, dpP1, dLength * 4, P3)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                modMarkings.DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                modMarkings.DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                modMarkings.DrawMarkings(P1, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                modMarkings.DrawMarkings(P2, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                modFunctionCalls.AddLineBP(dpP0, P3)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y

                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.BClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P3)
                            Case Else
                                DrawCB(CbWaistPt, P3)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                    Case Else
                        Select Case udtStyle.LClosure
                            Case 1
                                modFunctionCalls.AddLineBP(CbWaistPt, P3)
                            Case Else
                                DrawCB(CbWaistPt, P3)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                modAAConvertXData.SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
        End Select

        Select Case udtStyle.WaistFit
            Case 3
                modFunctionCalls.AddLineBP(BSideWaist, BSideHip)
            Case Else
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                modFunctionCalls.AddArcBP(BSideWaist, dpP1, BSideHip)
        End Select

        ' The side seam runs from the hip to the raised hem, which was set to the last division in
        ' the tier case.
        modFunctionCalls.AddLineBP(BSideHip, BSideHem)

        FilledRectangleMarking(BSideHip)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        modFunctionCalls.AddLineBP(BSideHem, dpP1)

        ' The back hemline adds gdBHemlineExt to the drawn hem width; the front hemline has no
        ' such extension.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        modText.DrawText(dpP0, lyLBack)

        ' Separate the pattern piece.
        If udtStyle.LStyle = 2 Then
            ' LStyle 2 moves the separation reference 6 units plus PleatWidth to the left of zero;
            ' for example, a PleatWidth of 3 gives -9. Any other style uses the side hip X at Y 0.
            dpP0.X = -(6 + udtSetting.PleatWidth)
            dpP0.Y = 0
        Else
            dpP0.X = BSideHip.X
            dpP0.Y = 0
        End If

        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the right front of a wrap skirt with an overlap extension past the waist, tags its
    ''' short center front as not to be copied, flips the front layer, and then calls the left front
    ''' and back routines.
    ''' </summary>
    Friend Sub NEWSarongSkirtFront()

        Try

            ' Make sure that everything drawn is drawn on the left front layer with the correct color.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)

            modCalcSkirtDarts.GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

            ' The extension edge is placed 2 less than the front waist. For example, FWaist 14
            ' puts the extension edge at X 12, running from Y 5 up to the waist.
            FExtension = FWaist - 2

            ' The waist lengths are stored straight from GetKnitSkirtDimensions instead of being
            ' measured from drawn lines, as the flounced pieces do.
            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            ' Mark the center front on the waist line and draw the center fold line.
            dpP1.X = 0
            ' The center front marking ends at Y 5 rather than at the hem, and the entity just
            ' drawn is tagged as do-not-copy.
            dpP1.Y = 5
            DrawCF(CfWaistPt, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            modAAConvertXData.SetDoNotCopyXData(glEHandle0)

            ' Draw the right side of the front.
            modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)

            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            modFunctionCalls.AddLineBP(CfWaistPt, dpP1)

            dpP0.X = FExtension
            dpP0.Y = 5
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            modFunctionCalls.AddLineBP(dpP0, dpP1)

            ' The side always gets the arc through a point 0.25 above the hip, with no WaistFit
            ' choice, and a circle marks the side waist.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            modFunctionCalls.AddArcBP(FSideWaist, dpP1, FSideHip)
            modMarkings.CircleMarking(FSideWaist)

            dpP1.X = FSideHip.X
            dpP1.Y = 0
            modFunctionCalls.AddLineBP(FSideHip, dpP1)
            modMarkings.FilledRectangleMarking(FSideHip)
            ' A diagonal from the side hem corner at (FSideHip.X, 0) to the bottom of the
            ' extension edge at (FExtension, 5) closes the piece with a slanted hem.
            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = FExtension
            dpP1.Y = 5
            modFunctionCalls.AddLineBP(dpP0, dpP1)

            ' Label the pattern piece.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Right Front"
            modText.DrawStyleText(dpP0, lyLFront)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            ' The flip runs on the right front before the left front and back routines are called,
            ' so those pieces are drawn after it.
            modMarkings.FlipSelected(lyLFront)

            modSkirtStyles.SarongLeftSkirtFront()
            modSkirtStyles.SarongSkirtBack()

        Catch ex As Exception
            ' Any exception is reported under this method's name, and the flip and the left front
            ' and back calls are skipped if the failure comes earlier.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
