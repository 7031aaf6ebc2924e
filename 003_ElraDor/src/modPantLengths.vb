' Works out where the pant side seam and inseam end at the hem for slack and boyfriend fronts and
' backs, then draws the front hem between those two points. Each front routine stores its
' side-seam length in gdPantSsLength, and the matching back routine lays that same length down the
' back, so the front must run before the back. SlackFrontPantLength may switch
' udtStyle.PantLegStyle to tapered for short lengths, and that changed value then steers the
' back's Select Case and the hem drawing. The routines rebuild scratch points such as dpP0, dpP1,
' P0, P1 and P2 on every call, so none of them carries a value from one call to the next.
' DrawPantsFrontHemline takes the finished points and picks the hem shape and allowance lines from
' the hemline and leg style settings.
Option Strict Off
Option Explicit On

Partial Module modPantLengths

    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Passed to GetPantDimensions on each slack length call together with the other pant points
    ''' here, so these module copies are refreshed every time.
    ''' </summary>
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim CbWaistPt As Point2d
    Dim MidFlarePt As Point2d
    Dim CbWaist As Point2d
    Dim DartPt1 As Point2d
    ''' <summary>
    ''' Set by GetHip only on the wrap-pants paths, where half of each value moves the side hip
    ''' point.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim DartAngle As Double
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim MidHem As Point2d
    Dim MidKnee As Point2d

#Region "PANT SS/INSEAM LENGTH CALCULATIONS"

    ''' <summary>
    ''' Loads the pant dimensions and may downgrade the leg style for short lengths. Each style then
    ''' places Inseam from the finished length and intersects a horizontal line at that height with
    ''' a side guide to get Ss. The side length is saved in gdPantSsLength for SlackBackPantLength.
    ''' </summary>
    Friend Sub SlackFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)

        Dim Angle As Double

        'gets designed pant slack front waist and hip pt
        '------------------------------------------------------------------------------------------------
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
        FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)



        '------------------------------------------------------------------------------------------------
        'changes leg length styles for short inseam lengths
        'see if pant fin length is < = than knee depth - crotch depth
        '------------------------------------------------------------------------------------------------
        If udtSetting.PantsFinLength <= _
                        (udtSetting.KneeDepth - gdCrotchDepth) + 5 Then

            'change to tapered style
            If udtStyleText.LStyle <> "Palazzo" And udtStyleText.LStyle <> "Pegged" Then
                ' Only regular and bags are converted; tapered, flared and pegged keep their
                ' style, and palazzo is handled by the inseam test below. Example: KneeDepth 22
                ' and gdCrotchDepth 10 give a limit of 17, so a finished length of 16 turns style
                ' 1 into 2.
                Select Case udtStyle.PantLegStyle
                    Case 1, 3 'style is bags or regular
                        udtStyle.PantLegStyle = 2
                        udtStyleText.PantLegStyle = "Tapered"
                    Case 2, 4, 6 'style is tapered, flared, pegged
                End Select
            End If
        End If

        ' Palazzo becomes tapered when the finished length is more than 3 short of the inseam;
        ' e.g. with an inseam of 30, a length of 26 is below 27. Every other style is left alone.
        If udtSetting.PantsFinLength < (giInseam - 3) Then
            Select Case udtStyle.PantLegStyle
                Case 5 'palazzo
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                Case Else
            End Select
        End If

        ' Uses any downgrade made above, and the same style value later chooses the back branch
        ' and the hem drawing.
        Select Case udtStyle.PantLegStyle
            Case 2 'tapered
                '------------------------------------------------------------------------------------------------
                'create hip & Inseam lines = pant fin length     
                dpP0.X = FCrotchExt - 0.75 'inseam location
                dpP0.Y = (FCrotchPt.Y - FCrotchExt)

                ' Aims the inseam at the hem's inner edge, which is the grain plus half the front
                ' hem, at Y = 0.
                dpP1.X = FSideHip.X + (FGrain) + (FHem / 2)
                dpP1.Y = 0

                ' Locate is given the finished length less FCrotchExt, e.g. 30 - 2 = 28.
                Locate(dpP0, dpP1, _
                        udtSetting.PantsFinLength - FCrotchExt, Inseam)

                '------------------------------------------------------------------------------------------------
                'create front waist line --> to hip line
                '------------------------------------------------------------------------------------------------
                P2.X = (Inseam.X) - 20
                P2.Y = Inseam.Y

                P0.X = FSideHip.X
                ' The side guide starts 1 below hip depth, shifted by SsDrop, and runs to the
                ' outer hem edge at the grain minus half the hem.
                P0.Y = (FSideWaist.Y - (udtSetting.HipDepth + 1)) + udtSetting.SsDrop

                P1.X = FSideHip.X + (FGrain) - (FHem / 2)
                P1.Y = 0

                'INTERSECT SLACK hip line
                FindInt(Inseam, P2, P0, P1, Ss)

                ' Only the Y from the intersection is kept. X is reset so the hem spans exactly
                ' FHem around the grain; e.g. FSideHip.X 0, FGrain 5 and FHem 8 give Ss.X 1 and
                ' Inseam.X 9.
                Inseam.X = FSideHip.X + (FGrain) + (FHem / 2)
                Ss.X = FSideHip.X + (FGrain) - (FHem / 2)

                ' This runs before the length is measured, so for wrap pants gdPantSsLength uses
                ' the moved Ss.
                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    ' Wrap pants push the side hip further out by half the front hip; e.g. -3 with
                    ' FHip 10 becomes -8. This changes the shared FSideHip and FSideWaist as well
                    ' as Ss, so any later reader sees the widened side.
                    FSideHip.X = -(Math.Abs(FSideHip.X) + (FHip / 2))
                    FSideWaist.X = FSideHip.X
                    Ss.X = FSideHip.X
                End If

                'measure from pt 0 to 1
                gdPantSsLength = LINELENGTH(P0, Ss)

            ' Inseam placement matches tapered. Here the side guide starts at knee depth plus
            ' SsDrop, KneeCir past the outer hem edge, and gdPantSsLength is measured from that
            ' knee point.
            Case 1, 3, 5 'full or bags
                '------------------------------------------------------------------------------------------------
                'create hip & Inseam lines = pant fin length  
                dpP0.X = FCrotchExt - 0.75 'inseam location
                dpP0.Y = (FCrotchPt.Y - FCrotchExt)

                dpP1.X = FSideHip.X + (FGrain) + (FHem / 2)
                dpP1.Y = 0

                Locate(dpP0, dpP1, _
                        udtSetting.PantsFinLength - FCrotchExt, Inseam)

                '------------------------------------------------------------------------------------------------
                'create front waist line --> to hip line
                '------------------------------------------------------------------------------------------------
                P0.X = (FSideHip.X + FGrain) - (FHem / 2) + udtSetting.KneeCir
                P0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                P1.X = FSideHip.X + (FGrain) - (FHem / 2)
                P1.Y = 0

                P2.X = (Inseam.X) - 20
                P2.Y = Inseam.Y

                'INTERSECT SLACK hip line
                FindInt(Inseam, P2, P0, P1, Ss)

                Inseam.X = FSideHip.X + (FGrain) + (FHem / 2)
                Ss.X = FSideHip.X + (FGrain) - (FHem / 2)
                'measure from pt 0 to 1
                gdPantSsLength = LINELENGTH(P0, Ss)

            ' Flared measures the curve from the crotch point through two points below it and
            ' takes that value off the finished length.
            Case 4 'flared

                'find pant length arc
                dpP1.X = FCrotchExt - 0.5
                dpP1.Y = (FCrotchPt.Y - (FCrotchExt / 2))

                dpP2.X = FCrotchExt - 0.75
                dpP2.Y = (FCrotchPt.Y - FCrotchExt)

                Angle = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

                'create hip & Inseam lines = pant fin length
                dpP0.X = FCrotchExt - 0.75
                dpP0.Y = (FCrotchPt.Y - FCrotchExt)

                dpP1.X = FCrotchExt - 0.75
                dpP1.Y = 0

                ' Both guide points share one X, so the inseam drops straight down from below the
                ' crotch.
                Locate(dpP0, dpP1, _
                        udtSetting.PantsFinLength - Angle, Inseam)

                'create front waist line = hip to Styline
                P2.X = (Inseam.X) - 20
                P2.Y = Inseam.Y

                P0.X = FSideHip.X
                P0.Y = (FSideWaist.Y - (udtSetting.HipDepth + 1))

                ' Ss sits directly below the side hip at the inseam height. No intersection is
                ' done here, and SsDrop is not applied to P0.
                Ss.X = FSideHip.X
                Ss.Y = Inseam.Y

                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    FSideHip.X = -(Math.Abs(FSideHip.X) + (FHip / 2))
                    FSideWaist.X = FSideHip.X
                    Ss.X = FSideHip.X
                End If

                'measure from pt 0 to 1
                gdPantSsLength = LINELENGTH(P0, Ss)
        End Select

        ' Regular and tapered hem ends shift left by PantHemMove. The back routine shifts its hem
        ' the opposite way for the same styles.
        Select Case udtStyle.PantLegStyle
            Case 1, 2
                'adjust Ss cut at knee depth
                Ss.X = Ss.X - udtSetting.PantHemMove
                Inseam.X = Inseam.X - udtSetting.PantHemMove
        End Select

    End Sub

    ''' <summary>
    ''' Builds the back hem points from the side length saved by SlackFrontPantLength, so it must
    ''' run after it. Ss is found by laying that length along the back side guide, and Inseam by
    ''' intersecting a horizontal line at Ss's height with the back inseam guide.
    ''' </summary>
    Friend Sub SlackBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        'gets designed pant slack front waist and hip pt
        '------------------------------------------------------------------------------------------------
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, _
        FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)


        Select Case udtStyle.PantLegStyle
            Case 2 'tapered
                '------------------------------------------------------------------------------------------------
                'create back hip line
                '------------------------------------------------------------------------------------------------

                dpP0.X = BSideHip.X
                ' The side guide starts at back hip depth plus SsDrop and runs to the back hem's
                ' side edge, BSideHip.X - BGrain + half of BHem, at Y = 0.
                dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1) + udtSetting.SsDrop

                dpP1.X = BSideHip.X - BGrain + (BHem / 2)
                dpP1.Y = 0

                Locate(dpP0, dpP1, _
                       gdPantSsLength, Ss)

                P2.X = Ss.X + 20
                P2.Y = Ss.Y

                ' The back inseam guide runs from the crotch extension at -(gdBodyWidth +
                ' BCrotchExt) down to the inner hem edge.
                P0.X = -(gdBodyWidth + BCrotchExt)
                P0.Y = (BCrotchPt.Y)

                P1.X = BSideHip.X - BGrain - (BHem / 2)
                P1.Y = 0

                'gets back hip and side pt
                FindInt(Ss, P2, P0, P1, Inseam)

                ' Keeps only Y from the intersection and resets X so the back hem spans BHem about
                ' the back grain.
                Inseam.X = BSideHip.X - BGrain - (BHem / 2)
                Ss.X = BSideHip.X - BGrain + (BHem / 2)

                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    ' Wrap pants pull the back side in by half the back hip, the reverse of the
                    ' front; e.g. -12 with BHip 10 becomes -7. The shared BSideHip and BSideWaist
                    ' change too.
                    BSideHip.X = -(Math.Abs(BSideHip.X) - (BHip / 2))
                    BSideWaist.X = BSideHip.X
                    Ss.X = BSideHip.X
                End If

            ' The side guide starts at knee depth with SsDrop, KneeCir inside the hem's side edge,
            ' so the saved length is laid from that knee point.
            Case 1, 3, 5 'regular, bags, palazzo
                '------------------------------------------------------------------------------------------------
                'create hip & Inseam lines = pant fin length     
                dpP0.X = (BSideHip.X - BGrain + (BHem / 2)) - udtSetting.KneeCir
                dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                dpP1.X = BSideHip.X - BGrain + (BHem / 2)
                dpP1.Y = 0

                Locate(dpP0, dpP1, _
                        gdPantSsLength, Ss)

                'gets back hip and side pt, gets back line
                P0.X = -(gdBodyWidth + BCrotchExt)
                P0.Y = BCrotchPt.Y

                P1.X = BSideHip.X - BGrain - (BHem / 2)
                P1.Y = 0

                P2.X = Ss.X + 20
                P2.Y = Ss.Y

                'gets back hip and side pt
                FindInt(Ss, P2, P0, P1, Inseam)

                Inseam.X = BSideHip.X - BGrain - (BHem / 2)
                Ss.X = BSideHip.X - BGrain + (BHem / 2)

            ' Flared back uses two vertical guides: Ss lies straight below BSideHip.X, and the
            ' inseam is fixed 1 inside the crotch extension, its X reassigned after the
            ' intersection.
            Case 4 'flared
                '------------------------------------------------------------------------------------------------
                'create back hip line
                '------------------------------------------------------------------------------------------------
                dpP0.X = BSideHip.X
                dpP0.Y = FSideWaist.Y - (udtSetting.HipDepth + 1)

                dpP1.X = BSideHip.X
                dpP1.Y = 0

                Locate(dpP0, dpP1, _
                       gdPantSsLength, Ss)

                P2.X = Ss.X + 20
                P2.Y = Ss.Y

                P0.X = -(gdBodyWidth + BCrotchExt - 1)
                P0.Y = (FSideWaist.Y - Crotch)

                P1.X = -(gdBodyWidth + BCrotchExt - 1)
                P1.Y = 0

                'gets back hip and side pt
                FindInt(Ss, P2, P0, P1, Inseam)

                Inseam.X = -(gdBodyWidth + BCrotchExt - 1)

                If udtStyleText.LStyle = "Wrap Pants" Then
                    GetHip(FHip, BHip)
                    BSideHip.X = -(Math.Abs(BSideHip.X) - (BHip / 2))
                    BSideWaist.X = BSideHip.X
                    Ss.X = BSideHip.X
                End If
        End Select

        ' Same styles as the front shift, with the opposite sign.
        Select Case udtStyle.PantLegStyle
            Case 1, 2
                'adjust Ss cut at knee depth
                Ss.X = Ss.X + udtSetting.PantHemMove
                Inseam.X = Inseam.X + udtSetting.PantHemMove
        End Select

    End Sub

    ''' <summary>
    ''' The ByVal hip, hem and crotch parameters hide the shared values of the same names. Inseam is
    ''' placed as in the flared slack front, Ss goes straight below the side hip at that height, and
    ''' the hem is made FHem wide.
    ''' </summary>
    Friend Sub BoyfriendFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal FSideHip As Point2d, _
            ByVal FHem As Double, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d)

        'find pant length arc
        dpP1.X = FCrotchExt - 0.5
        dpP1.Y = (FCrotchPt.Y - (FCrotchExt / 2))

        dpP2.X = FCrotchExt - 0.75
        dpP2.Y = (FCrotchPt.Y - FCrotchExt)

        Dim Angle As Double = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

        'create hip & Inseam lines = pant fin length
        dpP0.X = FCrotchExt - 0.75
        dpP0.Y = (FCrotchPt.Y - FCrotchExt)

        dpP1.X = FCrotchExt - 0.75
        dpP1.Y = 0

        Locate(dpP0, dpP1, _
                udtSetting.PantsFinLength - Angle, Inseam)

        Ss.X = FSideHip.X
        Ss.Y = Inseam.Y

        ' For example, Ss.X -4 with FHem 9 gives Inseam.X 5. The saved side length is one less
        ' than hip to Ss, e.g. 27 becomes 26.
        Inseam.X = Ss.X + FHem

        'measure from hip to Ss
        gdPantSsLength = LINELENGTH(FSideHip, Ss) - 1

    End Sub

    ''' <summary>
    ''' Uses the gdPantSsLength saved by BoyfriendFrontPantLength, so that must run first. Ss is
    ''' laid that far down a vertical line under BSideHip, and Inseam sits BHem toward negative X at
    ''' the same height.
    ''' </summary>
    Friend Sub BoyfriendBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d, ByVal BSideHip As Point2d, _
            ByVal BHem As Double, ByVal BSideWaist As Point2d)

        'create back hip line
        dpP0.X = BSideHip.X
        ' This works out to HipDepth + 1 below the waist, moved back up by SsDrop, the same start
        ' as the slack tapered back.
        dpP0.Y = BSideWaist.Y - (udtSetting.HipDepth + 1 - udtSetting.SsDrop)

        dpP1.X = BSideHip.X
        dpP1.Y = 0

        Locate(dpP0, dpP1, _
               gdPantSsLength, Ss)

        Ss.X = BSideHip.X
        Inseam.X = Ss.X - BHem
        Inseam.Y = Ss.Y

    End Sub

#End Region

#Region "DRAW PANT HEMLINE"

    ''' <summary>
    ''' Draws the front hem between Ss and Inseam, adds its allowance lines where the settings call
    ''' for them, and records the hem length in gdFHemline. The early return for boyfriend styles
    ''' with a seam allowance leaves gdFHemline unchanged.
    ''' </summary>
    Friend Sub DrawPantsFrontHemline(ByVal Ss As Point2d, ByVal FSideHip As Point2d, ByVal FSideWaist As Point2d, _
            ByVal Inseam As Point2d, ByVal FCrotchExt As Double, ByVal FCrotchPt As Point2d)

        Dim FMidHemP As Point2d
        ' Knee-level point, used only by the side seam relief hem on a regular leg.
        FMidHemP = New Point2d

        'shift Ss and Inseam by seam allowance + hemline allowance
        Dim dsmHemline As Double = 0

        ' Side placket widens the side allowance by two button widths plus 0.375; e.g. ButtonWidth
        ' 0.5 and SeamAll 0.625 give 2.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dsmHemline = (udtSetting.ButtonWidth * 2) + 0.375 + udtSetting.SeamAll
            Case Else
                dsmHemline = udtSetting.SeamAll
        End Select

        ' Any hemline type above 0 uses the seam allowance as the hem depth; 0 or below uses the
        ' full HemWidth.
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        'changed 1/8/23 get original Ss for side panel
        FMidHemP.X = (FSideHip.X + FGrain) - (FHem / 2) - udtSetting.KneeCir
        FMidHemP.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

        ' The extensions are reset to 0 on every call; only the seated branch leaves them at 1
        ' when it returns.
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        'changed 1/8/23
        Select Case udtStyleText.LStyle
            ' Panel styles do nothing here and go on to the normal hem drawing.
            Case "Side Panel", "Panel"

            Case Else
                ' For a seated figure this draws one arc dipped 1 below the hem midpoint, sets
                ' gdFHemline and returns early. No hem allowance is drawn. Panel styles and
                ' garment type 5 skip this step.
                If udtMeas.SeatedFigure And giGarmentType <> gtJumpsuit Then
                    udtSetting.CfExtension = 1
                    udtSetting.CbExtension = 1
                    'draw tapered Inseam
                    LocateMid(Ss, Inseam, P0)
                    P0.Y = P0.Y - udtSetting.CfExtension
                    AddArcBP(Ss, P0, Inseam)
                    gdFHemline = LINELENGTH(Ss, Inseam)
                    Exit Sub
                End If
        End Select

        ' With SeamAll above 0, boyfriend hems draw their own allowance lines and exit. With no
        ' seam allowance they record the hem length and continue to the leg-style drawing.
        If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
            If udtSetting.SeamAll > 0 Then

                'SS/INSEAM SEAM ALLOWANCES
                Select Case udtStyle.PantsHemline
                    'test for no hem type
                    Case 2, 3, 4, 6, 7, 8
                        'draw Inseam to Ss
                        AddLineBP(Ss, Inseam)

                    Case Else
                        ' The side allowance is offset by dsmHemline and the inseam allowance by
                        ' SeamAll. E.g. SeamAll 0.625 and HemAllowance 1.5 put the inseam upright
                        ' 0.625 right of Inseam and 1.5 tall.
                        If udtStyleText.LStyle <> "No Ss Boyfriend" And udtStyleText.LStyle <> "Side Placket" Then
                            'shift Ss and Inseam by seam allowance + hemline allowance
                            dpP0.X = (Ss.X - dsmHemline)
                            dpP0.Y = Ss.Y - HemAllowance

                            dpP1.X = (Ss.X - dsmHemline)
                            dpP1.Y = Ss.Y

                            'draw hemline
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                        'shift Ss and Inseam by seam allowance + hemline allowance
                        dpP0.X = Inseam.X + udtSetting.SeamAll
                        dpP0.Y = Inseam.Y - HemAllowance

                        dpP1.X = Inseam.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y

                        'draw hemline
                        DrawHemlineSeam(dpP0, dpP1)

                        ' Joins the tops of the two uprights at the hem allowance height.
                        dpP0.X = (Ss.X - dsmHemline)
                        dpP0.Y = Ss.Y - HemAllowance

                        dpP1.X = Inseam.X + udtSetting.SeamAll
                        dpP1.Y = Inseam.Y - HemAllowance

                        'draw hemline
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
                Exit Sub
            Else
                gdFHemline = LINELENGTH(Ss, Inseam)
            End If
        End If

        'changed 1/8/23
        Select Case udtStyle.PantLegStyle
            ' A hemline is drawn here only when the hemline text is None, but all three styles
            ' record the straight Ss-to-Inseam distance.
            Case 1, 2, 5 'regular, tapered, palazzo
                Select Case udtStyleText.PantsHemline
                    Case "None"
                        DrawHemline(Ss, Inseam)
                End Select

                gdFHemline = LINELENGTH(Ss, Inseam)

            ' For style 3 the hem curves through a point 1 in from and 0.25 below the inseam.
            Case 3

                'draw arc
                dpP1.X = Inseam.X - 1
                dpP1.Y = Inseam.Y - 0.25
                AddArcBP(Ss, dpP1, Inseam)
                gdFHemline = LINELENGTH(Ss, Inseam)

            Case 4 'flared

                Select Case udtStyle.PantsHemline
                    ' Marks the hem, draws both sides up twice the cuff width with a line across
                    ' their tops, then the fold line at one cuff width. E.g. PantCuffWidth 1.5
                    ' puts the top at 3 and the fold at 1.5.
                    Case 10 'cuffed
                        DrawMarkings(Ss, Inseam)

                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y

                        dpP1.X = Ss.X
                        dpP1.Y = (Ss.Y - (udtSetting.PantCuffWidth * 2))
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Inseam.X
                        dpP0.Y = Inseam.Y

                        dpP1.X = Inseam.X
                        dpP1.Y = (Inseam.Y - (udtSetting.PantCuffWidth * 2))
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = Ss.X
                        dpP0.Y = (Ss.Y - (udtSetting.PantCuffWidth * 2))
                        dpP1.X = Inseam.X
                        dpP1.Y = (Inseam.Y - (udtSetting.PantCuffWidth * 2))
                        AddLineBP(dpP0, dpP1)

                        'shift Ss and Inseam by seam allowance + hemline allowance
                        dpP0.X = Ss.X
                        dpP0.Y = Ss.Y - udtSetting.PantCuffWidth

                        dpP1.X = Inseam.X
                        dpP1.Y = Inseam.Y - udtSetting.PantCuffWidth

                        'draw hemline
                        DrawHemlineSeam(dpP0, dpP1)
                    ' P1 lies FrontHemDepth from Ss toward a point 1 + HipShape below the side
                    ' hip. The inseam end is then shaped by an arc through a point 0.25 inside
                    ' Inseam.
                    Case 9 'side seam relief
                        'gets pant pt
                        dpP0.X = FSideHip.X
                        dpP0.Y = (FSideHip.Y - (1 + udtSetting.HipShape))
                        'get hem depth
                        Locate(Ss, dpP0, _
                         udtSetting.FrontHemDepth, P1)

                        'shape flared Inseam
                        P2.X = (Inseam.X - 0.25)
                        P2.Y = Inseam.Y

                        AddArcBP(P1, P2, Inseam)
                    ' These hemline types get only a straight line across.
                    Case 2, 3, 4, 6, 7, 8
                        AddLineBP(Ss, Inseam)
                    Case Else
                        DrawHemline(Ss, Inseam)

                        ' One allowance line runs across at HemAllowance height, from SeamAll past
                        ' the inseam to SeamAll past the side. Uprights follow, except on the side
                        ' for Side Placket and on the inseam for No Inseam.
                        If udtSetting.SeamAll > 0 Then
                            'SS/INSEAM SEAM ALLOWANCES
                            'pnt 1
                            'shift Ss and Inseam by seam allowance + hemline allowance
                            dpP0.X = Inseam.X + udtSetting.SeamAll
                            dpP0.Y = Inseam.Y - HemAllowance

                            dpP1.X = Ss.X - udtSetting.SeamAll
                            dpP1.Y = Inseam.Y - HemAllowance

                            'draw hemline
                            DrawHemlineSeam(dpP0, dpP1)

                            'pnt 2
                            If udtStyleText.LStyle <> "Side Placket" Then
                                dpP0.X = Ss.X - udtSetting.SeamAll
                                dpP0.Y = Ss.Y

                                dpP1.X = Ss.X - udtSetting.SeamAll
                                dpP1.Y = Ss.Y - HemAllowance

                                'draw hemline
                                DrawHemlineSeam(dpP0, dpP1)
                            End If

                            If udtStyleText.LStyle <> "No Inseam" Then
                                'pnt 3
                                dpP0.X = Inseam.X + udtSetting.SeamAll
                                dpP0.Y = Inseam.Y

                                dpP1.X = Inseam.X + udtSetting.SeamAll
                                dpP1.Y = Inseam.Y - HemAllowance

                                'draw hemline
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If

                End Select

                ' Flared records the straight hem length for every hemline subcase.
                gdFHemline = LINELENGTH(Ss, Inseam)
        End Select

        'changed 1/8/23
        Select Case udtStyle.PantsHemline
            ' This second pass runs for every leg style after the leg-style drawing. Relief on a
            ' regular leg aims at the knee point FMidHemP; other styles aim at the point under the
            ' side hip.
            Case 9
                Select Case udtStyle.PantLegStyle
                    Case 1
                        Locate(Ss, FMidHemP, _
                      udtSetting.FrontHemDepth, P1)
                    Case Else
                        'gets pant pt
                        dpP0.X = FSideHip.X
                        dpP0.Y = (FSideHip.Y - (1 + udtSetting.HipShape))
                        'get hem depth
                        Locate(Ss, dpP0, _
                             udtSetting.FrontHemDepth, P1)

                End Select
                'shape flared Inseam
                P2.X = (Inseam.X - 0.25)
                P2.Y = Inseam.Y

                AddArcBP(P1, P2, Inseam)
            ' Stirrups get knee-level points KneeCir inside each hem edge, with the inseam-side
            ' point passed first. E.g. FSideHip.X + FGrain 5, FHem 8 and KneeCir 1 give X values 2
            ' and 8.
            Case 1
                dpP0.X = (FSideHip.X + FGrain) - (FHem / 2) + udtSetting.KneeCir
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                dpP1.X = (FSideHip.X + FGrain) + (FHem / 2) - udtSetting.KneeCir
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                StirrupsFront(Ss, Inseam, dpP1, dpP0)
            Case 2, 3, 4, 6, 7, 8
                AddLineBP(Ss, Inseam)
            ' The remaining hemline types add a separate hem allowance only for regular, tapered
            ' and palazzo legs, only when there is a seam allowance, and never on a sloper.
            Case Else
                Select Case udtStyle.PantLegStyle
                    Case 1, 2, 5 'regular, tapered, palazzzo
                        'add hem seam allowance line
                        If udtSetting.SeamAll > 0 And giGarmentType <> gtSloper Then
                            DrawPantFrontHemAllowance(Ss, Inseam, FSideHip)
                        End If
                End Select

        End Select
    End Sub
#End Region

End Module
