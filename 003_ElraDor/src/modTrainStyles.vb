''' <summary>
''' Drafts garment train pieces and their hem extensions in the active CAD document from the
''' measurement, setting and style records. DrawTrain and the three godet routines each draw a whole
''' train piece: they set the train layer, draw its outline, place the "Train" label, add seam
''' allowance when SeamAll is positive and finish with SeparatePieces. The CutOnTrain routines
''' extend hem and seam lines already placed by their callers, switching layers so shared seams are
''' drawn on both adjoining pieces. The dpP*, P*, LegLength and lReturnVal fields are scratch values
''' that any routine may overwrite, so nothing in them survives from one call to the next.
''' </summary>
Module modTrainStyles
    ''' <summary>
    ''' Quarter back waist width for DrawTrain, after the side seam shift has been applied.
    ''' </summary>
    Private BWaist As Double
    Private dpP0 As Point2D
    Private dpP1 As Point2D
    Private dpP2 As Point2D
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last; none of the routines here read it afterwards.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Negated total of train length and finished length, so the train is drafted downward from the
    ''' waist at Y = 0.
    ''' </summary>
    Private TrainFinLength As Double
    Private SideHem As Point2D
    Private CbHem As Point2D
    Private CbWaist As Point2D
    Private BSideWaist As Point2D
    ''' <summary>
    ''' Angle in radians passed to LinePt when DrawTrain repositions the side hem.
    ''' </summary>
    Private dAngle As Double
    ''' <summary>
    ''' Reused distance: the side seam length in DrawTrain, and in the back routines the distance
    ''' from the flare top to the centre back hem.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' P0..P8 hold the pleat marks in DrawTrain and serve as scratch points for the flare
    ''' construction in the back routines.
    ''' </summary>
    Private P0 As Point2D
    Private P1 As Point2D
    Private P2 As Point2D
    Private P3 As Point2D
    Private P4 As Point2D
    Private P5 As Point2D
    Private P6 As Point2D
    Private P7 As Point2D
    Private P8 As Point2D
    ''' <summary>
    ''' Status value written by FindArcInt; nothing here reads it.
    ''' </summary>
    Private lReturnVal As Long

    ''' <summary>
    ''' Drafts the train as its own piece. It draws centre back from the waist down to the train
    ''' hem, the waist curve (with pleat marks when TrainWaist is 2), a hem curve picked by
    ''' TrainHemline and the side seam, then labels the piece, adds seams and separates it.
    ''' </summary>
    Friend Sub DrawTrain()
        Call gActiveCAD.SetLayer(Layer:=lyBTrain)
        Call gActiveCAD.SetColor(Color:=colBTrain)

        ' Quarter of the eased waist. Example: WaistCir 28 and WaistEase 1 give 29 / 4 = 7.25.
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        ' Both non-zero branches come to BWaist -= SSMove / 2. SSMove 1 turns 7.25 into 6.75,
        ' SSMove -1 turns it into 7.75, and 0 keeps it.
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            BWaist -= udtSetting.SSMove / 2
        ElseIf udtSetting.SSMove < 0 Then
            BWaist += Math.Abs(udtSetting.SSMove / 2)
        End If
        ' Example: TrainLength 20 and FinLength 10 give -30, which is the Y of the side hem.
        TrainFinLength = -(udtSetting.TrainLength + udtSetting.FinLength)
        ' Style 1 keeps the plain quarter waist. Style 2 adds three pleat widths, matching the
        ' three pleats marked further down. Style 3 scales the waist by the gathering factor. The
        ' side waist always sits 1 above centre back.
        Select Case udtStyle.TrainWaist
            Case 1
                BSideWaist.X = BWaist
                BSideWaist.Y = 1
            Case 2
                BSideWaist.X = BWaist + (3 * udtSetting.PleatWidth)
                BSideWaist.Y = 1
            Case 3
                BSideWaist.X = BWaist * udtSetting.SkirtGathers
                BSideWaist.Y = 1
        End Select

        CbWaist.X = 0
        CbWaist.Y = 0
        CbHem.X = 0
        ' Centre back stops SeamAll above the train hem. The seam block below fills that gap, so
        ' the extension reaches exactly TrainFinLength.
        CbHem.Y = TrainFinLength + udtSetting.SeamAll
        SideHem.X = BSideWaist.X
        SideHem.Y = TrainFinLength
        ' SideHem starts straight below the side waist. LegLength is therefore 1 - TrainFinLength
        ' (31 in the example), and LinePt overwrites SideHem using that length and a 15° angle.
        dAngle = DEG2RAD(15)
        LegLength = LINELENGTH(BSideWaist, SideHem)
        Call LinePt(BSideWaist, SideHem, LegLength, dAngle, SideHem)

        ' With SeamAll > 0, two short centre back segments are added: SeamAll above the waist, and
        ' from TrainFinLength up to CbHem. Example: SeamAll 0.5 and TrainFinLength -30 give
        ' segments 0.5 to 0 and -30 to -29.5.
        Call DrawCB(CbWaist, CbHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CbWaist.X
            dpP0.Y = CbWaist.Y + udtSetting.SeamAll
            Call DrawCB(dpP0, CbWaist)
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            Call DrawCB(dpP0, CbHem)
        End If
        ' Only the entity drawn last gets the mirror-line XData. That is the lower seam extension
        ' when SeamAll > 0 and the main centre back line otherwise, so drawing anything between
        ' here and the DrawCB calls would move the tag.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        ' The arc's middle point sits 0.25 from centre back at the same height, and the arc ends
        ' at the side waist.
        dpP1.X = CbWaist.X + 0.25
        dpP1.Y = CbWaist.Y
        Call AddArcBP(CbWaist, dpP1, BSideWaist)

        ' Pleat marks are measured along the waist arc: three pleats of PleatWidth, the first
        ' starting 3 from centre back and each later one 1 further on. Example: PleatWidth 2 gives
        ' marks at 3, 4, 5, then 6, 7, 8, then 9, 10, 11.
        Select Case udtStyle.TrainWaist
            Case 2
                LegLength = LENGTHOFARC(CbWaist, dpP1, BSideWaist)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 3, P0)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 3 + udtSetting.PleatWidth / 2, P1)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 3 + udtSetting.PleatWidth, P2)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 4 + udtSetting.PleatWidth, P3)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 4 + udtSetting.PleatWidth + udtSetting.PleatWidth / 2, P4)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 4 + udtSetting.PleatWidth + udtSetting.PleatWidth, P5)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 5 + udtSetting.PleatWidth + udtSetting.PleatWidth, P6)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 5 + udtSetting.PleatWidth + udtSetting.PleatWidth + udtSetting.PleatWidth / 2, P7)
                Call LocatePtArc(CbWaist, dpP1, BSideWaist, 5 + udtSetting.PleatWidth + udtSetting.PleatWidth + udtSetting.PleatWidth, P8)

                ' Filled circles mark both edges of each pleat and an open circle marks its
                ' middle. The 3 * PleatWidth they span equals the width added to BSideWaist for
                ' style 2.
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(P2)
                Call CircleMarking(P1)
                Call FilledCircleMarking(P3)
                Call FilledCircleMarking(P5)
                Call CircleMarking(P4)
                Call FilledCircleMarking(P6)
                Call FilledCircleMarking(P8)
                Call CircleMarking(P7)
        End Select
        ' Style 1 runs the hem arc to the side hem found above, with its middle point beside
        ' centre back. Styles 2 and 3 first move SideHem with Locate toward the side waist by 8,
        ' and style 3 puts the middle point 0.25 short of the side hem instead.
        Select Case udtStyle.TrainHemline
            Case 1
                dpP1.X = CbHem.X + 0.25
                dpP1.Y = CbHem.Y
                Call AddArcBP(CbHem, dpP1, SideHem)
            Case 2
                Call Locate(SideHem, BSideWaist, 8, SideHem)
                dpP1.X = CbHem.X + 0.25
                dpP1.Y = CbHem.Y
                Call AddArcBP(CbHem, dpP1, SideHem)
            Case 3
                Call Locate(SideHem, BSideWaist, 8, SideHem)
                dpP1.X = SideHem.X - 0.25
                dpP1.Y = SideHem.Y
                Call AddArcBP(CbHem, dpP1, SideHem)
        End Select
        ' The side seam is drawn after the hem choice, so for hem styles 2 and 3 it ends at the
        ' relocated side hem.
        Call AddLineBP(BSideWaist, SideHem)

        ' The label and separation points are fixed offsets; only the separation height follows
        ' FinLength (FinLength 10 gives Y = 5).
        dpP0.X = CbWaist.X + 2
        dpP0.Y = -5
        gsPieceName = "Train"
        Call DrawText(dpP0, lyBTrain)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyBTrain, colBTrain, True)
        End If

        dpP0.X = 15
        dpP0.Y = udtSetting.FinLength / 2
        Call SeparatePieces(lyBTrain, dpP0)
    End Sub

    ''' <summary>
    ''' Extends a straight front below its side hem. The side seam continues straight down by half
    ''' the train length, and the hem becomes an arc from that point to the centre front hem.
    ''' </summary>
    Friend Sub CutOnTrainStraightFront(CfHem As Point2D, FSideHem As Point2D)
        Dim FrontTrainHem As Point2D
        Dim Intersection As Point2D
        '-----Side Hem-----
        FrontTrainHem.X = FSideHem.X
        ' Example: TrainLength 20 drops the side train hem by 10.
        FrontTrainHem.Y = FSideHem.Y - udtSetting.TrainLength / 2
        '-----Hem-----
        Call LocateMid(CfHem, FrontTrainHem, Intersection)
        ' Raising the midpoint by 2 makes the hem curve bow upward between the side and centre
        ' front. The back routines lower their midpoint by 2 instead.
        Intersection.Y = Intersection.Y + 2
        Call AddArcBP(FrontTrainHem, Intersection, CfHem)
        '-----Waist to Side Hem-----
        Call AddLineBP(FSideHem, FrontTrainHem)
    End Sub

    ''' <summary>
    ''' Extends a straight back: the side seam drops by half the train length and centre back by the
    ''' full train length, joined by a curved hem. It then draws a flare line from below the centre
    ''' back waist and closes it with a second hem arc.
    ''' </summary>
    Friend Sub CutOnTrainStraightBack(CbHem As Point2D, BSideHem As Point2D)
        'For Back STRAIGHT SKIRT
        Dim BackTrainHem As Point2D
        Dim Intersection As Point2D
        Dim CbWaist As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D

        ' Only CbWaist.Y is used below, to place the flare top. Fields that no branch assigns keep
        ' the structure default 0.
        CbWaist.X = -gdBodyWidth
        ' The waist height depends on garment type, then on the style text, length and back waist
        ' style. Styles 2 and 4 lower it by CbWaistDepth and styles 3 and 5 raise it. Example for
        ' a plain skirt: FinLength 30 and CbDrop 0.5 give 29.5.
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        Select Case udtStyle.ULength
                            Case 1, 2
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth

                                    Case 2, 4
                                        CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth

                                    Case 3, 5
                                        CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth

                                End Select
                            Case 3
                                CbWaist.Y = -udtSetting.FYokeDepth
                        End Select
                    Case Else
                        Select Case udtStyle.ULength
                            Case 3
                                If udtStyleText.LStyle = "Gathered" Then
                                    CbWaist.X = -gdBodyWidth
                                    CbWaist.Y = udtSetting.RaiseWaist
                                Else
                                    CbWaist.X = -gdBodyWidth
                                    CbWaist.Y = udtSetting.FinLength
                                End If

                            Case 4
                                CbWaist.X = -gdBodyWidth
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                                    Case 2
                                        CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth

                                    Case 3
                                        CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth

                                End Select

                            Case 1, 2
                                CbWaist.X = -gdBodyWidth
                                CbWaist.Y = udtSetting.FinLength
                        End Select

                End Select
            Case gtTop, gtJacket, gtSheath
                CbWaist.X = -gdBodyWidth
                CbWaist.Y = 0
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        Dim CBSkirtGather As Double = (udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                        CbWaist.X = -CBSkirtGather
                        CbWaist.Y = udtSetting.FinLength - udtSetting.CbDrop
                    Case "Yoked"
                        CbWaist.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth

                            Case 2, 4
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth

                            Case 3, 5
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth

                        End Select
                    Case Else
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
        End Select

        ' The side train point is half a train length below the side hem, while the centre back
        ' train hem below is a full train length down.
        Intersection.X = BSideHem.X
        Intersection.Y = BSideHem.Y - udtSetting.TrainLength / 2
        Call AddLineBP(BSideHem, Intersection)
        BackTrainHem.X = CbHem.X
        BackTrainHem.Y = CbHem.Y - udtSetting.TrainLength
        Call LocateMid(Intersection, BackTrainHem, Flare)
        ' Lowering the midpoint by 2 lets the hem arc sag between the side and centre back.
        Flare.Y = Flare.Y - 2
        Call AddArcBP(Intersection, Flare, BackTrainHem)

        '-----FLARE-----
        FlareTop.X = -gdBodyWidth
        ' Example: CbWaist.Y 29.5 and FlareDepth 8 put the flare top at 21.5.
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        ' P0 is found from the flare-top-to-hem line rotated by -45°. P1 lies along the flare top
        ' to P0 line at the original length plus one train length, so the flare edge grows by
        ' TrainLength.
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        Call AddLineBP(FlareTop, P1)
        ' P0 is reused: from P1 the code steps 4 back toward the flare top, then LinePt turns that
        ' by the right angle, and the result is the middle point of the closing arc from the train
        ' hem to P1.
        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(BackTrainHem, P0, P1)
    End Sub

    ''' <summary>
    ''' Extends a front princess skirt. The full hem arc is computed only to find where the princess
    ''' seam line meets it. The side-front panel then gets straight lines to that crossing, and the
    ''' centre front panel gets the shared seam and a curve to the centre front hem.
    ''' </summary>
    Friend Sub CutOnTrainPrincessFront(CfHem As Point2D, FCenterHem As Point2D, FSideHem As Point2D)
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUSFront)
                Call gActiveCAD.SetColor(Color:=colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUSFront)
                        Call gActiveCAD.SetColor(Color:=colUSFront)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLSFront)
                        Call gActiveCAD.SetColor(Color:=colLSFront)
                End Select
        End Select

        ' Flare is declared but never assigned here.
        Dim FrontTrainHem As Point2D
        Dim Intersection As Point2D
        Dim APC1 As Point2D
        Dim APC2 As Point2D
        Dim Flare As Point2D

        '-----Side Hem-----
        FrontTrainHem.X = FSideHem.X
        ' The same half-train drop and +2 raised midpoint as the straight front define the full
        ' hem arc.
        FrontTrainHem.Y = FSideHem.Y - udtSetting.TrainLength / 2
        '-----Hem-----
        Call LocateMid(CfHem, FrontTrainHem, Intersection)
        Intersection.Y = Intersection.Y + 2
        '-----Center-----
        dpP0.X = FCenterHem.X
        ' A vertical segment reaching 50 above and below FCenterHem, long enough for FindArcInt to
        ' cross the hem arc. APC1 takes the crossing that the lines below use.
        dpP0.Y = FCenterHem.Y + 50
        dpP1.X = FCenterHem.X
        dpP1.Y = FCenterHem.Y - 50
        Call FindArcInt(dpP0, dpP1, FrontTrainHem, Intersection, CfHem, APC1, APC2, lReturnVal)
        '-----Waist to Side Hem-----
        Call AddLineBP(FSideHem, FrontTrainHem)
        ' On the side-front panel, a straight line from the crossing point to the side train hem
        ' replaces that part of the arc.
        Call AddLineBP(APC1, FrontTrainHem)
        Call AddLineBP(FCenterHem, APC1)
        '-----Side Mark
        Select Case giGarmentType
            ' The layers switch from the side panel to the matching front panel. Other component
            ' flags keep whatever layer is current.
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUFront)
                Call gActiveCAD.SetColor(Color:=colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUFront)
                        Call gActiveCAD.SetColor(Color:=colUFront)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLFront)
                        Call gActiveCAD.SetColor(Color:=colLFront)
                End Select
        End Select
        ' Drawn again on the front panel layer, so both pieces carry the shared seam.
        Call AddLineBP(FCenterHem, APC1)
        '-----FLARE-----
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, APC1)
    End Sub

    ''' <summary>
    ''' Extends a back princess skirt. The full back hem arc is split where the princess seam line
    ''' meets it. The side-back panel keeps the outer part, and the centre back panel gets the inner
    ''' part plus the same flare extension as the straight back.
    ''' </summary>
    Friend Sub CutOnTrainPrincessBack(CbHem As Point2D, BCenterHem As Point2D, BSideHem As Point2D)
        'For BACK PRINCESS GATHERED SKIRT
        Dim BackTrainHem As Point2D
        Dim Intersection As Point2D
        Dim APC1 As Point2D
        Dim APC2 As Point2D
        Dim CbWaist As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D

        ' CbWaist.Y sets the flare top. In this routine back waist style 3 lowers it by
        ' CbWaistDepth and style 2 raises it. A top with BClosure 1 starts at -HipDepth.
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 3
                        CbWaist.X = -gdBodyWidth
                        ' Tied to the stored mid front side waist height, 0.75 below it.
                        CbWaist.Y = gdpMidFSideWaist.Y - 0.75
                    Case 4
                        CbWaist.X = -gdBodyWidth
                        ' Example: HipDepth 8 and RaiseWaist 1 give -7 for style 1.
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 3
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 2
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength
                End Select
            Case gtTop
                CbWaist.X = -gdBodyWidth
                If udtStyle.BClosure = 1 Then
                    CbWaist.Y = -udtSetting.HipDepth
                Else
                    CbWaist.Y = 0
                End If
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        CbWaist.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                            Case 3
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth - udtSetting.CbWaistDepth
                            Case 2
                                CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth + udtSetting.CbWaistDepth
                        End Select
                    Case Else
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
        End Select

        ' These layers belong to the side-back piece. Any other component flag keeps the layer
        ' that is current.
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUSBack)
                Call gActiveCAD.SetColor(Color:=colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUSBack)
                        Call gActiveCAD.SetColor(Color:=colUSBack)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLSBack)
                        Call gActiveCAD.SetColor(Color:=colLSBack)
                End Select
        End Select
        ' The full hem runs from half a train length below the side hem to a full train length
        ' below the centre back hem, sagging 2 at its middle.
        Intersection.X = BSideHem.X
        Intersection.Y = BSideHem.Y - udtSetting.TrainLength / 2
        Call AddLineBP(BSideHem, Intersection)
        BackTrainHem.X = CbHem.X
        BackTrainHem.Y = CbHem.Y - udtSetting.TrainLength
        Call LocateMid(Intersection, BackTrainHem, Flare)
        Flare.Y = Flare.Y - 2
        '-----Center-----
        dpP1.X = BCenterHem.X
        dpP1.Y = BCenterHem.Y - 50
        ' The segment runs only from BCenterHem to 50 below it, and FindArcInt is asked where it
        ' meets the full hem arc.
        Call FindArcInt(BCenterHem, dpP1, Intersection, Flare, BackTrainHem, APC1, APC2, lReturnVal)
        ' P2 and P3 lie 0.25 along the full arc from each end. As middle points, they keep each
        ' partial arc near the full hem curve.
        Call LocatePtArc(Intersection, Flare, BackTrainHem, 0.25, P2)
        Call LocatePtArc(BackTrainHem, Flare, Intersection, 0.25, P3)
        '-----Hem-----
        Call AddArcBP(Intersection, P2, APC1)
        ' The side-back panel's hem is closed by the princess seam extension from the crossing
        ' back up to its hem point.
        Call AddLineBP(APC1, BCenterHem)
        '-----FLARE-----
        FlareTop.X = -gdBodyWidth
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        ' The switch to the centre back layers comes before the shared seam is redrawn, so the
        ' centre back piece gets its own copy.
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUBack)
                Call gActiveCAD.SetColor(Color:=colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUBack)
                        Call gActiveCAD.SetColor(Color:=colUBack)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLBack)
                        Call gActiveCAD.SetColor(Color:=colLBack)
                End Select
        End Select
        Call AddLineBP(APC1, BCenterHem)
        ' The centre back panel keeps the inner part of the hem, from the centre back train hem to
        ' the crossing.
        Call AddArcBP(BackTrainHem, P3, APC1)
        '----- BACK CENTER CLOSURE
        Call AddLineBP(CbWaist, FlareTop)
        ' A top with a back closure has its centre back waist at -HipDepth, so an extra line runs
        ' it up to Y = 0.
        If udtStyle.BClosure = 1 And giGarmentType = gtTop Then
            dpP0.X = CbWaist.X
            dpP0.Y = 0
            Call AddLineBP(dpP0, CbWaist)
        End If
        ' From here on, the flare extension and its closing arc are built the same way as in
        ' CutOnTrainStraightBack.
        Call AddLineBP(FlareTop, P1)
        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(BackTrainHem, P0, P1)
    End Sub

    ''' <summary>
    ''' Works like CutOnTrainPrincessFront on the fixed yoke layers. Here the side-front hem is an
    ''' arc from the seam crossing to the side train hem rather than a straight line.
    ''' </summary>
    Friend Sub CutOnTrainEmpireYokedPrincessFront(CfHem As Point2D, FCenterHem As Point2D, FSideHem As Point2D)
        Call gActiveCAD.SetLayer(Layer:=lyYSFront)
        Call gActiveCAD.SetColor(Color:=colYSFront)
        Dim FrontTrainHem As Point2D
        Dim Intersection As Point2D
        Dim APC1 As Point2D
        Dim APC2 As Point2D
        Dim Flare As Point2D

        '-----Side Hem-----
        FrontTrainHem.X = FSideHem.X
        FrontTrainHem.Y = FSideHem.Y - udtSetting.TrainLength / 2
        '-----Hem-----
        Call LocateMid(CfHem, FrontTrainHem, Intersection)
        Intersection.Y = Intersection.Y + 2
        '-----Center-----
        dpP0.X = FCenterHem.X
        dpP0.Y = FCenterHem.Y + 50
        dpP1.X = FCenterHem.X
        dpP1.Y = FCenterHem.Y - 50
        Call FindArcInt(dpP0, dpP1, FrontTrainHem, Intersection, CfHem, APC1, APC2, lReturnVal)
        '-----Waist to Side Hem-----
        Call AddLineBP(FSideHem, FrontTrainHem)
        ' Middle point 0.25 to the side of the crossing at the same height.
        dpP0.X = APC1.X - 0.25
        dpP0.Y = APC1.Y
        Call AddArcBP(APC1, dpP0, FrontTrainHem)
        '-----Side Mark
        Call AddLineBP(FCenterHem, APC1)
        '-----FLARE-----
        Call gActiveCAD.SetLayer(Layer:=lyYFront)
        ' After this switch, the shared seam and the centre front curve go on the yoke front
        ' piece.
        Call gActiveCAD.SetColor(Color:=colYFront)
        Call AddLineBP(FCenterHem, APC1)
        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, APC1)
    End Sub

    ''' <summary>
    ''' Works like CutOnTrainPrincessBack on the yoke layers. The flare top hangs from a centre back
    ''' waist fixed at the yoke depth, and no closure line is added.
    ''' </summary>
    Friend Sub CutOnTrainEmpireYokedPrincessBack(CbHem As Point2D, BCenterHem As Point2D, BSideHem As Point2D)
        'For BACK PRINCESS GATHERED SKIRT
        Dim BackTrainHem As Point2D
        Dim Intersection As Point2D
        Dim APC1 As Point2D
        Dim APC2 As Point2D
        Dim CbWaist As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D
        ' Example: FYokeDepth 4 and FlareDepth 8 put the flare top at -12.
        CbWaist.X = -gdBodyWidth
        CbWaist.Y = -udtSetting.FYokeDepth

        Call gActiveCAD.SetLayer(Layer:=lyYSBack)
        Call gActiveCAD.SetColor(Color:=colYSBack)
        Intersection.X = BSideHem.X
        Intersection.Y = BSideHem.Y - udtSetting.TrainLength / 2
        Call AddLineBP(BSideHem, Intersection)
        BackTrainHem.X = CbHem.X
        BackTrainHem.Y = CbHem.Y - udtSetting.TrainLength
        Call LocateMid(Intersection, BackTrainHem, Flare)
        Flare.Y = Flare.Y - 2
        '-----Center-----
        dpP1.X = BCenterHem.X
        dpP1.Y = BCenterHem.Y - 50
        ' FindArcInt finds where the segment going 50 down from BCenterHem meets the full hem arc.
        ' P2 and P3 serve as middle points for the two hem parts.
        Call FindArcInt(BCenterHem, dpP1, Intersection, Flare, BackTrainHem, APC1, APC2, lReturnVal)
        Call LocatePtArc(Intersection, Flare, BackTrainHem, 0.25, P2)
        Call LocatePtArc(BackTrainHem, Flare, Intersection, 0.25, P3)

        Call AddArcBP(Intersection, P2, APC1)
        '-----Hem-----
        Call AddLineBP(APC1, BCenterHem)
        '-----FLARE-----
        FlareTop.X = -gdBodyWidth
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        ' Everything from here on belongs to the yoke back piece: the shared seam again, its hem
        ' part, centre back and the flare.
        Call gActiveCAD.SetLayer(Layer:=lyYBack)
        Call gActiveCAD.SetColor(Color:=colYBack)
        Call AddLineBP(APC1, BCenterHem)
        Call AddArcBP(BackTrainHem, P3, APC1)
        Call AddLineBP(CbWaist, FlareTop)
        Call AddLineBP(FlareTop, P1)

        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(BackTrainHem, P0, P1)
    End Sub

    ''' <summary>
    ''' Extends a flared front along its angled side seam rather than straight down. The hem arc
    ''' goes from the new side point to the centre front hem, raised 2 at its midpoint.
    ''' </summary>
    Friend Sub CutOnTrainFlaredFront(CfHem As Point2D, FSideHip As Point2D, FSideHem As Point2D)
        Dim FTHem As Point2D
        ' Locate gets a negative half-train distance on the hip-to-hem line, so the extension
        ' follows the flared seam direction instead of dropping vertically as in the straight
        ' front.
        Call Locate(FSideHem, FSideHip, -(udtSetting.TrainLength / 2), FTHem)
        Dim Flare As Point2D
        Call LocateMid(CfHem, FTHem, Flare)
        Flare.Y = Flare.Y + 2
        Call AddArcBP(FTHem, Flare, CfHem)
        Call AddLineBP(FSideHem, FTHem)
    End Sub

    ''' <summary>
    ''' Extends a flared back: the side seam continues along the hip-to-hem line, centre back drops
    ''' a full train length, and the flare extension from CutOnTrainStraightBack is added.
    ''' </summary>
    Friend Sub CutOnTrainFlaredBack(CbHem As Point2D, BSideHip As Point2D, BSideHem As Point2D)
        Dim CbWaist As Point2D
        CbWaist.X = -gdBodyWidth
        ' Here the style is read as a number from udtStyle.LStyle, not from the style text. Style
        ' 6 uses the yoke depth, and a long dress sits 0.25 below FinLength.
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyle.LStyle
                            Case 6
                                CbWaist.Y = -udtSetting.FYokeDepth
                            Case Else
                                CbWaist.X = -gdBodyWidth
                                CbWaist.Y = gdpMidFSideWaist.Y - 0.75
                        End Select
                    Case 4
                        CbWaist.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 3
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - 0.25
                End Select
            Case gtTop
                CbWaist.X = -gdBodyWidth
                CbWaist.Y = 0
            Case gtSkirt
                Select Case udtStyle.LStyle
                    Case 6
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                    Case Else
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
        End Select

        Dim FrontTrainHem As Point2D
        Dim Intersection As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D

        ' Despite its name, FrontTrainHem holds the back side train point, placed half a train
        ' length along the extended side seam.
        Call Locate(BSideHem, BSideHip, -(udtSetting.TrainLength / 2), FrontTrainHem)
        Call AddLineBP(BSideHem, FrontTrainHem)
        Intersection.X = CbHem.X
        ' Example: CbHem.Y -30 and TrainLength 20 place the centre back train hem at -50.
        Intersection.Y = CbHem.Y - udtSetting.TrainLength
        Call LocateMid(FrontTrainHem, Intersection, Flare)
        Flare.Y = Flare.Y - 2
        Call AddArcBP(FrontTrainHem, Flare, Intersection)
        '-----FLARE-----
        FlareTop.X = -gdBodyWidth
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        ' This routine also draws centre back from the waist down to the flare top before the
        ' flare edge.
        Call AddLineBP(CbWaist, FlareTop)
        Call AddLineBP(FlareTop, P1)
        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(Intersection, P0, P1)
    End Sub

    ''' <summary>
    ''' Extends a flared front princess skirt by lengthening both seam lines that meet at each
    ''' pivot. The side-front panel's panel edge grows by a quarter train, its side seam by a half
    ''' train, and a hem arc joins them. The centre front panel then grows its matching edge by the
    ''' same quarter train.
    ''' </summary>
    Friend Sub CutOnTrainFlaredPrincessFront(CfHem As Point2D, FCenterHem As Point2D, SideFrontHem As Point2D, CenterPivot As Point2D, FSidePivot As Point2D, FSideHem As Point2D)
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUSFront)
                Call gActiveCAD.SetColor(Color:=colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUSFront)
                        Call gActiveCAD.SetColor(Color:=colUSFront)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLSFront)
                        Call gActiveCAD.SetColor(Color:=colLSFront)
                End Select
        End Select
        Dim FTHem As Point2D
        Dim Intersection As Point2D
        Dim FTHem1 As Point2D
        Dim Flare As Point2D
        ' Both sides of the princess seam are measured from CenterPivot with the same -TrainLength
        ' / 4, so the two seam edges extend by equal amounts.
        Call Locate(SideFrontHem, CenterPivot, -(udtSetting.TrainLength / 4), FTHem1)
        Call AddLineBP(SideFrontHem, FTHem1)
        Call Locate(FSideHem, FSidePivot, -(udtSetting.TrainLength / 2), FTHem)
        Call AddLineBP(FSideHem, FTHem)
        ' The middle point sits 0.25 to one side and 0.01 below the inner train hem point.
        dpP0.X = FTHem1.X - 0.25
        dpP0.Y = FTHem1.Y - 0.01
        Call AddArcBP(FTHem1, dpP0, FTHem)
        '-----Side Mark
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUFront)
                Call gActiveCAD.SetColor(Color:=colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUFront)
                        Call gActiveCAD.SetColor(Color:=colUFront)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLFront)
                        Call gActiveCAD.SetColor(Color:=colLFront)
                End Select
        End Select
        ' Example: TrainLength 20 extends the centre front seam by 5, matching the side-front
        ' edge.
        Call Locate(FCenterHem, CenterPivot, -(udtSetting.TrainLength / 4), Intersection)
        Call AddLineBP(FCenterHem, Intersection)

        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, Intersection)
    End Sub

    ''' <summary>
    ''' Extends a flared back princess skirt. The side-back panel's panel edge grows by a full train
    ''' length and its side seam by half. The centre back panel's seam edge grows by the full train
    ''' length, and the flare extension is added below the centre back waist.
    ''' </summary>
    Friend Sub CutOnTrainFlaredPrincessBack(CbHem As Point2D, BCenterHem As Point2D, SideBackHem As Point2D, CenterPivot As Point2D, BSidePivot As Point2D, BSideHem As Point2D)
        Dim APC1 As Point2D
        Dim APC2 As Point2D
        Dim FTHem1 As Point2D
        Dim FTHem As Point2D
        Dim CbWaist As Point2D
        Dim Intersection As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 3
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = gdpMidFSideWaist.Y - 0.75
                    Case 4
                        CbWaist.X = -gdBodyWidth
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) - udtSetting.CbWaistDepth
                            Case 3
                                CbWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist) + udtSetting.CbWaistDepth
                        End Select
                    Case 1, 2
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - 0.25
                End Select
            Case gtTop
                CbWaist.X = -gdBodyWidth
                CbWaist.Y = 0
            Case gtSkirt
                Select Case udtStyle.LStyle
                    Case 6
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.FYokeDepth
                    Case Else
                        CbWaist.X = -gdBodyWidth
                        CbWaist.Y = udtSetting.FinLength - udtSetting.CbDrop
                End Select
        End Select

        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUSBack)
                Call gActiveCAD.SetColor(Color:=colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUSBack)
                        Call gActiveCAD.SetColor(Color:=colUSBack)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLSBack)
                        Call gActiveCAD.SetColor(Color:=colLSBack)
                End Select
        End Select

        ' The panel edges use the full TrainLength from CenterPivot, while the side seam gets half
        ' of it. Example: TrainLength 20 gives 20 and 10.
        Call Locate(SideBackHem, CenterPivot, -udtSetting.TrainLength, FTHem1)
        Call AddLineBP(SideBackHem, FTHem1)
        Call Locate(BSideHem, BSidePivot, -(udtSetting.TrainLength / 2), FTHem)
        Call AddLineBP(BSideHem, FTHem)
        ' P0 first serves as the hem arc's middle point, 0.25 across and 0.05 above FTHem1, and is
        ' overwritten by the flare construction right after.
        P0.X = FTHem1.X + 0.25
        P0.Y = FTHem1.Y + 0.05
        Call AddArcBP(FTHem1, P0, FTHem)
        FlareTop.X = -gdBodyWidth
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        Select Case giGarmentType
            Case gtTop
                Call gActiveCAD.SetLayer(Layer:=lyUBack)
                Call gActiveCAD.SetColor(Color:=colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1
                        Call gActiveCAD.SetLayer(Layer:=lyUBack)
                        Call gActiveCAD.SetColor(Color:=colUBack)
                    Case 5
                        Call gActiveCAD.SetLayer(Layer:=lyLBack)
                        Call gActiveCAD.SetColor(Color:=colLBack)
                End Select
        End Select
        ' Same distance and pivot as the side-back edge, so both sides of the shared seam end at
        ' matching lengths.
        Call Locate(BCenterHem, CenterPivot, -udtSetting.TrainLength, Intersection)
        Call AddLineBP(BCenterHem, Intersection)
        Call AddLineBP(CbWaist, FlareTop)
        Call AddLineBP(FlareTop, P1)
        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(Intersection, P0, P1)
    End Sub

    ''' <summary>
    ''' Works like CutOnTrainFlaredPrincessFront on the yoke layers. The side-front hem arc's middle
    ''' point here has no 0.01 vertical offset.
    ''' </summary>
    Friend Sub CutOnTrainEmpireYokedFlaredPrincessFront(CfHem As Point2D, FCenterHem As Point2D, SideFrontHem As Point2D, CenterPivot As Point2D, FSidePivot As Point2D, FSideHem As Point2D)
        Call gActiveCAD.SetLayer(Layer:=lyYSFront)
        Call gActiveCAD.SetColor(Color:=colYSFront)

        Dim FTHem As Point2D
        Dim Intersection As Point2D
        Dim FTHem1 As Point2D

        ' Quarter-train extensions from the shared pivot keep the two edges of the princess seam
        ' equal.
        Call Locate(SideFrontHem, CenterPivot, -(udtSetting.TrainLength / 4), FTHem1)
        Call AddLineBP(SideFrontHem, FTHem1)
        Call Locate(FSideHem, FSidePivot, -(udtSetting.TrainLength / 2), FTHem)
        Call AddLineBP(FSideHem, FTHem)
        dpP0.X = FTHem1.X - 0.25
        dpP0.Y = FTHem1.Y
        Call AddArcBP(FTHem1, dpP0, FTHem)
        Call gActiveCAD.SetLayer(Layer:=lyYFront)
        Call gActiveCAD.SetColor(Color:=colYFront)
        Call Locate(FCenterHem, CenterPivot, -(udtSetting.TrainLength / 4), Intersection)
        Call AddLineBP(FCenterHem, Intersection)

        dpP0.X = CfHem.X - 0.25
        dpP0.Y = CfHem.Y
        Call AddArcBP(CfHem, dpP0, Intersection)
    End Sub

    ''' <summary>
    ''' Works like CutOnTrainFlaredPrincessBack on the yoke layers, with the centre back waist fixed
    ''' at the yoke depth.
    ''' </summary>
    Friend Sub CutOnTrainEmpireYokedFlaredPrincessBack(CbHem As Point2D, BCenterHem As Point2D, SideBackHem As Point2D, CenterPivot As Point2D, BSidePivot As Point2D, BSideHem As Point2D)
        Dim APC2 As Point2D
        Dim FTHem1 As Point2D
        Dim FTHem As Point2D
        Dim CbWaist As Point2D
        Dim Intersection As Point2D
        Dim Flare As Point2D
        Dim FlareTop As Point2D

        CbWaist.X = -gdBodyWidth
        CbWaist.Y = -udtSetting.FYokeDepth

        Call gActiveCAD.SetLayer(Layer:=lyYSBack)
        Call gActiveCAD.SetColor(Color:=colYSBack)
        ' Full-train extension for the panel edges and half-train for the side seam, as in the
        ' non-yoke version.
        Call Locate(SideBackHem, CenterPivot, -udtSetting.TrainLength, FTHem1)
        Call AddLineBP(SideBackHem, FTHem1)
        Call Locate(BSideHem, BSidePivot, -(udtSetting.TrainLength / 2), FTHem)
        Call AddLineBP(BSideHem, FTHem)
        P0.X = FTHem1.X + 0.25
        P0.Y = FTHem1.Y + 0.05
        Call AddArcBP(FTHem1, P0, FTHem)
        FlareTop.X = -gdBodyWidth
        FlareTop.Y = CbWaist.Y - udtSetting.FlareDepth
        LegLength = LINELENGTH(FlareTop, CbHem)
        Call LinePt(FlareTop, CbHem, LegLength, DEG2RAD(-45), P0)
        Call Locate(FlareTop, P0, LegLength + udtSetting.TrainLength, P1)
        Call gActiveCAD.SetLayer(Layer:=lyYBack)
        Call gActiveCAD.SetColor(Color:=colYBack)
        Call Locate(BCenterHem, CenterPivot, -udtSetting.TrainLength, Intersection)
        Call AddLineBP(BCenterHem, Intersection)
        Call AddLineBP(CbWaist, FlareTop)
        Call AddLineBP(FlareTop, P1)
        Call Locate(P1, FlareTop, 4, P0)
        Call LinePt(P1, P0, 4, -gdRAngle, P0)
        Call AddArcBP(Intersection, P0, P1)
    End Sub

    ''' <summary>
    ''' Drafts a triangular godet. Its two sides run GodetHeight from an apex, at ±20° from the line
    ''' to the origin, and a hem arc through the origin closes it.
    ''' </summary>
    Friend Sub DrawTrainTriangleGodet()
        Call gActiveCAD.SetLayer(Layer:=lyBTrain)
        Call gActiveCAD.SetColor(Color:=colBTrain)

        dpP0.X = 0
        ' Example: GodetHeight 10 and TrainLength 20 put the apex at (0, 30). The bottom of the
        ' hem arc stays at the origin, so the train length lies between the side ends and that
        ' point.
        dpP0.Y = udtSetting.GodetHeight + udtSetting.TrainLength
        dpP1.X = 0
        dpP1.Y = 0
        Dim P As Point2D
        ' The local P and P1 hold the two side ends. P1 hides the module field of the same name
        ' inside this routine.
        Call LinePt(dpP0, dpP1, udtSetting.GodetHeight, DEG2RAD(20), P)
        Dim P1 As Point2D
        Call LinePt(dpP0, dpP1, udtSetting.GodetHeight, DEG2RAD(-20), P1)
        Call AddLineBP(dpP0, P)
        Call AddLineBP(dpP0, P1)
        ' A three-point arc between the side ends that passes through the origin.
        Call AddArcBP(P, dpP1, P1)

        dpP0.X = 0
        dpP0.Y = 2
        gsPieceName = "Train"
        Call DrawText(dpP0, lyBTrain)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyBTrain, colBTrain, True)
        End If

        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyBTrain, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts a circular godet from the point at height GodetHeight + TrainLength and the origin,
    ''' then marks the shape and its top point.
    ''' </summary>
    Friend Sub DrawTrainCircularGodet()
        Call gActiveCAD.SetLayer(Layer:=lyBTrain)
        Call gActiveCAD.SetColor(Color:=colBTrain)

        dpP0.X = 0
        dpP0.Y = udtSetting.GodetHeight + udtSetting.TrainLength
        dpP1.X = 0
        dpP1.Y = 0
        Call AddCircleBP(dpP0, dpP1)
        ' The circle is the last entity drawn, so it gets the do-not-copy XData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        Call DrawMarkings(dpP0, dpP1)
        Call FilledCircleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = 1
        gsPieceName = "Train"
        Call DrawText(dpP0, lyBTrain)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyBTrain, colBTrain, True)
        End If
        ' The separation offset grows with the piece: 1.5 × (GodetHeight + TrainLength), which is
        ' 45 for 10 and 20. The other routines use a fixed 15.
        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 1.5
        dpP0.Y = 0
        Call SeparatePieces(lyBTrain, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts a semicircular godet: a straight base on the X axis and an arc over it from the far
    ''' end back to the origin.
    ''' </summary>
    Friend Sub DrawTrainSemiCircleGodet()
        Call gActiveCAD.SetLayer(Layer:=lyBTrain)
        Call gActiveCAD.SetColor(Color:=colBTrain)

        ' Example: GodetHeight 10 and TrainLength 20 give a base running from (60, 0) to the
        ' origin.
        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = (udtSetting.GodetHeight + udtSetting.TrainLength) * 2
        dpP0.Y = 0
        ' The arc's middle point is (GodetHeight, GodetHeight), for example (10, 10).
        dpP1.X = udtSetting.GodetHeight
        dpP1.Y = udtSetting.GodetHeight
        dpP2.X = 0
        dpP2.Y = 0
        Call AddArcBP(dpP0, dpP1, dpP2)
        ' A filled mark on the base at X = GodetHeight, below the arc's middle point.
        dpP0.X = udtSetting.GodetHeight
        dpP0.Y = 0
        Call FilledCircleMarking(dpP0)

        dpP0.X = udtSetting.GodetHeight
        dpP0.Y = udtSetting.GodetHeight / 2
        gsPieceName = "Train"
        Call DrawText(dpP0, lyBTrain)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(lyBTrain, colBTrain, True)
        End If
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(lyBTrain, dpP0)
    End Sub
End Module
