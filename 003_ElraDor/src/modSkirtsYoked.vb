''' <summary>
''' Drafts the front and back skirt yoke pieces, in a plain and a chevron variant, from body
''' measurements and yoke settings. Each front routine runs inside a Try, draws the front and then
''' calls its matching back routine. One call therefore produces both pieces, and an exception in
''' either is reported under the front routine's name. The routines share module-level points:
''' GetKnitSkirtDimensions gets the waist and hip points, the hemline helpers derive hem points from
''' them, and the seam helpers draw the center edge and closure. Each piece then gets a side seam,
''' hem line, optional seam allowances, a label and separation.
''' </summary>
Module modSkirtsYoked
#Region "Module Variables"
    ''' <summary>
    ''' Scratch points reused by the drawing steps. Each step sets the coordinates it needs before
    ''' its call.
    ''' </summary>
    Private dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Pattern points and waist widths shared by every routine here. They are passed to
    ''' GetKnitSkirtDimensions and the hemline helpers at the start of each piece.
    ''' </summary>
    Private FMidHip As modStructures.Point2d, BMidHip As modStructures.Point2d, CfHem As modStructures.Point2d
    Private CbHem As modStructures.Point2d, CfWaistPt As modStructures.Point2d, CbWaistPt As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d, BSideWaist As modStructures.Point2d, FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d, FSideHem As modStructures.Point2d, BSideHem As modStructures.Point2d
    Private FWaist As Double, BWaist As Double
    'Community Bee 6 - A156 - Retrieve variables as return values from functions
    Private bReturnVal As Boolean = False
#End Region
#Region "Skirt Yoke"
    Friend Sub SkirtYokeFront()
        Try
            gActiveCAD.SetLayer(-1, lyYFront)
            gActiveCAD.SetColor(-1, colYFront)
            ' This call must come before GetSkirtYokeFrontHemline, which takes FSideHem.X from the
            ' module-level FSideHip.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)
            ' Odd LWaist values 1 to 7 get a casing. Values 2, 4 and 6 get a plain waist line
            ' whose length is stored in gdFWaistLength. Any other value draws no waist edge here.
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7  'Casing
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            SkirtYokeFrontSeams(CfWaistPt, CfHem)

            ' Sets the side hem level with the center-front hem, which may have been clamped, so
            ' the bottom edge is horizontal.
            FSideHem.Y = CfHem.Y
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 1 / 4
            ' Chooses by whether the yoke reaches below hip depth. With waist Y 0 and HipDepth 8,
            ' a hem at -10 passes: the side goes waist to hip, then straight down to the hem, and
            ' the hip is marked. A hem at -4 fails: the side goes straight to the hem and the hem
            ' is marked. WaistFit 3 uses a straight line in place of the arc, whose middle point
            ' sits 1/4 above the end point.
            If FSideHem.Y < (CfWaistPt.Y - udtSetting.HipDepth) Then
                Select Case udtStyle.WaistFit
                    Case Is = 3
                        AddLineBP(FSideWaist, FSideHip)
                    Case Else
                        AddArcBP(FSideWaist, FMidHip, FSideHip)
                End Select
                AddLineBP(FSideHip, FSideHem)
                FilledRectangleMarking(FSideHip)
            Else
                ' The hip is not on this piece, so the arc's middle point moves to 1/4 above the
                ' side hem.
                FMidHip.X = FSideHem.X
                FMidHip.Y = FSideHem.Y + 1 / 4
                Select Case udtStyle.WaistFit
                    Case Is = 3
                        AddLineBP(FSideWaist, FSideHem)
                    Case Else
                        AddArcBP(FSideWaist, FMidHip, FSideHem)
                End Select
                FilledRectangleMarking(FSideHem)
            End If
            AddLineBP(CfHem, FSideHem)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYFront, colYFront, True)
            ' The label goes 4 left of center front and 2 below the waist. SeparatePieces gets (0,
            ' 4) here and (-4, 4) for the back.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Yoke Front"
            DrawText(dpP0, lyYFront)
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(lyYFront, dpP0)

            SkirtYokeBack()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as the front, using the center-back points on the back layer. It has no Try of
    ''' its own; when called from SkirtYokeFront, that routine's handler catches its exceptions.
    ''' </summary>
    Friend Sub SkirtYokeBack()
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7  'Casing
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        SkirtYokeBackSeams(CbWaistPt, CbHem)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 1 / 4
        ' Sets the side hem level with the center-back hem so the bottom edge is horizontal.
        BSideHem.Y = CbHem.Y
        If BSideHem.Y < (CbWaistPt.Y - udtSetting.HipDepth) Then
            Select Case udtStyle.WaistFit
                Case Is = 3
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidHip, BSideHip)
            End Select
            AddLineBP(BSideHip, BSideHem)
            FilledRectangleMarking(BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case Is = 3
                    AddLineBP(BSideWaist, BSideHem)
                Case Else
                    ' Uses dpP1 as the arc's middle point, so BMidHip stays 1/4 above the hip.
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 1 / 4
                    AddArcBP(BSideWaist, dpP1, BSideHem)
            End Select
            FilledRectangleMarking(BSideHem)
        End If
        AddLineBP(CbHem, BSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(lyYBack, colYBack, True)
        ' The label sits 2 inside center back, which lies at X = -gdBodyWidth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        dpP0.X = -4
        dpP0.Y = 4
        SeparatePieces(lyYBack, dpP0)
    End Sub
#End Region
#Region "Chevron"
#Region "Skirt Yoke"
    ''' <summary>
    ''' Same sequence as SkirtYokeFront, except the center-front hem drops 4 below the hemline
    ''' result while FSideHem keeps its Y. The bottom edge therefore slants: with waist Y 0,
    ''' LYokeDepth 5 and CfDrop 1, the side hem is at -4 and the center hem at -8.
    ''' </summary>
    Friend Sub ChevronSkirtYokeFront()
        Try
            gActiveCAD.SetLayer(-1, lyYFront)
            gActiveCAD.SetColor(-1, colYFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)
            CfHem.Y = CfHem.Y - 4
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 1 / 4
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7  'Casing
                    ' For dresses, ULength 3 calls EmpireFront and other lengths draw a plain
                    ' waist line. Only other garment types get the casing. Neither dress path
                    ' stores a waist length.
                    If giGarmentType = gtDress Then
                        Select Case udtStyle.ULength
                            Case Is = 3
                                EmpireFront(CfWaistPt)
                            Case Else
                                AddLineBP(CfWaistPt, FSideWaist)
                        End Select
                    Else
                        DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    End If
                Case 2, 4, 6
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select
            SkirtYokeFrontSeams(CfWaistPt, CfHem)
            ' The hip test uses the undropped side hem, not the lowered center hem.
            If FSideHem.Y < (CfWaistPt.Y - udtSetting.HipDepth) Then
                Select Case udtStyle.WaistFit
                    Case Is = 3
                        AddLineBP(FSideWaist, FSideHip)
                    Case Else
                        AddArcBP(FSideWaist, FMidHip, FSideHip)
                End Select
                AddLineBP(FSideHip, FSideHem)
                FilledRectangleMarking(FSideHip)
            Else
                Select Case udtStyle.WaistFit
                    Case Is = 3
                        AddLineBP(FSideWaist, FSideHem)
                    Case Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 1 / 4
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                End Select
                FilledRectangleMarking(FSideHem)
            End If
            ' The arc length is always measured through FMidHip, which stays 1/4 above the hip,
            ' and ends at FSideHem, whichever side branch drew the seam.
            gdFYokeLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)
            AddLineBP(CfHem, FSideHem)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYFront, colYFront, True)
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Yoke Front"
            DrawText(dpP0, lyYFront)
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(lyYFront, dpP0)

            ChevronSkirtYokeBack()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub ChevronSkirtYokeBack()
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)
        ' Drops the center-back hem 4 below the side hem, matching the front slant.
        CbHem.Y = CbHem.Y - 4
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 1 / 4
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7  'Casing
                If giGarmentType = gtDress Then
                    Select Case udtStyle.ULength
                        Case Is = 3
                            EmpireBack(CbWaistPt)
                        Case Else
                            AddLineBP(CbWaistPt, BSideWaist)
                    End Select
                Else
                    DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                End If
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        SkirtYokeBackSeams(CbWaistPt, CbHem)
        If BSideHem.Y < (CbWaistPt.Y - udtSetting.HipDepth) Then
            Select Case udtStyle.WaistFit
                Case Is = 3
                    AddLineBP(BSideWaist, BSideHip)
                Case Else
                    AddArcBP(BSideWaist, BMidHip, BSideHip)
            End Select
            AddLineBP(BSideHip, BSideHem)
            FilledRectangleMarking(BSideHip)
        Else
            Select Case udtStyle.WaistFit
                Case Is = 3
                    AddLineBP(BSideWaist, BSideHem)
                Case Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 1 / 4
                    AddArcBP(BSideWaist, dpP1, BSideHem)
            End Select
            FilledRectangleMarking(BSideHem)
        End If
        ' As on the front, the length runs through BMidHip and ends at BSideHem.
        gdBYokeLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHem)
        AddLineBP(CbHem, BSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(lyYBack, colYBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Yoke Back"
        DrawText(dpP0, lyYBack)
        dpP0.X = -4
        dpP0.Y = 4
        SeparatePieces(lyYBack, dpP0)
    End Sub
#End Region
#End Region
#Region "General Routines"
    ''' <summary>
    ''' Draws the center-front edge and any closure extension of the yoke front. For dresses the
    ''' extension width cfExt comes from GetExtensions, and for skirts it comes from the closure
    ''' type. For other garment types, or skirt closures not listed, it stays 0.
    ''' </summary>
    Friend Sub SkirtYokeFrontSeams(ByRef CfWaistPt As modStructures.Point2d, ByRef CfHem As modStructures.Point2d)
        Dim cfExt As Double, BackOffset As Double
        Dim MirrorOffset As Double
        'Community Bee 7.9 - A206 - Adjust this so that the button placet is OK relative to the 
        'magnetic center line
        MirrorOffset = 0
        If udtSetting.ButtonWidth < 0.75 Then MirrorOffset = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then MirrorOffset = 0.5
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        Select Case giGarmentType
            Case gtDress 'Blouse - Bodice Front Closure
                ' Overwrites the shared lower closure with the upper one, so the closure choice
                ' below and any later reader of udtStyle see the bodice closure.
                udtStyle.LClosure = udtStyle.UClosure
                GetExtensions(cfExt, BackOffset)

            Case gtSkirt 'Mini Skirt and Culottes
                Select Case udtStyle.LClosure
                    Case Is = 3
                        cfExt = ((udtSetting.ButtonWidth / 2) + MirrorOffset) * 2 + 2
                        BackOffset = 0
                    Case Is = 4
                        cfExt = udtSetting.FDartPosition * 2 + 2
                        BackOffset = 0
                    Case Is = 2
                        cfExt = 0
                        BackOffset = 0
                End Select
        End Select
        Select Case udtStyle.LClosure
            Case 2
                AddLineBP(CfHem, CfWaistPt)
            ' Draws the center-front line plus a rectangle out to cfExt. The waist edge of the
            ' extension is left open when LStyle is "Yoked".
            Case 3, 4, 12
                DrawCF(CfWaistPt, CfHem)
                dpP1.X = cfExt
                dpP1.Y = CfHem.Y
                AddLineBP(CfHem, dpP1)
                dpP0.X = cfExt
                dpP0.Y = CfHem.Y
                dpP1.X = cfExt
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                If udtStyleText.LStyle <> "Yoked" Then
                    dpP0.X = cfExt
                    dpP0.Y = CfWaistPt.Y
                    AddLineBP(CfWaistPt, dpP0)
                End If
            ' The center-front line is tagged as a mirror line through the handle read back by
            ' Last into glEHandle0. With seam allowance, a short center-front line and a hem line
            ' each extend SeamAll past the waist and the hem.
            Case Else
                'Community Bee 6 - A217-218 Mirror Line should be added for every pattern piece in this version
                DrawCF(CfHem, CfWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(dpP0, CfWaistPt)

                    dpP1.X = 0
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    DrawHemline(CfHem, dpP1)
                End If
        End Select
        ' Restores the yoke front layer and colour, so later drawing lands on this piece whatever
        ' the helper calls selected.
        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)
    End Sub
    ''' <summary>
    ''' Draws the center-back edge at X = -gdBodyWidth. BackOffset from GetExtensions is used only
    ''' by the dress closure 3 extension. Only dress and skirt garment types draw an edge here.
    ''' </summary>
    Friend Sub SkirtYokeBackSeams(ByRef CbWaistPt As modStructures.Point2d, ByRef CbHem As modStructures.Point2d)
        Dim BackOffset As Double, CfExt As Double
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)

        GetExtensions(CfExt, BackOffset)

        Select Case giGarmentType
            Case gtDress  'Blouse - Bodice Front Closure

                'Community Bee 6 - A217-218 Mirror Line should be added for every pattern piece in this version
                Select Case udtStyle.BClosure
                    ' A plain back edge with no mirror tag.
                    Case 1
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = CbHem.Y
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                    ' Draws the center line at the back points, then an extension BackOffset
                    ' beyond center back, closed at the waist and hem.
                    Case 3
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = CbHem.Y
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y
                        DrawCF(CbWaistPt, CbHem)

                        dpP0.X = -(gdBodyWidth + BackOffset)
                        dpP0.Y = CbHem.Y
                        dpP1.X = -(gdBodyWidth + BackOffset)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(dpP0, dpP1)

                        dpP1.X = -(gdBodyWidth + BackOffset)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)

                        dpP1.X = -(gdBodyWidth + BackOffset)
                        dpP1.Y = CbHem.Y
                        AddLineBP(CbHem, dpP1)
                    ' A center-back mirror line extended by SeamAll past both hem and waist, then
                    ' tagged through the handle from Last.
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = CbHem.Y - udtSetting.SeamAll

                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
            Case gtSkirt  'Mini Skirt & Culottes Closures
                Select Case udtStyle.LClosure
                    ' Skirts choose the back edge by the lower closure value: closure 1 draws a
                    ' plain line between the back waist and hem points.
                    Case 1
                        AddLineBP(CbWaistPt, CbHem)
                    Case Else
                        'Community Bee 6 - A217-218 Mirror Line should be added for every pattern piece in this version
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = CbHem.Y - udtSetting.SeamAll

                        dpP1.X = -gdBodyWidth
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select
        ' Restores the yoke back layer and colour after the helper calls.
        gActiveCAD.SetLayer(-1, lyYBack)
        gActiveCAD.SetColor(-1, colYBack)
    End Sub
    ''' <summary>
    ''' Places the hem LYokeDepth minus CfDrop below the waist: waist Y 0, depth 5 and drop 1 give
    ''' -4. If the drop exceeds the depth, the center hem would land above the waist, so it is
    ''' clamped to 1/2 below the waist. The side hem is not clamped and takes its X from FSideHip.
    ''' </summary>
    Friend Sub GetSkirtYokeFrontHemline(ByRef CfWaistPt As modStructures.Point2d, ByRef CfHem As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        CfHem.X = 0
        CfHem.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CfDrop)
        If CfHem.Y > CfWaistPt.Y Then
            CfHem.Y = CfWaistPt.Y - 1 / 2
        End If
        FSideHem.X = FSideHip.X
        FSideHem.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CfDrop)
    End Sub
    ''' <summary>
    ''' Same rule for the back, using CbDrop. The center hem sits on center back at X =
    ''' -gdBodyWidth.
    ''' </summary>
    Friend Sub GetSkirtYokeBackHemline(ByRef CbWaistPt As modStructures.Point2d, ByRef CbHem As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        CbHem.X = -gdBodyWidth
        CbHem.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CbDrop)
        If CbHem.Y > CbWaistPt.Y Then
            CbHem.Y = CbWaistPt.Y - 1 / 2
        End If
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CbDrop)
    End Sub

#End Region

End Module
