' Drafts the hem allowances, cut-on waist facings and leg hem positions for pant, jumpsuit and
' skirt pattern pieces, drawing lines through the active CAD object on a separate layer and colour
' for each piece. The two Bodysuit length routines compute the side seam (Ss) and inseam hem
' points. The hemline routines then take those points (passed ByRef but only read) and draw each
' piece's allowance below the hem. HemAllowance and the scratch points dpP0, dpP1, dpP2, P0 and P1
' are shared module state, so each routine overwrites what the previous one left, and each sets
' them before it reads them. Sloped seams all get their allowance edge the same way: Locate a
' point one allowance along the seam, take its angle to a horizontal reference with CalcAngle,
' then call LinePt at twice that angle to mirror the seam across the fold line.
Partial Module modPantLengths
    ''' <summary>
    ''' Drafting state shared by the routines below. ByRef parameters with the same names (Ss,
    ''' Inseam, FSideHip, CfWaistPt, FCrotchPt, FCrotchExt) shadow these fields inside the subs that
    ''' declare them, while the Bodysuit routines assign FCrotchExt, BCrotchExt, FGrain, BGrain,
    ''' FHem, BHem and Crotch here.
    ''' </summary>
    Private HemAllowance As Double,
            CfWaistPt As Point2d,
            FSideWaist As Point2d,
            FCrotchPt As Point2d,
            Crotch As Double,
            FGrain As Double,
            BGrain As Double,
            FHem As Double,
            BHem As Double,
            FCrotchExt As Double,
            BCrotchExt As Double,
            dpP0 As Point2d,
            dpP1 As Point2d,
            dpP2 As Point2d,
            Ss As Point2d,
            Inseam As Point2d,
            P0 As Point2d,
            P1 As Point2d,
            FSideHip As Point2d,
            BSideHip As Point2d

    ''' <summary>
    ''' For the 12 Gore and Ruched styles, draws three front allowances: side seam component, side
    ''' front and front. Any other style gets only the front and side front, which then meet at
    ''' FCenterHem, each inset by SeamAll.
    ''' </summary>
    Friend Sub DrawPrincessPantsFrontHemline(FCenterHem As Point2d, FPanelHem As Point2d, ByRef Ss As Point2d, ByRef FSideHip As Point2d, ByRef Inseam As Point2d, ByRef FCrotchExt As Double, ByRef CfWaistPt As Point2d, ByRef FCrotchPt As Point2d)
        Dim CFHemHW As New Point2d, CFPanelHemHW As New Point2d
        ' A shaped hemline (PantsHemline > 0) needs only a seam allowance, while a plain hem folds
        ' up the full HemWidth.
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        Select Case udtStyleText.LStyle
            Case "Ruched"
                CFHemHW.X = FCenterHem.X
                Select Case giGarmentType
                    ' 2 * FinLength - FinLength reduces to FinLength, so for pants and jumpsuits
                    ' the ruched component's hem drops one finished length below the centre hem; a
                    ' garment type outside these cases leaves CFHemHW.Y at its new-point value.
                    Case gtJumpsuit, gtPants : CFHemHW.Y = FCenterHem.Y - (2 * udtSetting.FinLength - udtSetting.FinLength)
                    ' For skirts the drop is (SkirtGathers - 1) * FinLength; for example, gathers
                    ' 1.5 and length 20 put this hem 10 units below the centre hem.
                    Case gtSkirt : CFHemHW.Y = FCenterHem.Y - ((udtSetting.SkirtGathers * udtSetting.FinLength) - udtSetting.FinLength)
                End Select
                CFPanelHemHW.X = FPanelHem.X : CFPanelHemHW.Y = CFHemHW.Y
            Case "12 Gore"
                ' 12 Gore keeps the component hem level with the centre hem, and both corners
                ' share the same Y.
                CFHemHW.X = FCenterHem.X : CFHemHW.Y = FCenterHem.Y
                CFPanelHemHW.X = FPanelHem.X : CFPanelHemHW.Y = CFHemHW.Y
        End Select
        Select Case udtStyleText.LStyle
            Case "12 Gore", "Ruched"
                'Draw Hemlines for Side Seam Components
                gActiveCAD.SetLayer(-1, lyLSSFront)
                gActiveCAD.SetColor(-1, colLSSFront)
                ' The side seam component's allowance is a rectangle: two uprights HemAllowance
                ' deep, each SeamAll inside its edge, then a bottom line joining their lower ends.
                dpP0.X = CFHemHW.X + udtSetting.SeamAll : dpP0.Y = CFHemHW.Y
                dpP1.X = dpP0.X : dpP1.Y = CFHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CFPanelHemHW.X - udtSetting.SeamAll : dpP0.Y = CFPanelHemHW.Y
                dpP1.X = dpP0.X : dpP1.Y = CFPanelHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CFHemHW.X + udtSetting.SeamAll : dpP0.Y = CFHemHW.Y - HemAllowance
                dpP1.X = CFPanelHemHW.X - udtSetting.SeamAll : dpP1.Y = CFHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                'Draw Hemlines for Side Front
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
                dpP0.X = Ss.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                ' Aims up the side seam toward a point 1 + HipShape below the side hip, so P0
                ' lands on the tapering seam one allowance above the hem.
                dpP1.X = FSideHip.X - udtSetting.SeamAll : dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                ' This is the angle between the seam direction and a horizontal. Rotating the seam
                ' by twice this angle in LinePt mirrors it across the hem fold, so the allowance's
                ' side edge lies along the seam once turned up.
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P1)
                dpP0.X = Ss.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                ' The panel-side edge is a straight drop of HemAllowance at FPanelHem.X + SeamAll,
                ' while P1 follows the mirrored slope, so the bottom line P1-P2 tilts unless the
                ' seam is vertical.
                P2.X = FPanelHem.X + udtSetting.SeamAll : P2.Y = Ss.Y - HemAllowance
                DrawHemlineSeam(P1, P2)
                dpP0.X = FPanelHem.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P2)
                'Draw Hemlines for Front
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
                ' The front's centre edge is a straight drop at FCenterHem.X - SeamAll; only the
                ' inseam edge below gets a mirrored slope.
                P1.X = FCenterHem.X - udtSetting.SeamAll : P1.Y = Ss.Y - HemAllowance
                dpP0.X = FCenterHem.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                dpP0.X = Inseam.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                ' The inseam is mirrored against the line toward a point FCrotchExt below
                ' FCrotchPt, with FCrotchExt also used as that point's X offset.
                dpP1.X = FCrotchExt + 0.75 - udtSetting.SeamAll : dpP1.Y = FCrotchPt.Y - FCrotchExt
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P2)
                DrawHemlineSeam(P1, P2)
                dpP0.X = Inseam.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P2)
            ' Without a side seam component, the front edge sits at FCenterHem.X - SeamAll and the
            ' side front edge at FCenterHem.X + SeamAll, so the two pieces share the seam at
            ' FCenterHem.
            Case Else
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
                P1.X = FCenterHem.X - udtSetting.SeamAll : P1.Y = Ss.Y - HemAllowance
                dpP0.X = FCenterHem.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                dpP0.X = Inseam.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                dpP1.X = FCrotchExt + 0.75 - udtSetting.SeamAll : dpP1.Y = FCrotchPt.Y - FCrotchExt
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P2)
                DrawHemlineSeam(P1, P2)
                dpP0.X = Inseam.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P2)
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
                dpP0.X = Ss.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll : dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P1)
                dpP0.X = Ss.X - udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                P2.X = FCenterHem.X + udtSetting.SeamAll : P2.Y = Ss.Y - HemAllowance
                DrawHemlineSeam(P1, P2)
                dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P2)
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of the front hemline routine, with the X offsets reversed. Unlike the
    ''' front, the back centre piece's inseam edge runs straight from the inseam hem point to a
    ''' corner 1 unit in from Inseam.X instead of following a mirrored slope.
    ''' </summary>
    Friend Sub DrawPrincessPantsBackHemline(BCenterHem As Point2d, BPanelHem As Point2d, ByRef Ss As Point2d, ByRef Inseam As Point2d, ByRef BSideHip As Point2d)
        Dim CBHemHW As New Point2d, CBPanelHemHW As New Point2d
        If udtStyle.PantsHemline > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        ' These local P1 and P2 shadow the module points, so this routine leaves the module-level
        ' P1 as it was.
        Dim P1, P2 As Point2d
        Select Case udtStyleText.LStyle
            Case "Ruched"
                CBHemHW.X = BCenterHem.X
                Select Case giGarmentType
                    Case gtJumpsuit, gtPants : CBHemHW.Y = BCenterHem.Y - (2 * udtSetting.FinLength - udtSetting.FinLength)
                    Case gtSkirt : CBHemHW.Y = BCenterHem.Y - ((udtSetting.SkirtGathers * udtSetting.FinLength) - udtSetting.FinLength)
                End Select
                CBPanelHemHW.X = BPanelHem.X : CBPanelHemHW.Y = CBHemHW.Y
            Case "12 Gore"
                CBHemHW.X = BCenterHem.X : CBHemHW.Y = BCenterHem.Y
                CBPanelHemHW.X = BPanelHem.X : CBPanelHemHW.Y = CBHemHW.Y
        End Select
        Select Case udtStyleText.LStyle
            Case "12 Gore", "Ruched"
                'Draw Side Seam Component Lines
                gActiveCAD.SetLayer(-1, lyLSSBack)
                gActiveCAD.SetColor(-1, colLSSBack)
                ' Same rectangular allowance as the front side seam component, with the SeamAll
                ' inset signs reversed.
                dpP0.X = CBHemHW.X - udtSetting.SeamAll : dpP0.Y = CBHemHW.Y
                dpP1.X = dpP0.X : dpP1.Y = CBHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CBPanelHemHW.X + udtSetting.SeamAll : dpP0.Y = CBPanelHemHW.Y
                dpP1.X = dpP0.X : dpP1.Y = CBPanelHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CBHemHW.X - udtSetting.SeamAll : dpP0.Y = CBHemHW.Y - HemAllowance
                dpP1.X = CBPanelHemHW.X + udtSetting.SeamAll : dpP1.Y = CBHemHW.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                'Back Center Component Hemline
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                P1.X = BCenterHem.X + udtSetting.SeamAll : P1.Y = Ss.Y - HemAllowance
                dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                ' When Ss and Inseam come from BodysuitBackPantLength their Y values are equal, so
                ' starting the inseam edge at Inseam.Y keeps it on the hem line.
                P2.X = Inseam.X - 1 : P2.Y = P1.Y
                dpP0.X = Inseam.X - udtSetting.SeamAll : dpP0.Y = Inseam.Y
                DrawHemlineSeam(dpP0, P2)
                DrawHemlineSeam(P1, P2)
                'Side Seam Component Culottes Hemline
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
                ' The side back uses the same mirrored-slope construction as the front side seam,
                ' offset +SeamAll from Ss.
                dpP0.X = Ss.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                dpP1.X = BSideHip.X + udtSetting.SeamAll : dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P1)
                dpP0.X = Ss.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                ' P2 takes P1's Y rather than Ss.Y - HemAllowance, so the side back's bottom line
                ' stays level with the mirrored corner.
                P2.X = BPanelHem.X - udtSetting.SeamAll : P2.Y = P1.Y
                dpP0.X = BPanelHem.X - udtSetting.SeamAll : dpP0.Y = Inseam.Y
                DrawHemlineSeam(dpP0, P2)
                DrawHemlineSeam(P1, P2)
            ' Same back centre piece as above; the side back then ends at BCenterHem.X - SeamAll,
            ' sharing the seam at BCenterHem with the back centre piece.
            Case Else
                'Back Center Component Hemline
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                P1.X = BCenterHem.X + udtSetting.SeamAll : P1.Y = Ss.Y - HemAllowance
                dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                P2.X = Inseam.X - 1 : P2.Y = P1.Y
                dpP0.X = Inseam.X - udtSetting.SeamAll : dpP0.Y = Inseam.Y
                DrawHemlineSeam(dpP0, P2)
                DrawHemlineSeam(P1, P2)
                'Side Seam Component Cullottes Hemline
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
                dpP0.X = Ss.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                dpP1.X = BSideHip.X + udtSetting.SeamAll : dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                Locate(dpP0, dpP1, HemAllowance, P0)
                dpP1.X = dpP0.X - HemAllowance : dpP1.Y = Ss.Y
                DartAngle = CalcAngle(dpP0, P0, dpP1)
                LinePt(dpP0, P0, HemAllowance, DartAngle * 2, P1)
                dpP0.X = Ss.X + udtSetting.SeamAll : dpP0.Y = Ss.Y
                DrawHemlineSeam(dpP0, P1)
                P2.X = BCenterHem.X - udtSetting.SeamAll : P2.Y = P1.Y
                dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = Inseam.Y
                DrawHemlineSeam(dpP0, P2)
                DrawHemlineSeam(P1, P2)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a cut-on facing WaistbandWidth above the front waist, mirroring the side and centre
    ''' edges across the waistline, then extends the waist darts into it. Dart legs end at
    ''' CfWaistPt.Y + WBH, so Y grows upward here.
    ''' </summary>
    Friend Sub DrawPantsFrontFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef CfWaistPt As Point2d, ByRef RightBot As Point2d, ByRef FSideWaist As Point2d, ByRef LeftBot As Point2d)
        Dim WBH As Double = udtSetting.WaistbandWidth
        '========================================================================================Draw WaistBand
        Locate(FSideWaist, LeftBot, WBH, P0) 'Create Left Waistband Hem
        dpP1.X = FSideWaist.X - WBH : dpP1.Y = FSideWaist.Y
        ' Mirroring the seam's downward direction about the horizontal through FSideWaist puts P1
        ' above the waist, so the facing edge folds down onto the side seam.
        DartAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, WBH, DartAngle * 2, P1)
        AddLineBP(FSideWaist, P1)
        Locate(CfWaistPt, RightBot, WBH, P0)            'Create Right Waistband Hem
        dpP1.X = CfWaistPt.X - WBH : dpP1.Y = CfWaistPt.Y
        DartAngle = CalcAngle(CfWaistPt, P0, dpP1)
        LinePt(CfWaistPt, P0, WBH, DartAngle * 2, P2)
        AddLineBP(CfWaistPt, P2)
        ' P1-P2 is the facing's top edge; FindInt below needs both points set here first.
        AddLineBP(P1, P2)
        '========================================================================================Draw Dart
        If udtStyle.NumFWaistDarts > 0 Then
            LocateMid(RDart1, LDart1, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + udtSetting.LFDartLength
            FindInt(P1, P2, P0, dpP0, DartPt1)
            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)
            dpP0.X = DartPt1.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            DrawDartLeg(dpP0, DartPt1)
        End If
        ' Dart 2 is not intersected with the edge: its legs meet directly above its midpoint at
        ' the fixed height CfWaistPt.Y + WBH.
        If udtStyle.NumFWaistDarts = 2 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + WBH
            DrawDartLeg(dpP0, dpP1)
        End If
        ' With three darts, dart 2 and dart 3 both get legs. P0 still holds dart 3's midpoint when
        ' the centre line is drawn, so that line marks dart 3.
        If udtStyle.NumFWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(LDart2, dpP0)
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + WBH
            DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + WBH
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Back version of the faced waist with the same facing construction from LeftTop and RightTop.
    ''' Dart 1 is drawn whatever NumBWaistDarts holds, and dart heights come from CbWaistPt and
    ''' LBDartLength.
    ''' </summary>
    Friend Sub DrawPantsBackFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef RightTop As Point2d, ByRef RightBot As Point2d, ByRef LeftTop As Point2d, ByRef LeftBot As Point2d)
        '========================================================================================Draw WaistBand
        Dim WBH As Double = udtSetting.WaistbandWidth
        Locate(LeftTop, LeftBot, WBH, P0)            'Create Left Waistband Hem
        dpP1.X = LeftTop.X - WBH : dpP1.Y = LeftTop.Y
        DartAngle = CalcAngle(LeftTop, P0, dpP1)
        LinePt(LeftTop, P0, WBH, DartAngle * 2, P1)
        AddLineBP(LeftTop, P1)
        Locate(RightTop, RightBot, WBH, P0)            'Create Right Waistband Hem
        dpP1.X = RightTop.X - WBH : dpP1.Y = RightTop.Y
        DartAngle = CalcAngle(RightTop, P0, dpP1)
        LinePt(RightTop, P0, WBH, DartAngle * 2, P2)
        AddLineBP(RightTop, P2)
        AddLineBP(P1, P2)
        '========================================================================================Draw Dart
        LocateMid(RDart1, LDart1, P0)
        dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + udtSetting.LBDartLength
        ' DartPt1 is where the dart's centre line meets the facing edge P1-P2, so this step must
        ' come after the facing lines above.
        FindInt(P1, P2, P0, dpP0, DartPt1)
        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(LDart1, DartPt1)
        dpP0.X = DartPt1.X : dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
        DrawDartLeg(dpP0, DartPt1)
        '========================================================================================Draw Dart
        If udtStyle.NumBWaistDarts = 2 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + WBH
            DrawDartLeg(dpP0, dpP1)
        End If
        If udtStyle.NumBWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(LDart2, dpP0)
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + WBH
            DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
            dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + WBH
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' Places the front leg's hem points. Inseam and Ss end up FHem apart at the same Y, so the
    ''' hemline routines can use either point's Y.
    ''' </summary>
    Friend Sub BodysuitFrontPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        ' Example with HipCir 40: FHip 10, FCrotchExt 3.333 and FGrain 6.667, which puts the
        ' grainline at X = -(FHip - FGrain) = -3.333.
        FHip = udtMeas.HipCir / 4
        FCrotchExt = FHip / 3
        FGrain = (FHip + FCrotchExt) / 2
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        FHem = udtSetting.PantHemCir / 2
        ' Lengths that reach past the knee hang straight down the grainline from the knee; shorter
        ' ones are placed along the inseam by LocatePtArc.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP0.X = -(FHip - FGrain + (FHem / 2) + udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth
            dpP1.X = -(FHip - FGrain - (FHem / 2) - udtSetting.KneeCir)
            dpP1.Y = -udtSetting.KneeDepth
            ' The ±(FHem/2 + KneeCir) offsets cancel, so MidPt lies on the grainline at knee
            ' level. The second point only sets the direction along that vertical.
            Dim MidPt As Point2d : LocateMid(dpP0, dpP1, MidPt)
            dpP0.X = MidPt.X : dpP0.Y = -35
            ' The distance below the knee is PantsFinLength - (KneeDepth - Crotch), which places
            ' P0 at Y = -(PantsFinLength + Crotch); for example, KneeDepth 22, Crotch 10 and
            ' length 30 give 18 below the knee, at Y -40.
            Locate(MidPt, dpP0, (udtSetting.PantsFinLength - (udtSetting.KneeDepth - Crotch)), P0)
            ' Centres the hem width FHem on the grainline: the inseam sits half a width to one
            ' side and the side seam a full width back from it.
            Inseam.X = P0.X + (FHem / 2) : Inseam.Y = P0.Y
            Ss.X = Inseam.X - FHem : Ss.Y = Inseam.Y
            dpP0.X = -(FHip - FGrain + (FHem / 2) + udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth
            ' The side seam length is measured from the outer knee point, recomputed because dpP0
            ' was reused, to Ss. The shorter-length branch leaves gdPantSsLength unchanged.
            gdPantSsLength = LINELENGTH(dpP0, Ss)
        Else
            ' The crotch point (FCrotchExt, -Crotch) and two inseam points at knee level, 0.25
            ' apart, go to LocatePtArc with PantsFinLength to fix the inseam hem point.
            dpP0.X = FCrotchExt : dpP0.Y = -Crotch
            dpP1.X = -(FHip - FGrain - (FHem / 2)) : dpP1.Y = -udtSetting.KneeDepth + 0.25
            dpP2.X = -(FHip - FGrain - (FHem / 2)) : dpP2.Y = -udtSetting.KneeDepth
            LocatePtArc(dpP0, dpP1, dpP2, udtSetting.PantsFinLength, Inseam)
            Ss.X = Inseam.X - FHem : Ss.Y = Inseam.Y
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the front length routine: the hem runs from Inseam toward +X (Ss = Inseam.X +
    ''' BHem), and gdPantSsLength is not set here.
    ''' </summary>
    Friend Sub BodysuitBackPantLength(ByRef Ss As Point2d, ByRef Inseam As Point2d)
        BHip = udtMeas.HipCir / 4
        BCrotchExt = (BHip / 3) + 0.75
        ' gdBodyWidth cancels, leaving BGrain = (BHip/3 + BHip)/2 = 2*BHip/3; with HipCir 40, BHip
        ' is 10, BGrain 6.667 and BCrotchExt 4.083.
        BGrain = (gdBodyWidth + BHip / 3 - (gdBodyWidth - BHip)) / 2
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        BHem = udtSetting.PantHemCir / 2
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP0.X = -(gdBodyWidth - BHip + BGrain + (BHem / 2) + udtSetting.KneeCir)
            dpP0.Y = -udtSetting.KneeDepth
            dpP1.X = -(gdBodyWidth - BHip + BGrain - (BHem / 2) - udtSetting.KneeCir)
            dpP1.Y = -udtSetting.KneeDepth
            Dim MidPt As Point2d : LocateMid(dpP0, dpP1, MidPt)
            dpP0.X = MidPt.X : dpP0.Y = -35
            Locate(MidPt, dpP0, (udtSetting.PantsFinLength - (udtSetting.KneeDepth - Crotch)), P0)
            ' MidPt sits at X = -(gdBodyWidth - BHip + BGrain), and the hem spans BHem centred on
            ' it.
            Inseam.X = P0.X - (BHem / 2) : Inseam.Y = P0.Y
            Ss.X = Inseam.X + BHem : Ss.Y = Inseam.Y
        Else
            ' The crotch point lies BCrotchExt beyond gdBodyWidth, and both knee points sit on the
            ' hem's half-width line -(gdBodyWidth - BHip + BGrain + BHem/2).
            dpP0.X = -(gdBodyWidth + BCrotchExt) : dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - BHip + BGrain + (BHem / 2)) : dpP1.Y = -udtSetting.KneeDepth + 0.25
            dpP2.X = -(gdBodyWidth - BHip + BGrain + (BHem / 2)) : dpP2.Y = -udtSetting.KneeDepth
            LocatePtArc(dpP0, dpP1, dpP2, udtSetting.PantsFinLength, Inseam)
            Ss.X = Inseam.X + BHem : Ss.Y = Inseam.Y
        End If
    End Sub
End Module
