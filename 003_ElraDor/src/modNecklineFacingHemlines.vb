''' <summary>
''' Draws the hem-facing outlines of a front and back bodice pattern as CAD lines and arcs. Centre
''' front sits at X = 0 and front pieces run toward negative X, while back pieces run toward
''' positive X from the centre-back neck point. DrawFrontFacingHemline is the front entry point: it
''' branches on the closure type, then on the hem shape, and calls one shape helper. The front
''' helpers without the ForZipper suffix draw outline segments only, on whatever layer is active.
''' The ForZipper helpers and DrawStraightBackHemShape also set a layer and colour, label the piece,
''' add seams when SeamAll is positive and finish with SeparatePieces. Every method writes into the
''' shared module-level points, chiefly dpP0, so a point's value only holds until the next method
''' overwrites it.
''' </summary>
Module modNecklineFacingHemlines

    ''' <summary>
    ''' Centre-front neck point, refilled by GetCfNeckPoint in the non-zipper front helpers.
    ''' DrawFrontFacingHemline has a parameter of the same name, which hides this field inside that
    ''' method.
    ''' </summary>
    Dim CfNeckPt As New modStructures.Point2d
    Dim CbNeckPt As New modStructures.Point2d
    ''' <summary>
    ''' Side-seam hem corners. Their X comes from the hip width, and their Y is the finished length,
    ''' plus FrontHemDepth in the V and round shapes.
    ''' </summary>
    Dim FSideHem As New modStructures.Point2d
    Dim CfHem As New modStructures.Point2d
    Dim BSideHem As New modStructures.Point2d
    Dim CbHem As New modStructures.Point2d
    ''' <summary>
    ''' FExtension gives the X of the extension edge beside centre front in the closure branch of
    ''' DrawFrontFacingHemline, after GetExtensions has been called.
    ''' </summary>
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    ''' <summary>
    ''' Hip widths from GetHip. The front side lies at X = -FHip and the back side at CbNeckPt.X +
    ''' BHip.
    ''' </summary>
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    ''' <summary>
    ''' Scratch points whose fields are set just before each drawing call; because every method
    ''' shares them, no value is expected to survive from one call to the next.
    ''' </summary>
    Dim dpP0 As New modStructures.Point2d
    Dim dpP1 As New modStructures.Point2d
    Dim dpP2 As New modStructures.Point2d
    Dim HemAllowance As Double = 0

    ''' <summary>
    ''' Adds the outline of a round front hem on the active layer. It draws a straight hemline from
    ''' X = -3 to the side, the inner facing edge at X = -FacingWidth from the neck to 3 past the
    ''' hem, a bottom edge back to the side and a 3-unit side edge. The curve from the extension to
    ''' X = -3 is drawn by the hem shape 11 branch of DrawFrontFacingHemline just before this call.
    ''' </summary>
    Friend Sub DrawRoundFrontHemShape(ByVal FrontFinLength As Double)

        ' Get Cf neck point
        GetCfNeckPoint(CfNeckPt)

        ' Get hip 
        GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        ' Y includes FrontHemDepth, but only this point's X is read below.
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength + udtSetting.FrontHemDepth

        ' hemline
        dpP0.X = -3
        ' Starts at X = -3, the end of the curve the caller drew, so the hemline joins it.
        dpP0.Y = FrontFinLength
        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        ' hemline facing
        Select Case udtStyle.FNeckline               ' facing
            ' For these necklines the facing edge starts at the neck point's Y; for any other
            ' neckline it starts FacingWidth less. For example, CfNeckPt.Y = 8 and FacingWidth =
            ' 2.5 give 8 or 5.5.
            Case 11, 12, 34, 42 ' 11 V, 12 square, 34 square and V, 42 both square and v
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y
            Case Else
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
        End Select

        dpP1.X = -udtSetting.FacingWidth
        ' Ends 3 past the hem, the fixed facing depth used throughout this module.
        dpP1.Y = FrontFinLength + 3


        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FrontFinLength + 3
        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength + 3

        AddLineBP(dpP0, dpP1)

        ' Side edge closing the strip between the hem and 3 past it.
        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength
        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength + 3
        AddLineBP(dpP0, dpP1)

    End Sub
    ''' <summary>
    ''' Draws the whole round-hem facing as its own piece on the lower-front layer. It draws a
    ''' stepped centre-front stub, the curved front, the hemline, bottom and side edges, then adds
    ''' the label, seams and separation. Every Y is measured from the hem, so no neck point is
    ''' fetched.
    ''' </summary>
    Friend Sub DrawRoundFrontHemShapeForZipper(ByVal FrontFinLength As Double)

        gActiveCAD.SetLayer(-1, lyFacingLowerFront)   ' lower front
        gActiveCAD.SetColor(-1, colFacingLowerFront)
        ' Get hip 
        GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength


        '' cf seam allowance
        dpP0.X = CfHem.X
        ' The stub runs from 3 to 4 past the hem, one unit beyond the facing depth. The next two
        ' segments turn it across to X = -FacingWidth and back up to 3 past the hem, where the
        ' bottom edge starts.
        dpP0.Y = CfHem.Y + 3
        dpP1.X = CfHem.X
        dpP1.Y = CfHem.Y + 4

        AddLineBP(dpP0, dpP1)

        dpP0.X = CfHem.X - udtSetting.FacingWidth
        dpP0.Y = CfHem.Y + 4
        dpP1.X = CfHem.X
        dpP1.Y = CfHem.Y + 4

        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FrontFinLength + 3
        dpP1.X = CfHem.X - udtSetting.FacingWidth
        dpP1.Y = CfHem.Y + 4

        AddLineBP(dpP0, dpP1)

        '' cf hem
        dpP0.X = 0
        ' Curve defined by (0, hem+3), (-2.75, hem) and (-3, hem). The straight hemline below
        ' begins at its last point.
        dpP0.Y = CfHem.Y + 3
        dpP1.X = -2.75
        dpP1.Y = CfHem.Y
        dpP2.X = -3
        dpP2.Y = CfHem.Y
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        ' The circle marks the start of the curve at centre front.
        dpP0.Y = CfHem.Y + 3
        Call modMarkings.CircleMarking(dpP0)

        ' hemline
        dpP0.X = -3
        dpP0.Y = FrontFinLength

        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FrontFinLength + 3
        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength + 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength
        dpP1.X = FSideHem.X
        dpP1.Y = FrontFinLength + 3
        AddLineBP(dpP0, dpP1)


        'text
        dpP0.X = -3
        ' The label sits at 2 past the hem, inside the 3-deep strip. The name goes into the shared
        ' gsPieceName just before DrawText, which is passed only a point and a layer.
        dpP0.Y = CfHem.Y + 2
        gsPieceName = "Front Hemline Facing"
        Call modText.DrawText(dpP0, lyFacingLowerFront)


        ' Seams are added only for a positive allowance, and only once the whole outline is on the
        ' layer.
        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerFront, colFacingLowerFront, True)
        End If
        Select Case udtStyle.FNeckline
            ' Offset handed to SeparatePieces. It is (-6, -3) for these necklines and (-6, Cf
            ' measurement) otherwise; this list includes 35, which the facing-edge lists do not.
            Case 11, 12, 34, 35, 42
                dpP0.X = -6
                dpP0.Y = -3

            Case Else
                dpP0.X = -6
                dpP0.Y = udtMeas.Cf
        End Select

        SeparatePieces(lyFacingLowerFront, dpP0)

    End Sub


    ''' <summary>
    ''' Adds a weskit hem on the active layer. The hem rises to a point at X = -BustPoint whose Y is
    ''' the hem minus FrontHemDepth, and the facing's inner and lower edges are added. For example,
    ''' FrontFinLength 20, FrontHemDepth 2 and BustPoint 9 put the point at (-9, 18), joined to (0,
    ''' 20) and (-FHip, 20).
    ''' </summary>
    Friend Sub DrawWeskitHemShape(ByVal FrontFinLength As Double)

        ' Get Cf neck point
        GetCfNeckPoint(CfNeckPt)

        ' Get hip 
        Call GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        'fnotch
        dpP0.X = -udtMeas.BustPoint
        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
        AddLineBP(dpP0, CfHem)
        dpP0.X = -udtMeas.BustPoint
        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
        ' The same point is joined to the side hem, completing the pointed hemline.
        AddLineBP(dpP0, FSideHem)
        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength + 3
        ' Side edge, 3 deep.
        AddLineBP(FSideHem, dpP0)


        Select Case udtStyle.FNeckline               ' facing
            ' The inner facing edge runs from FacingWidth past the hem to the neck, or to
            ' FacingWidth short of the neck for other necklines. Neckline 14 is in this list but
            ' not in the round shape's list.
            Case 11, 12, 14, 34, 42 ' 11 V, 12 square, 14 both V, 34 square and V, 42 both square and v
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y
            Case Else
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y + udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
        End Select

        AddLineBP(dpP0, dpP1)

        ' Lower facing edge from the side, 3 past the hem, to the hem point directly under the
        ' apex.
        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength + 3
        dpP1.X = -udtMeas.BustPoint
        dpP1.Y = CfHem.Y
        AddLineBP(dpP0, dpP1)

        ' The inner corner also meets (-BustPoint, hem), so the facing's lower edge forms a V
        ' there.
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
        dpP1.X = -udtMeas.BustPoint
        dpP1.Y = CfHem.Y
        AddLineBP(dpP0, dpP1)

    End Sub
    ''' <summary>
    ''' Draws the complete weskit facing piece on the lower-front layer. It draws a centre-front
    ''' edge FacingWidth deep, the pointed hem and side edge as in DrawWeskitHemShape, and a short
    ''' step from centre front to X = -FacingWidth in place of an edge up to the neck. It then adds
    ''' the label, seams and separation.
    ''' </summary>
    Friend Sub DrawWeskitHemShapeForZipper(ByVal FrontFinLength As Double)
        gActiveCAD.SetLayer(-1, lyFacingLowerFront)   ' lower front
        gActiveCAD.SetColor(-1, colFacingLowerFront)
        ' Get hip 
        Call GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength


        'end of facing
        dpP0.X = 0
        ' The centre-front edge ends at the same depth as the inner facing corner, where the step
        ' below begins.
        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
        AddLineBP(CfHem, dpP0)

        'fnotch
        dpP0.X = -udtMeas.BustPoint
        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
        AddLineBP(dpP0, CfHem)
        dpP0.X = -udtMeas.BustPoint
        dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
        AddLineBP(dpP0, FSideHem)
        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength + 3
        AddLineBP(FSideHem, dpP0)

        'C/FFacing
        dpP0.X = 0
        ' Step across to the inner corner, from which the V lower edge below starts.
        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = CfHem.Y + udtSetting.FacingWidth
        AddLineBP(dpP0, dpP1)


        dpP0.X = FSideHem.X
        dpP0.Y = FrontFinLength + 3
        dpP1.X = -udtMeas.BustPoint
        dpP1.Y = CfHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
        dpP1.X = -udtMeas.BustPoint
        dpP1.Y = CfHem.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = -3
        ' Unlike the other pieces, this label sits on the hem line itself.
        dpP0.Y = CfHem.Y

        gsPieceName = "Front Hemline Facing"

        Call modText.DrawText(dpP0, lyFacingLowerFront)


        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerFront, colFacingLowerFront, True)
        End If
        ' Same separation offsets as the round piece.
        Select Case udtStyle.FNeckline
            Case 11, 12, 34, 35, 42
                dpP0.X = -6
                dpP0.Y = -3

            Case Else
                dpP0.X = -6
                dpP0.Y = udtMeas.Cf
        End Select

        SeparatePieces(lyFacingLowerFront, dpP0)

    End Sub


    ''' <summary>
    ''' Adds a V hem on the active layer. The hemline slopes from centre front at FrontFinLength to
    ''' the side at FrontFinLength + FrontHemDepth. For example, FrontFinLength 20, FrontHemDepth 2
    ''' and FHip 10 give a hem from (-10, 22) to (0, 20) and a side edge down to (-10, 25).
    ''' </summary>
    Friend Sub DrawVFrontHemShape(ByVal FrontFinLength As Double)
        ' Get Cf neck point
        GetCfNeckPoint(CfNeckPt)

        ' Get hip 
        Call GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength + udtSetting.FrontHemDepth
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y  'FrontFinLength 
        ' Sloped hemline from the side to centre front.
        AddLineBP(FSideHem, dpP0)

        dpP0.X = FSideHem.X
        dpP0.Y = FSideHem.Y + 3
        AddLineBP(FSideHem, dpP0)

        Select Case udtStyle.FNeckline               ' facing
            ' The inner facing edge starts 4 past the centre-front hem, one more than the side's
            ' 3, and reaches the neck or FacingWidth short of it.
            Case 11, 12, 14, 34, 42 ' 11 V, 12 square
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y + 4
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y
            Case Else
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = CfHem.Y + 4
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
        End Select
        AddLineBP(dpP0, dpP1)

        ' Lower edge from the inner corner to the bottom of the side edge; it follows the hem
        ' slope only roughly, because its ends are offset by 4 and 3.
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = CfHem.Y + 4
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

    End Sub
    ''' <summary>
    ''' Draws the complete V facing piece on the lower-front layer. It draws a 3-deep centre-front
    ''' edge, the sloped hem, the side edge and a lower edge parallel to the hem, since both ends
    ''' sit 3 beyond their hem points. It then adds the label, seams and separation.
    ''' </summary>
    Friend Sub DrawVFrontHemShapeForZipper(ByVal FrontFinLength As Double)

        gActiveCAD.SetLayer(-1, lyFacingLowerFront)  ' lower front
        gActiveCAD.SetColor(-1, colFacingLowerFront)
        ' Get hip 
        Call GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength + udtSetting.FrontHemDepth
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        '' cf seam allowance

        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y + 3
        AddLineBP(CfHem, dpP0)

        AddLineBP(FSideHem, CfHem)

        dpP0.X = FSideHem.X
        dpP0.Y = FSideHem.Y + 3
        AddLineBP(FSideHem, dpP0)

        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y + 3
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

        'text
        dpP0.X = -3
        dpP0.Y = CfHem.Y + 2
        gsPieceName = "Front Hemline Facing"
        Call modText.DrawText(dpP0, lyFacingLowerFront)

        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerFront, colFacingLowerFront, True)
        End If

        ' The default offset here is (0, Cf), where the round and weskit pieces use (-6, Cf).
        Select Case udtStyle.FNeckline
            Case 11, 12, 34, 35, 42
                dpP0.X = -6
                dpP0.Y = -3

            Case Else
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf
        End Select

        SeparatePieces(lyFacingLowerFront, dpP0)

    End Sub

    ''' <summary>
    ''' Adds a straight hem facing on the active layer: a level hemline, a side edge FacingWidth
    ''' deep and a lower edge from (-FacingWidth, hem+FacingWidth) to the side. That inner corner is
    ''' the end of the vertical edge drawn in the hem shape 7 branch of DrawFrontFacingHemline.
    ''' </summary>
    Friend Sub DrawStraightFrontHemFacing(ByVal FrontFinLength As Double)
        ' Get hip 
        Call GetHip(FHip, BHip)

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' hem line 
        AddLineBP(FSideHem, CfHem)

        dpP0.X = FSideHem.X
        dpP0.Y = FSideHem.Y + udtSetting.FacingWidth
        AddLineBP(FSideHem, dpP0)

        dpP0.X = CfHem.X - udtSetting.FacingWidth
        dpP0.Y = CfHem.Y + udtSetting.FacingWidth
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y + udtSetting.FacingWidth
        AddLineBP(dpP0, dpP1)

    End Sub
    ''' <summary>
    ''' Draws the complete straight facing piece, 3 deep, on the lower-front layer, with a
    ''' centre-front hemline marking, the label, seams and separation.
    ''' </summary>
    Friend Sub DrawStraightFrontHemShapeForZipper(ByVal FrontFinLength As Double)

        gActiveCAD.SetLayer(-1, lyFacingLowerFront) ' lower front
        gActiveCAD.SetColor(-1, colFacingLowerFront)
        ' Get hip 
        Call GetHip(FHip, BHip)

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        '' hem seam allowance
        dpP0.X = CfHem.X
        ' The marking overshoots the strip by SeamAll at both ends. For example, a hem at 20 with
        ' SeamAll 0.5 runs from 23.5 to 19.5.
        dpP0.Y = CfHem.Y + 3 + udtSetting.SeamAll
        dpP1.X = CfHem.X
        dpP1.Y = FrontFinLength - udtSetting.SeamAll
        DrawHemline(dpP0, dpP1)

        ' hem line 
        AddLineBP(FSideHem, CfHem)

        dpP0.X = FSideHem.X
        dpP0.Y = FSideHem.Y + 3
        AddLineBP(FSideHem, dpP0)

        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y + 3
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

        'text
        dpP0.X = -3
        dpP0.Y = CfHem.Y + 2
        gsPieceName = "Front Hemline Facing"
        Call modText.DrawText(dpP0, lyFacingLowerFront)


        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerFront, colFacingLowerFront, True)
        End If
        Select Case udtStyle.FNeckline
            Case 11, 12, 34, 35, 42
                dpP0.X = -6
                dpP0.Y = -3
            Case Else
                ' The default offset for this piece is (3, 3).
                dpP0.X = 3
                dpP0.Y = 3
        End Select

        SeparatePieces(lyFacingLowerFront, dpP0)

    End Sub

    ''' <summary>
    ''' Entry point for the front hem facing. For closures 3, 4 and 17 it draws centre front and the
    ''' extension edge itself. It then calls a non-zipper helper (shape 3 V, 4 weskit, 11 round, 7
    ''' straight), or for any other shape draws a plain facing edge. For every other closure it
    ''' draws a small neck corner and calls the matching ForZipper helper; shapes outside 3, 4, 7, 9
    ''' and 11 get no hem piece.
    ''' </summary>
    Friend Sub DrawFrontFacingHemline(ByVal CfNeckPt As modStructures.Point2d, ByVal FacingFinLength As Double)

        ' Get hip 
        Call GetHip(FHip, BHip)

        ' Get hem allowance
        HemAllowance = udtSetting.SeamAll

        FSideHem.X = -FHip
        FSideHem.Y = FacingFinLength
        CfHem.X = 0
        CfHem.Y = FacingFinLength


        Select Case udtStyle.UClosure
            Case 3, 4, 17 ' 3 zipper '17 invisible zipper
                ' FExtension is read only after this call in every sub-branch.
                Call GetExtensions(FExtension, BExtension)


                Select Case udtStyle.HemShape
                    Case 3
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = 0
                        dpP1.Y = FacingFinLength
                        ' DrawCF marks centre front from neck to hem, and the next segment at X =
                        ' FExtension is the parallel extension edge.
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)
                        ' With closure 17 the hemline across the extension is left out; closures 3
                        ' and 4 keep it.
                        If udtStyle.UClosure <> 17 Then

                            'hemline
                            dpP0.X = 0
                            dpP0.Y = FacingFinLength
                            dpP1.X = FExtension
                            dpP1.Y = FacingFinLength

                            AddLineBP(dpP0, dpP1)


                        End If
                        ' The helper adds the hemline and facing edges and re-reads the neck point
                        ' itself.
                        Call DrawVFrontHemShape(FacingFinLength)


                    Case 4

                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = 0
                        dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)
                        If udtStyle.UClosure <> 17 Then
                            'hemline
                            dpP0.X = 0
                            dpP0.Y = FacingFinLength
                            dpP1.X = FExtension
                            dpP1.Y = FacingFinLength

                            AddLineBP(dpP0, dpP1)


                        End If
                        Call DrawWeskitHemShape(FacingFinLength)


                    Case 11
                        ' Round shape: there is no DrawCF line. The extension edge runs from 3
                        ' past the hem up to the neck, and the curve from its lower end meets (-3,
                        ' hem), where DrawRoundFrontHemShape's hemline begins.
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = -2.75
                        dpP1.Y = CfHem.Y
                        dpP2.X = -3
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)

                        Call DrawRoundFrontHemShape(FacingFinLength)

                    Case 7
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = 0
                        dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)

                        ' Here the hemline across the extension is drawn for all three closures,
                        ' including 17.
                        dpP0.X = 0
                        dpP0.Y = FacingFinLength
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)

                        ' Neckline 35 starts the facing edge FacingWidth short of the neck point.
                        ' Either way the edge ends at hem + FacingWidth, the corner that
                        ' DrawStraightFrontHemFacing continues from.
                        If udtStyle.FNeckline = 35 Then
                            ' zipper at cf straight neckline facing 
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = FacingFinLength + udtSetting.FacingWidth

                            AddLineBP(dpP0, dpP1)
                        Else
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = FacingFinLength + udtSetting.FacingWidth

                            AddLineBP(dpP0, dpP1)

                        End If
                        Call DrawStraightFrontHemFacing(FacingFinLength)

                    Case Else
                        ' Any other hem shape calls no helper. The hemline runs from the extension
                        ' to X = -FacingWidth, and a facing edge closes it up to the neck,
                        ' starting FacingWidth short of the neck for neckline 35.
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = 0
                        dpP1.Y = FacingFinLength
                        DrawCF(dpP0, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = FacingFinLength
                        dpP1.X = -udtSetting.FacingWidth
                        dpP1.Y = FacingFinLength

                        AddLineBP(dpP0, dpP1)

                        If udtStyle.FNeckline = 35 Then
                            ' zipper at cf straight neckline facing 
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = FacingFinLength

                            AddLineBP(dpP0, dpP1)
                        Else
                            dpP0.X = -udtSetting.FacingWidth
                            dpP0.Y = FacingFinLength
                            dpP1.X = -udtSetting.FacingWidth
                            dpP1.Y = CfNeckPt.Y

                            AddLineBP(dpP0, dpP1)
                        End If

                End Select

            Case Else

                ' No listed closure: draws three sides of a square at the neck, leaving out the
                ' last side for neckline 35. For example, neck Y 8 and FacingWidth 2.5 give
                ' corners (0, 8), (0, 5.5), (-2.5, 5.5) and back to (-2.5, 8).
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y
                dpP1.X = 0
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                AddLineBP(dpP0, dpP1)

                If udtStyle.FNeckline <> 35 Then

                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = CfNeckPt.Y

                    AddLineBP(dpP0, dpP1)

                End If

                ' Each branch calls a ForZipper helper that draws and separates its own piece.
                ' Shape 9 shares the V helper here, while in the closure branch it falls to Case
                ' Else.
                Select Case udtStyle.HemShape
                    Case 4
                        Call DrawWeskitHemShapeForZipper(FacingFinLength)
                    Case 7
                        Call DrawStraightFrontHemShapeForZipper(FacingFinLength)
                    Case 3, 9
                        Call DrawVFrontHemShapeForZipper(FacingFinLength)
                    Case 11
                        Call DrawRoundFrontHemShapeForZipper(FacingFinLength)
                End Select


        End Select


    End Sub
    ''' <summary>
    ''' Mirrors DrawVFrontHemShape for the back on the back facing layer, with X growing from the
    ''' centre-back neck point. The side hem is lowered by FrontHemDepth, the same setting the front
    ''' uses. No label, seams or separation are added.
    ''' </summary>
    Friend Sub DrawVBackHemShape(ByVal FacingFinLength As Double)

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)


        'get cb neck point
        Call modNecklineCalculations.GetCbNeckPoint(CbNeckPt)

        'Get hip
        Call modDartCalculations.GetHip(FHip, BHip)
        BSideHem.X = CbNeckPt.X + BHip
        BSideHem.Y = FacingFinLength
        CbHem.X = CbNeckPt.X
        CbHem.Y = FacingFinLength


        ' Applied after the base Y, so the side hem sits at FacingFinLength + FrontHemDepth while
        ' centre back stays at FacingFinLength.
        BSideHem.Y = BSideHem.Y + udtSetting.FrontHemDepth
        HemAllowance = udtSetting.SeamAll

        'hemline facing

        ' back notch line
        AddLineBP(BSideHem, CbHem)

        ' back notch
        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 3
        AddLineBP(BSideHem, dpP0)

        ' bottom
        dpP0.X = CbHem.X + udtSetting.FacingWidth
        ' The inner facing edge at CbNeckPt.X + FacingWidth runs from 4 past the hem to
        ' FacingWidth short of the neck point.
        dpP0.Y = CbHem.Y + 4
        dpP1.X = CbHem.X + udtSetting.FacingWidth
        dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
        AddLineBP(dpP0, dpP1)

        'bottom
        dpP0.X = CbHem.X + udtSetting.FacingWidth
        dpP0.Y = CbHem.Y + 4
        dpP1.X = BSideHem.X
        dpP1.Y = BSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

    End Sub
    ''' <summary>
    ''' Draws the complete V back facing piece on the lower-back layer. It uses the same 3-deep
    ''' outline as DrawVFrontHemShapeForZipper, mirrored to positive X, then adds the label, seams
    ''' and separation.
    ''' </summary>
    Friend Sub DrawVBackHemShapeForZipper(ByVal FacingFinLength As Double)

        gActiveCAD.SetLayer(-1, lyFacingLowerBack)  ' lower back
        gActiveCAD.SetColor(-1, colFacingLowerBack)
        'get cb neck point
        Call GetCbNeckPoint(CbNeckPt)

        'Get hip
        Call GetHip(FHip, BHip)
        BSideHem.X = CbNeckPt.X + BHip
        BSideHem.Y = FacingFinLength
        CbHem.X = CbNeckPt.X
        CbHem.Y = FacingFinLength


        BSideHem.Y = BSideHem.Y + udtSetting.FrontHemDepth


        '' cb seam allowance
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y + 3
        AddLineBP(CbHem, dpP0)


        AddLineBP(BSideHem, CbHem)
        ' back notch
        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 3
        AddLineBP(BSideHem, dpP0)
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y + 3
        dpP1.X = BSideHem.X
        dpP1.Y = BSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

        'text
        dpP0.X = CbHem.X + 3
        dpP0.Y = CbHem.Y + 3
        gsPieceName = "Back Hemline Facing"
        Call modText.DrawText(dpP0, lyFacingLowerBack)
        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerBack, colFacingLowerBack, True)
        End If
        dpP0.X = 0
        ' Separation point at a third of the Cb measurement; for example, Cb 18 gives (0, 6).
        dpP0.Y = udtMeas.Cb / 3
        SeparatePieces(lyFacingLowerBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the complete straight back facing piece on the lower-back layer. It draws a
    ''' centre-back hemline marking that overshoots by SeamAll, the level hem, a 3-deep side edge
    ''' and a lower edge, then adds the label, seams and separation.
    ''' </summary>
    Friend Sub DrawStraightBackHemShape(ByVal FacingFinLength As Double)
        gActiveCAD.SetLayer(-1, lyFacingLowerBack) ' lower back 
        gActiveCAD.SetColor(-1, colFacingLowerBack)

        'get cb neck point
        Call GetCbNeckPoint(CbNeckPt)

        'Get hip
        Call GetHip(FHip, BHip)
        BSideHem.X = CbNeckPt.X + BHip
        BSideHem.Y = FacingFinLength
        CbHem.X = CbNeckPt.X
        CbHem.Y = FacingFinLength


        '' hemline  seam allowance
        dpP0.X = CbHem.X
        ' CbHem.X equals CbNeckPt.X, so the marking is a straight line at centre back, from 3 +
        ' SeamAll past the hem to SeamAll before it.
        dpP0.Y = CbHem.Y + 3 + udtSetting.SeamAll
        dpP1.X = CbNeckPt.X
        dpP1.Y = FacingFinLength - udtSetting.SeamAll
        DrawHemline(dpP0, dpP1)


        ' back notch line
        AddLineBP(BSideHem, CbHem)
        ' back notch
        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 3
        AddLineBP(BSideHem, dpP0)
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y + 3
        dpP1.X = BSideHem.X
        dpP1.Y = BSideHem.Y + 3
        AddLineBP(dpP0, dpP1)

        'text
        dpP0.X = CbHem.X + 3
        dpP0.Y = CbHem.Y + 2
        gsPieceName = "Back Hemline Facing"
        Call modText.DrawText(dpP0, lyFacingLowerBack)
        If udtSetting.SeamAll > 0 Then

            Call modMarkings.AddSeams(lyFacingLowerBack, colFacingLowerBack, True)
        End If
        ' The separation offset depends on the back closure: (-15, 0) for closure 3, otherwise
        ' (-3, Cb / 3).
        If udtStyle.BClosure = 3 Then ' zipper
            dpP0.X = 0 - 15
            dpP0.Y = 0
        Else
            dpP0.X = -3
            dpP0.Y = udtMeas.Cb / 3
        End If
        SeparatePieces(lyFacingLowerBack, dpP0)

    End Sub

End Module
