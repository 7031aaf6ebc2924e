' Draws the lower-leg Ss seam and inseam of several pants patterns onto the active CAD drawing
' using AddLineBP, AddArcBP and marking helpers. The patterns are the back leg, the boyfriend
' front and back, and the chevron front. Each routine first compares PantsFinLength with KneeDepth
' less gdCrotchDepth. A longer leg is shaped through knee points; a shorter one runs from hip and
' crotch straight to the hem. Ss and Inseam are hem points; flared styles rotate them in place,
' and where they are ByRef the caller sees the moved hem. The routines read shared settings
' (udtSetting, udtStyle, udtStyleText, giGarmentType) and write to points not declared here (dpP0,
' dpP1, dpP2, P0, P1), so those hold whatever the last step left.
Imports System.Math
Imports DevExpress.LookAndFeel.DesignService
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Model
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modCADCAMFunctions

Partial Module modPantLengths


#Region "PANTS BACK"

    ''' <summary>
    ''' Draws the back leg for the current PantLegStyle and adds godet marks when PantsHemline is 3.
    ''' BGrain is ByRef, and leg style 1 lowers it by PantHemMove, so the caller's value changes
    ''' too.
    ''' </summary>
    Friend Sub DrawPantsBackSSInseam(ByRef BSideHip As Point2d, ByRef BSideWaist As Point2d, ByRef BCrotchExt As Double,
                                       ByRef BCrotchPt As Point2d, ByRef BGrain As Double, ByRef BHem As Double,
                                       ByRef Ss As Point2d, ByRef Inseam As Point2d)
        Dim KneeWidthY As Double
        Dim KneeSeatPt, KneeInseamPt As Point2d, LStyle As String

        ' Knee level sits KneeDepth below the waist, raised by SsDrop. Example: waist Y 0,
        ' KneeDepth 24, SsDrop 1 gives -23. Y grows upward, so "+0.25" later means above.
        KneeWidthY = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        LStyle = udtStyleText.LStyle
        ' The knee spans BHem + 2*KneeCir, centred on the grain X (BSideHip.X - BGrain). Side
        ' Panel pulls the seam side in by half the panel width instead of applying PantHemMove.
        Select Case LStyle
            Case "Side Panel"
                KneeSeatPt.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir - udtSetting.PantPanelWidth / 2
            Case Else
                KneeSeatPt.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir + udtSetting.PantHemMove
        End Select
        ' Example: BSideHip.X -2, BGrain 5, BHem 9, KneeCir 0.5 and PantHemMove 0 put the inseam
        ' knee at -12 and the seam knee at -2, which is 10 apart.
        KneeInseamPt.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir + udtSetting.PantHemMove
        KneeInseamPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        KneeSeatPt.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        ' Only lengths reaching past the knee level use the knee-shaped cases. An equal length
        ' falls to the shorts branch here.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then

            Select Case udtStyle.PantLegStyle
                Case 2
                    Select Case giGarmentType '3,4,6
                        Case gtPants 'overalls
                            Select Case LStyle
                                Case "Wrap Pants"
                                    ' Wrap pants start the seam at BSideHip itself rather than 1 +
                                    ' HipShape below it.
                                    dpP0 = BSideHip : AddLineBP(BSideHip, Ss)
                                Case "No Sideseam"
                                    ' No seam is drawn for this style, but dpP0 is still set
                                    ' because the godet marker below measures from it.
                                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                Case Else
                                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                    AddLineBP(dpP0, Ss)
                            End Select
                        Case Else
                            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select
                    If udtStyle.PantsHemline = 3 Then
                        ' Marks a point GodetHeight up from the hem along the seam.
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                    ' With a gusset, a point half the gusset length from the crotch along the
                    ' inseam gets a filled marker, and the crotch point gets an open circle.
                    AddLineBP(Inseam, BCrotchPt) : If udtStyle.PantGusset Then Locate(BCrotchPt, Inseam, gdGussetLength / 2, P0)
                    If udtStyle.PantGusset Then FilledCircleMarking(P0) : CircleMarking(BCrotchPt)

                    If udtStyle.PantsHemline = 3 Then
                        Locate(Inseam, BCrotchPt, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                    If giGarmentType = gtJumpsuit Then  '5 and udtstyle.ustyle= 10 'overalls
                        If udtStyle.UStyle = 10 Then
                            ' Builds a line parallel to the side seam, SeamAll away. Each end is
                            ' pushed out perpendicular to the seam, turning a right angle in
                            ' opposite directions at hip and hem.
                            If udtSetting.SeamAll > 0 Then
                                dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                Locate(dpP0, Ss, udtSetting.SeamAll, P0)
                                Locate(Ss, dpP0, udtSetting.SeamAll, P1)
                                LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                                LinePt(Ss, P1, udtSetting.SeamAll, -gdRAngle, P1)
                                AddLineBP(P0, P1)
                            End If
                        End If
                    End If
                Case 1
                    BGrain = BGrain - udtSetting.PantHemMove 'Needed here since straight leg stipulates grainline along outseam not centerleg
                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, KneeSeatPt)
                    ' dpP0 is reset to the unshifted knee point so the godet marker measures along
                    ' the lower seam, not from the hip.
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir : dpP0.Y = KneeWidthY
                    AddLineBP(KneeSeatPt, Ss)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                    ' The arc runs from knee to crotch through a control point 0.25 above the
                    ' knee, giving a slight curve.
                    dpP1.X = KneeInseamPt.X : dpP1.Y = KneeInseamPt.Y + 0.25
                    AddArcBP(KneeInseamPt, dpP1, BCrotchPt)
                    If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, KneeInseamPt, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
                    AddLineBP(Inseam, KneeInseamPt)
                    If udtStyle.PantsHemline = 3 Then
                        ' dpP1 still holds the arc's control point here and is then overwritten
                        ' with the godet mark.
                        Locate(Inseam, dpP1, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                Case 3
                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, KneeSeatPt)
                    ' Flare: INCHtoRAD turns half of PantFlare into an angle at the knee. LinePt
                    ' swings Ss about the knee by that angle while keeping the leg length, so the
                    ' caller's Ss moves.
                    dAngle = INCHtoRAD(KneeSeatPt, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(KneeSeatPt, Ss)
                    LinePt(KneeSeatPt, Ss, LegLength, dAngle, Ss) : AddLineBP(KneeSeatPt, Ss)
                    dpP1.X = KneeInseamPt.X : dpP1.Y = KneeInseamPt.Y + 0.25
                    AddArcBP(BCrotchPt, dpP1, KneeInseamPt)
                    If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, KneeInseamPt, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
                    ' The inseam hem swings by -dAngle, the opposite sense, so both hem corners
                    ' spread outward.
                    dAngle = INCHtoRAD(KneeInseamPt, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(KneeInseamPt, Inseam)
                    LinePt(KneeInseamPt, Inseam, LegLength, -dAngle, Inseam) : AddLineBP(KneeInseamPt, Inseam)
                Case 4 '3,4,6
                    Select Case giGarmentType
                        Case gtPants 'overalls
                            Select Case LStyle
                                Case "Wrap Pants"
                                    dpP0 = BSideHip : AddLineBP(BSideHip, Ss)
                                Case "No Sideseam"
                                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                Case Else
                                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                    If LStyle = "Side Placket" Then
                                        DrawMarkings(dpP0, Ss)
                                    Else
                                        AddLineBP(dpP0, Ss)
                                    End If
                            End Select
                        Case Else
                            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            If LStyle = "Side Placket" Then
                                DrawMarkings(dpP0, Ss)
                            Else
                                AddLineBP(dpP0, Ss)
                            End If
                    End Select
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Ss, dpP0, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                    ' The inseam knee here is placed from body width and crotch extension instead
                    ' of from the grain, 1 unit inside -(gdBodyWidth + BCrotchExt).
                    dpP1.X = -(gdBodyWidth + BCrotchExt - 1) : dpP1.Y = KneeWidthY + 0.25
                    dpP2.X = -(gdBodyWidth + BCrotchExt - 1) : dpP2.Y = KneeWidthY
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
                    AddLineBP(Inseam, dpP2)
                    If udtStyle.PantsHemline = 3 Then
                        Locate(Inseam, dpP2, udtSetting.GodetHeight, dpP1) : FilledCircleMarking(dpP1)
                    End If
                    If giGarmentType = gtJumpsuit Then '5 and udtstyle.ustyle= 10 'overalls
                        ' Unlike style 2, which tests the numeric UStyle 10, this checks the style
                        ' text "Overalls".
                        If udtStyleText.UStyle = "Overalls" Then
                            If udtSetting.SeamAll > 0 Then
                                ' The seam-allowance line for overalls runs from the hip, offset
                                ' from the body width by BHip and SeamAll, to SeamAll beyond Ss.
                                P0.X = -(gdBodyWidth - BHip - udtSetting.SeamAll) : P0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                                P1.X = Ss.X + udtSetting.SeamAll : P1.Y = Ss.Y
                                AddLineBP(P0, P1)
                            End If
                        End If
                    End If
                Case 5
                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    ' Style 5 draws straight from the hip to the knee, then flares below the knee.
                    dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir : dpP1.Y = KneeWidthY
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir : dpP0.Y = KneeWidthY
                    dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Ss)
                    LinePt(dpP0, Ss, LegLength, dAngle, Ss)
                    dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir : dpP0.Y = KneeWidthY
                    dpP1.X = Ss.X : dpP1.Y = Ss.Y + 0.25
                    ' If knee and hem X agree to one decimal, the three arc points would lie on
                    ' one vertical line and define no arc, so a line is used. Example: 10.04 and
                    ' 9.96 both round to 10.0.
                    If Round(dpP0.X, 1) = Round(Ss.X, 1) Then
                        AddLineBP(dpP0, Ss)
                    Else
                        AddArcBP(dpP0, dpP1, Ss)
                    End If
                    ' The inseam side mirrors the seam side: the crotch arc ends at the inner
                    ' knee, and the hem is flared by -dAngle.
                    dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir : dpP1.Y = KneeWidthY + 0.25
                    dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir : dpP2.Y = KneeWidthY
                    AddArcBP(BCrotchPt, dpP1, dpP2)
                    If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, dpP2, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir : dpP0.Y = KneeWidthY
                    dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(dpP0, Inseam)
                    LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
                    dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir : dpP0.Y = KneeWidthY
                    dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
                    ' The same one-decimal test chooses a line or an arc for the lower inseam.
                    If Round(dpP0.X, 1) = Round(Inseam.X, 1) Then
                        AddLineBP(dpP0, Inseam)
                    Else
                        AddArcBP(dpP0, dpP1, Inseam)
                    End If
            End Select
        Else 'Shorts Below Waist
            ' Shorts: seam from hip to hem, with no knee shaping.
            Select Case giGarmentType
                Case gtPants 'overalls
                    Select Case LStyle
                        Case "Wrap Pants"
                            AddLineBP(BSideHip, Ss)
                        ' No Sideseam draws no seam line for shorts.
                        Case "No Sideseam"
                        Case Else
                            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            AddLineBP(dpP0, Ss)
                    End Select
                Case Else
                    dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, Ss)
            End Select
            dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
            ' The inseam arc's control point sits 0.25 above the hem inseam point.
            AddArcBP(Inseam, dpP1, BCrotchPt) ' Back Inseam
            If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
            If udtStyle.PantGusset Then FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
        End If
        ' Godet hem: a centre line rises GodetHeight from the hem midpoint, and two lines run from
        ' SeamAll either side of the midpoint to its top. Example: midpoint (10,-40), height 6,
        ' SeamAll 0.5 give apex (10,-34) and base ends 9.5 and 10.5.
        If udtStyle.PantsHemline = 3 Then
            LocateMid(Ss, Inseam, P0)
            dpP1.X = P0.X : dpP1.Y = P0.Y + udtSetting.GodetHeight
            DrawPleatCenter(dpP1, P0)
            dpP0.X = P0.X + udtSetting.SeamAll : dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = P0.X - udtSetting.SeamAll : dpP0.Y = P0.Y
            DrawPleatCenter(dpP0, dpP1)
            FilledCircleMarking(dpP1)
        End If
    End Sub

#End Region


#Region "Pants Boyfriend Back"

    ''' <summary>
    ''' Boyfriend front: the seam runs straight from hip to hem, and the inseam goes crotch to knee
    ''' to hem. The knee sits FHem toward +X from Ss.
    ''' </summary>
    Friend Sub DrawBoyfriendPantsFrontSSInseam(FSideHip As modStructures.Point2d, FSideWaist As modStructures.Point2d, FCrotchExt As Double,
                   FCrotchPt As modStructures.Point2d, FGrain As Double, FHem As Double, ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)
        Dim FSeatWidthY As Double
        Dim FKneePt As Point2d

        ' Strict less-than: a length exactly at knee level takes the knee branch here, unlike the
        ' back-leg routine above.
        If udtSetting.PantsFinLength < udtSetting.KneeDepth - gdCrotchDepth Then 'shorts above ss
            ' "No Ss Boyfriend" draws no seam line, and "Side Placket" draws markings in place of
            ' it.
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, Ss)
                Else
                    AddLineBP(FSideHip, Ss)
                End If
            End If
            ' The short inseam starts at X = FCrotchExt on the crotch level, not at FCrotchPt
            ' itself.
            dpP0.X = FCrotchExt : dpP0.Y = FCrotchPt.Y
            dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
            If udtStyle.PantGusset Then
                LocatePtArc(dpP0, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0) : CircleMarking(FCrotchPt)
            End If
        Else
            FSeatWidthY = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(FSideHip, Ss)
                Else
                    AddLineBP(FSideHip, Ss)
                End If
            End If
            ' The knee is FHem from Ss, so the knee width equals the hem width and the leg below
            ' the knee is parallel.
            FKneePt.X = Ss.X + FHem : FKneePt.Y = FSeatWidthY
            dpP1.X = FKneePt.X : dpP1.Y = FSeatWidthY + 0.25  '1/2 Ease at Knee Level- early fashion design book.
            AddArcBP(FCrotchPt, dpP1, FKneePt)
            If udtStyle.PantGusset Then LocatePtArc(FCrotchPt, dpP1, FKneePt, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(FCrotchPt)
            AddLineBP(FKneePt, Inseam) '1/2 Inseam at Knee
        End If
        ' A seated figure gets no hemline. Otherwise its length is stored in gdFHemline for later
        ' use.
        If udtMeas.SeatedFigure = False Then DrawHemline(Ss, Inseam) : gdFHemline = LINELENGTH(Ss, Inseam)
    End Sub

    ''' <summary>
    ''' Back counterpart of the boyfriend front: the knee lies BHem toward -X from Ss, and the
    ''' hemline length goes to gdBHemline.
    ''' </summary>
    Friend Sub DrawBoyfriendPantsBackSSInseam(BSideHip As modStructures.Point2d, BSideWaist As modStructures.Point2d, BCrotchExt As Double,
    BCrotchPt As modStructures.Point2d, BGrain As Double, BHem As Double, ByRef Ss As modStructures.Point2d, ByRef Inseam As modStructures.Point2d)
        Dim BSeatWidthY As Double
        Dim BKneePt As Point2d

        If udtSetting.PantsFinLength < udtSetting.KneeDepth - gdCrotchDepth Then 'shorts above ss
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(BSideHip, Ss)
                Else
                    AddLineBP(BSideHip, Ss)
                End If
            End If
            dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
            ' The inseam arc runs from hem to crotch through a point 0.25 above the hem inseam
            ' point.
            AddArcBP(Inseam, dpP1, BCrotchPt)
            If udtStyle.PantGusset Then
                LocatePtArc(BCrotchPt, dpP1, Inseam, gdGussetLength / 2, P0)
                FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
            End If
        Else
            ' The knee level is read from FSideWaist.Y, not from BSideWaist.
            BSeatWidthY = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            If udtStyleText.LStyle <> "No Ss Boyfriend" Then
                If udtStyleText.LStyle = "Side Placket" Then
                    DrawMarkings(BSideHip, Ss)
                Else
                    AddLineBP(BSideHip, Ss)
                End If
            End If
            ' Subtracting BHem places the back inseam knee on the -X side, mirroring the front.
            BKneePt.X = Ss.X - BHem : BKneePt.Y = BSeatWidthY
            dpP1.X = BKneePt.X : dpP1.Y = BSeatWidthY + 0.25
            AddArcBP(BKneePt, dpP1, BCrotchPt)
            If udtStyle.PantGusset Then LocatePtArc(BCrotchPt, dpP1, BKneePt, gdGussetLength / 2, P0) : FilledCircleMarking(P0) : CircleMarking(BCrotchPt)
            ' The lower inseam is a straight line from hem to knee.
            AddLineBP(Inseam, BKneePt)
        End If
        If udtMeas.SeatedFigure = False Then DrawHemline(Ss, Inseam) : gdBHemline = LINELENGTH(Ss, Inseam)
    End Sub

#End Region

#Region "Pants Chevron Front"
    '=================================================================
    Friend Sub DrawChevronPantsFrontSSInseam(ByRef FSideHip As Point2d, ByRef FSideWaist As Point2d, ByRef FCrotchExt As Double, ByRef FCrotchPt As Point2d, ByRef FGrain As Double, ByRef FHem As Double, ByRef Ss As Point2d, ByRef Inseam As Point2d)
        ' Chevron front: the leg is cut at the knee into a V that dips 4 below the knee midpoint.
        ' The upper piece is drawn on the current layer. The V and lower leg are then drawn again
        ' on layer lyLSFront, which this method does not switch back.
        Dim KneeWidthY As Double
        Dim KneeSeatPt, KneeInseamPt, GodetSeat As Point2d

        KneeWidthY = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        ' Front knee points mirror the back: the seam side is on -X and the inseam side on +X of
        ' the grain X (FSideHip.X + FGrain).
        KneeSeatPt.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
        KneeSeatPt.Y = KneeWidthY
        KneeInseamPt.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
        KneeInseamPt.Y = KneeWidthY
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            ' Only leg styles 1, 3 and 5 draw anything for long lengths; other values leave the
            ' leg undrawn.
            Select Case udtStyle.PantLegStyle
                Case 1
                    dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, KneeSeatPt)
                    dpP1.X = KneeInseamPt.X : dpP1.Y = KneeInseamPt.Y + 0.25
                    AddArcBP(FCrotchPt, dpP1, KneeInseamPt)
                    LocateMid(KneeSeatPt, KneeInseamPt, GodetSeat)
                    ' The chevron point sits 4 below the knee-line midpoint.
                    GodetSeat.Y = GodetSeat.Y - 4
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    ' The V is drawn on both layers so the upper and lower pieces share the same
                    ' edge. The lower leg lines follow only on the new layer.
                    gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    AddLineBP(KneeSeatPt, Ss)
                    AddLineBP(KneeInseamPt, Inseam)
                    ' The grainline runs at the grain X from 1 below the V point to 2 above the
                    ' hem.
                    dpP0.X = FSideHip.X + FGrain : dpP0.Y = GodetSeat.Y - 1
                    dpP1.X = FSideHip.X + FGrain : dpP1.Y = Ss.Y + 2
                    DrawGrainline(dpP0, dpP1)

                Case 3
                    dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, KneeSeatPt)
                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir : dpP1.Y = KneeWidthY + 0.25
                    AddArcBP(FCrotchPt, dpP1, KneeInseamPt)
                    LocateMid(KneeSeatPt, KneeInseamPt, GodetSeat)
                    GodetSeat.Y = GodetSeat.Y - 4
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    ' Flare as in the back leg, but with the rotation signs swapped to suit the
                    ' mirrored front.
                    dAngle = INCHtoRAD(Ss, KneeSeatPt, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Ss, KneeSeatPt)
                    LinePt(KneeSeatPt, Ss, LegLength, -dAngle, Ss)
                    AddLineBP(KneeSeatPt, Ss)
                    dAngle = INCHtoRAD(Inseam, KneeInseamPt, udtSetting.PantFlare / 2)
                    LegLength = LINELENGTH(Inseam, KneeInseamPt)
                    LinePt(KneeInseamPt, Inseam, LegLength, dAngle, Inseam)
                    AddLineBP(Inseam, KneeInseamPt)
                    dpP0.X = FSideHip.X + FGrain : dpP0.Y = GodetSeat.Y - 1
                    dpP1.X = FSideHip.X + FGrain : dpP1.Y = Ss.Y + 2
                    DrawGrainline(dpP0, dpP1)
                Case 5
                    dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                    AddLineBP(dpP0, KneeSeatPt)
                    dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir : dpP1.Y = KneeWidthY + 0.25
                    AddArcBP(FCrotchPt, dpP1, KneeInseamPt)
                    LocateMid(KneeSeatPt, KneeInseamPt, GodetSeat)
                    GodetSeat.Y = GodetSeat.Y - 4
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
                    AddLineBP(KneeSeatPt, GodetSeat)
                    AddLineBP(KneeInseamPt, GodetSeat)
                    ' Style 5 curves both lower seams through points 0.25 above each hem point,
                    ' with no flare rotation and no straight-line fallback.
                    dpP1.X = Ss.X : dpP1.Y = Ss.Y + 0.25
                    AddArcBP(KneeSeatPt, dpP1, Ss)
                    dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
                    AddArcBP(KneeInseamPt, dpP1, Inseam)
                    dpP0.X = FSideHip.X + FGrain : dpP0.Y = GodetSeat.Y - 1
                    dpP1.X = FSideHip.X + FGrain : dpP1.Y = Ss.Y + 2
                    DrawGrainline(dpP0, dpP1)
            End Select
        Else  'Shorts so below SSpt
            ' Shorts: straight seam from the lowered hip point, and an inseam arc from the crotch
            ' extension to the hem.
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(dpP0, Ss)
            dpP0.X = FCrotchExt : dpP0.Y = FCrotchPt.Y
            dpP1.X = Inseam.X : dpP1.Y = Inseam.Y + 0.25
            AddArcBP(dpP0, dpP1, Inseam)
        End If
    End Sub

#End Region

End Module
