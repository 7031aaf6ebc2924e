''' <summary>
''' Drafts the lower skirt pieces of a dress or skirt as CAD entities through gActiveCAD, in
''' straight, flared, gathered, gored, flared gored, tiered, draped, ten-gored and flared ten-gored
''' forms. Most front routines run in a fixed order: GetHip fills FHip and BHip,
''' GetDropFrontWaistHip places the side waist and hip, CalcFrontDropSkirtHemline fills the hem
''' points, and DropSkirtFrontSeams sets the centre-front waist and draws the closure edge. The
''' routine then draws its own seams, hem curves, labels and seam allowances. Each front routine
''' ends by calling its back counterpart, which repeats the pattern from centre back at -gdBodyWidth
''' and moves finished layers with SeparatePieces. Points, extensions, hem allowance and hemline
''' totals live in module fields shared by all routines, and the layer selected before each draw
''' decides which pattern piece an entity belongs to.
''' </summary>
Module modDressDropSkirts
    ''' <summary>
    ''' Receives the return of each gActiveCAD.Last call. The handle argument glEHandle0 is what the
    ''' following XData call tags.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Inner hem corners of the ten-gore panels, first set at the outer seam point's X at hem
    ''' height. The flared ten-gore routines replace them with the LinePt results.
    ''' </summary>
    Dim FPanelHem As Point2d
    Dim BPanelHem As Point2d
    ''' <summary>
    ''' Points where a flared line bends. Each equals its waist point when FlareDepth is 0 and lies
    ''' FlareDepth lower in Y otherwise, and they are reassigned for each edge in turn.
    ''' </summary>
    Dim FSidePivot As Point2d
    Dim CenterPivot As Point2d
    Dim BSidePivot As Point2d

    ''' <summary>
    ''' Hem Y for the tiered back: the negated FinLength for dress lengths 3 and 4, and 0.0
    ''' otherwise.
    ''' </summary>
    Dim BackFinLength As Double

    ''' <summary>
    ''' Ends of the mid-hem line in tiered skirts, where tier one ends and every later tier begins.
    ''' </summary>
    Dim CfMidHem As Point2d
    Dim CBMidHem As Point2d
    Dim FMidSideHem As Point2d
    Dim BMidSideHem As Point2d

    ''' <summary>
    ''' Scratch points reused by every routine between drawing calls, so a value is only meaningful
    ''' right after it is assigned.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    ''' <summary>
    ''' Centre-front and centre-back waist points. The seam subs receive these fields ByRef, so the
    ''' heights they set persist for the rest of the drafting routine and for the back routine it
    ''' calls.
    ''' </summary>
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    ''' <summary>
    ''' Hem-height points below the first gore seam. The flared routines replace them with their
    ''' swung positions.
    ''' </summary>
    Dim FCenterHem As Point2d
    Dim BCenterHem As Point2d
    ''' <summary>
    ''' Centre hem points, filled by the hemline calculations before the seam subs read them.
    ''' </summary>
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d

    Dim Int2 As Point2d

    ''' <summary>
    ''' Side seam waist, hip and hem points. Flared routines overwrite the hem points, and the
    ''' gathered, tiered and draped routines overwrite their X values.
    ''' </summary>
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim CenterHip As Point2d
    Dim CenterHem As Point2d
    Dim SideBackHip As Point2d
    Dim SideBackHem As Point2d

    ''' <summary>
    ''' Hip widths from GetHip. Front side X is -FHip from centre front at 0, and back side X is
    ''' BHip in from centre back at -gdBodyWidth.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' Hem Y for the tiered front, following the same rule as BackFinLength.
    ''' </summary>
    Dim FrontFinLength As Double

    ''' <summary>
    ''' Flare angle from INCHtoRAD: the full HemFlare for a single side seam, or HemFlare / 2 in the
    ''' gored routines, where it is applied to several edges.
    ''' </summary>
    Dim dAngle As Double
    ''' <summary>
    ''' Scratch length reused for seam lengths, tier depths and gore spacing.
    ''' </summary>
    Dim LegLength As Double

    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d

    ''' <summary>
    ''' How far the front or back edge reaches past its centre line for wraps and lapped closures.
    ''' The values come from GetExtensions or the formulas in DropSkirtFrontSeams, and the skirt
    ''' back zeroes them.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double

    ''' <summary>
    ''' A third of a quarter of chest circumference plus ease. It is used only for skirt closure 4.
    ''' </summary>
    Dim Cwd As Double
    ''' <summary>
    ''' Depth of the hem allowance lines below the hem, chosen from train, hem shape and wrap shape.
    ''' Both seam subs assign it, so the latest call decides the value.
    ''' </summary>
    Dim HemAllowance As Double

    ''' <summary>
    ''' Scratch points in the flared gore routines. SideFrontHip holds a seam point dropped to hem
    ''' height, and SideFrontHem receives its flared position.
    ''' </summary>
    Dim SideFrontHip As Point2d
    Dim SideFrontHem As Point2d
    ''' <summary>
    ''' Waist points where gore seams start. In the plain and flared gored routines both hold one
    ''' point; in the ten-gore routines they are the inner and outer seams.
    ''' </summary>
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d

    ''' <summary>
    ''' Sets CfWaistPt, with X forced to 0 and Y from the upper length and style, and sets
    ''' HemAllowance, FExtension and BExtension. It then draws the centre-front edge, any wrap or
    ''' lapped extension, the fold marking and hem allowance lines on the lower front layer. Every
    ''' caller passes the module fields of the same names, so the waist point written here stays in
    ''' the module. CfHem is only read, so the hemline must be calculated first.
    ''' </summary>
    Friend Sub DropSkirtFrontSeams(ByRef CfWaistPt As Point2d,
                                   ByRef CfHem As Point2d)

        Dim HalfButton As Double
        Dim PleatWidth As Double

        ' HalfButton is 0.25 for buttons narrower than 0.75 and 0.5 otherwise. It is added to half
        ' the button width in the extension formulas, so ButtonWidth 1.0 gives 0.5 + 0.5 = 1.0.
        If udtSetting.ButtonWidth < 0.75 Then HalfButton = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then HalfButton = 0.50
        PleatWidth = udtSetting.PleatWidth

        CfWaistPt.X = 0.0
        CfWaistPt.Y = 0.0

        ' Upper lengths 1 to 3 start the waist at FinLength, and the dress branch below refines
        ' this per length. Length 4 keeps the 0.0 set above until its own case.
        Select Case udtStyle.ULength
            Case 1, 2, 3
                CfWaistPt.Y = udtSetting.FinLength
        End Select

        ' A cut-on train always uses the plain seam allowance as hem allowance. Otherwise a
        ' straight hem (shape 1) uses the deeper HemWidth, but only when SeamAll is positive; with
        ' SeamAll at zero, HemAllowance keeps the value the module field already held.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        Else
            Select Case udtStyle.HemShape
                Case 1 'Straight
                    If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.HemWidth
                Case Else
                    HemAllowance = udtSetting.SeamAll
            End Select
        End If

        ' For dresses, upper closure codes 10 and 11 become lower closure 1, and any other code is
        ' copied. The closure Select further down therefore follows the bodice closure.
        Select Case giGarmentType
            Case gtDress 'Dress
                Select Case udtStyle.UClosure
                    Case 10, 11
                        udtStyle.LClosure = 1
                    Case Else
                        udtStyle.LClosure = udtStyle.UClosure
                End Select

                ' GetExtensions supplies the default extensions, and a Wrap lower style then
                ' replaces them. The wrap front extension is BustPoint - 1 + (ButtonWidth / 2 +
                ' HalfButton), so BustPoint 4 and ButtonWidth 1 give 4 - 1 + (0.5 + 0.5) = 4. The
                ' same value goes to gdFHemlineExt, which the flared routines add to the measured
                ' front hemline, and the back values are zeroed.
                GetExtensions(FExtension, BExtension)
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                gdBHemlineExt = 0.0
                            Case Else
                        End Select

                        ' Length 4 puts the waist below the origin. Style 1 uses -(HipDepth -
                        ' RaiseWaist), style 2 raises it by CfWaistDepth and style 3 lowers it.
                        ' HipDepth 8, RaiseWaist 1 and CfWaistDepth 1 give -7, -6 and -8.
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                            Case 3
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                        End Select
                        ' A waist pushed to zero or above by the raise and depth settings is
                        ' clamped to -0.5. For example, HipDepth 6 with RaiseWaist 6 would give 0
                        ' and becomes -0.5.
                        If CfWaistPt.Y >= 0.0 Then CfWaistPt.Y = -0.5
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                gdBHemlineExt = 0.0
                            Case Else
                        End Select

                        ' For length 3, a yoke is subtracted from the FinLength set above, so a
                        ' yoked length 3 ends at FinLength - LYokeDepth like lengths 1 and 2.
                        ' Other styles pass CfWaistPt.Y to GetEmpireFinLength as the first
                        ' argument with 0.0 as the second; the dress back sub passes the pair the
                        ' other way round.
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                CfWaistPt.Y = CfWaistPt.Y - udtSetting.LYokeDepth
                            Case Else
                                GetEmpireFinLength(CfWaistPt.Y, 0.0)
                        End Select
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HalfButton)
                                gdBHemlineExt = 0.0
                            Case "Yoked"
                                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                CfWaistPt.Y = udtSetting.FinLength
                        End Select
                End Select

            Case gtSkirt      'Whole Sheath
                ' Skirt branch. Cwd is a third of a quarter of chest plus ease, so chest 36 with
                ' no ease gives 3 and closure 4 extends the front by 3 * 2 + 2 = 8. Closure 3
                ' extends by twice (ButtonWidth / 2 + HalfButton) plus 2, which is 4 for
                ' ButtonWidth 1. Codes 1, 2 and 6 extend nothing, and any other code leaves both
                ' extensions as already held.
                Cwd = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 / 3

                Select Case udtStyle.LClosure
                    Case 3
                        FExtension = ((udtSetting.ButtonWidth / 2 + HalfButton) * 2) + 2
                        BExtension = 0.0
                    Case 4
                        FExtension = (Cwd * 2) + 2
                        BExtension = 0.0
                    Case 1, 2, 6
                        FExtension = 0.0
                        BExtension = 0.0
                End Select
                ' The skirt waist sits at FinLength less the yoke depth for every closure.
                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

        ' The layer and colour are selected before drawing, so every entity below joins the lower
        ' front piece.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'Draft Center Front Seam
        Select Case udtStyleText.LStyle
            ' Wrap front: the waist line runs from the centre at CfHem.X out to the extension, and
            ' the overlap edge is then drawn in the shape chosen by SkirtWrapShape.
            Case "Wrap"
                'Draft Main Lower Front Lines
                dpP0.X = CfHem.X
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                'Draft Center Front Seam
                Select Case udtStyleText.SkirtWrapShape
                    ' A petal wrap omits the centre-front line; every other shape draws it from
                    ' waist height down to CfHem.
                    Case "Petal"
                    Case Else
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)
                End Select

                Select Case udtStyleText.SkirtWrapShape
                    ' Straight wrap: the hem runs out to the extension and the overlap edge rises
                    ' straight to the waist. Hem shapes 3 and 5 get a plain line instead of a
                    ' hemline entity.
                    Case "Straight"
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            DrawHemline(CfHem, dpP1)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)
                    ' Diagonal: a single line from the extension at the waist to X = 0 at the hem,
                    ' so the overlap narrows to nothing at the hem.
                    Case "Diagonal"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = 0.0
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                    ' Rounded: the edge runs down the extension to CfHem.Y + 3, then an arc
                    ' through (FExtension, CfHem.Y + 2.75) turns it in to (0, CfHem.Y).
                    Case "Rounded"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 3
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 2.75
                        dpP2.X = 0.0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    ' Curved: one arc from the waist corner, through a point 0.25 less in Y, to
                    ' the centre-front hem.
                    Case "Curved"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        dpP2.X = 0.0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    ' Petal: the arc ends at the module's FSideHem, filled by the caller's hemline
                    ' calculation, so the overlap reaches the side seam rather than the centre
                    ' front.
                    Case "Petal"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        AddArcBP(dpP0, dpP1, FSideHem)
                    Case "Scalloped"
                        Dim Delta As Double = 0
                        Dim i As Integer

                        ' Scalloped: the waist-to-hem length is split into ten equal steps, each
                        ' drawn as an arc through a point 0.5 beyond the extension at its middle.
                        ' A length of 20 gives steps of 2, each arc running from Y to Y - 2
                        ' through (FExtension + 0.5, Y - 1). Advancing dpP0.Y after each arc joins
                        ' them end to end.
                        LegLength = LINELENGTH(CfWaistPt, CfHem)
                        Delta = LegLength / 10

                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        For i = 1 To 10
                            dpP1.X = FExtension + 0.5
                            dpP1.Y = dpP0.Y - Delta / 2
                            dpP2.X = FExtension
                            dpP2.Y = dpP0.Y - Delta
                            AddArcBP(dpP0, dpP1, dpP2)
                            dpP0.Y = dpP0.Y - Delta
                        Next i

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        AddLineBP(CfHem, dpP0)
                End Select

                ' Separate hem-allowance lines are drawn only for a straight wrap edge with a
                ' straight hem, no hemline treatment and positive seam allowance. They form a
                ' vertical SeamAll beyond the extension and a line across at CfHem.Y -
                ' HemAllowance.
                If udtStyleText.HemShape = "Straight" Then
                    If udtStyle.HemlineTreatment = 0 Then
                        If udtSetting.SeamAll > 0.0 Then
                            If udtStyleText.SkirtWrapShape = "Straight" Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                End If
            ' Non-wrap styles branch on the lower closure code, taken from the dress mapping above
            ' or from the skirt setting.
            Case Else
                Select Case udtStyle.LClosure
                    Case 0, 1, 6, 16     'Zip or Button Fly
                        ' Zip or fly fronts: a centre box pleat widens the piece by PleatWidth and
                        ' drops its hem by CfExtension at the pleat edge. Without a pleat, the
                        ' centre front is a fold.
                        If udtStyle.CFBoxPleat = True Then
                            dpP0.X = CfHem.X
                            dpP0.Y = CfWaistPt.Y
                            DrawCF(dpP0, CfHem)

                            ' The pleat gets a vertical at X = PleatWidth, the waist continued to
                            ' it, and a hem from CfHem to (PleatWidth, CfHem.Y - CfExtension). A
                            ' hemline treatment makes that last line a plain one.
                            dpP0.X = PleatWidth
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = PleatWidth
                            dpP1.Y = CfHem.Y
                            AddLineBP(dpP0, dpP1)
                            dpP1.X = PleatWidth
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(CfWaistPt, dpP1)
                            dpP1.X = PleatWidth
                            dpP1.Y = CfHem.Y - udtSetting.CfExtension
                            If udtStyle.HemlineTreatment > 0 Then
                                AddLineBP(CfHem, dpP1)
                            Else
                                DrawHemline(CfHem, dpP1)
                            End If
                        End If

                        If udtStyle.CFBoxPleat = False Then
                            dpP0.X = CfHem.X
                            dpP0.Y = CfWaistPt.Y
                            DrawCF(dpP0, CfHem)

                            ' gActiveCAD.Last is read immediately after DrawCF, so the handle
                            ' passed to SetMirrorLineXData belongs to the centre-front line. Any
                            ' draw placed between them would tag a different entity.
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)

                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y + 2
                            ' The place-on-fold text sits on the centre front, 2 above the hem Y,
                            ' drawn at angle gdRAngle.
                            DrawPlaceOnFoldText(dpP0, gdRAngle)

                            ' A short segment from the waist up to CfWaistPt.Y + SeamAll carries
                            ' the fold line through the waist seam allowance.
                            dpP1.X = 0.0
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            DrawHemline(CfWaistPt, dpP1)
                        End If

                        ' With a box pleat and no hemline treatment, hem-allowance lines wrap the
                        ' pleat edge at PleatWidth + SeamAll, reaching CfExtension + HemAllowance
                        ' below the hem. Without a pleat, the fold line continues below the hem by
                        ' CfExtension + SeamAll under a hemline treatment, or by HemAllowance
                        ' otherwise.
                        If udtSetting.SeamAll > 0.0 Then
                            If udtStyle.CFBoxPleat = True Then
                                If udtStyleText.HemlineTreatment = "None" Then
                                    dpP0.X = PleatWidth + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = PleatWidth + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                    dpP1.X = PleatWidth + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            Else
                                If udtStyle.HemlineTreatment > 0 Then
                                    dpP1.X = 0.0
                                    dpP1.Y = CfHem.Y - udtSetting.CfExtension - udtSetting.SeamAll
                                    DrawCF(CfHem, dpP1)
                                Else
                                    dpP1.X = 0.0
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawCF(CfHem, dpP1)
                                End If
                            End If
                        End If

                    ' Lapped closures: the centre-front line plus a rectangle out to FExtension,
                    ' bounded by the waist, the hem and a vertical edge. The hem across the lap is
                    ' a hemline entity only when there is no hemline treatment.
                    Case 3, 4, 12, 13    'Lapped
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        DrawCF(dpP0, CfHem)

                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        If udtStyleText.HemlineTreatment = "None" Then
                            DrawHemline(CfHem, dpP1)
                        Else
                            AddLineBP(CfHem, dpP1)
                        End If

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(dpP0, dpP1)

                        ' For a straight hem without treatment, lines around the lap corner mark
                        ' the allowance: a vertical at FExtension + SeamAll and a line across at
                        ' CfHem.Y - HemAllowance.
                        If udtStyleText.HemShape = "Straight" Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtSetting.SeamAll > 0.0 Then
                                    dpP0.X = FExtension + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemline(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemline(dpP0, dpP1)
                                End If
                            End If
                        End If

                    ' Modesty front: a plain centre-front line only. Its allowance lines use
                    ' whatever FExtension holds, and a front kick pleat is drawn at the hem height
                    ' when requested.
                    Case 2      'Modesty Front
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        AddLineBP(dpP0, CfHem)

                        If udtStyleText.HemShape = "Straight" Then
                            If udtSetting.SeamAll > 0.0 Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemline(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemline(dpP0, dpP1)
                            End If
                        End If

                        If udtStyle.FKickPleat = True Then DrawFrontKickPleat(CfHem.Y)
                End Select
        End Select

        ' Wraps whose overlap edge is not straight also get a facing, built from the waist, hem,
        ' side hem and extension computed above.
        If udtStyleText.LStyle = "Wrap" And udtStyleText.SkirtWrapShape <> "Straight" Then
            SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
        End If

        ' The lower front layer and colour are selected again as the last step, so the caller's
        ' next lines land on the front piece.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub

    ''' <summary>
    ''' Sets CbWaistPt and draws the lower back's centre-back edge. Dresses are handed entirely to
    ''' DressDropSkirtBackSeams, and the rest serves skirts. CbWaistPt.X becomes -gdBodyWidth, so
    ''' the back is drafted with centre back at that X and its side at larger X. CbHem must already
    ''' be filled by CalcBackDropSkirtHemline.
    ''' </summary>
    Friend Sub DropSkirtBackSeams(ByRef CbWaistPt As Point2d,
                                  ByRef CbHem As Point2d)

        Dim PleatWidth As Double

        If giGarmentType = gtDress Then
            DressDropSkirtBackSeams(CbWaistPt, CbHem)
        Else
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)

            CbWaistPt.X = -gdBodyWidth

            PleatWidth = udtSetting.PleatWidth

            Select Case udtStyle.ULength
                Case 1, 2, 3
                    CbWaistPt.Y = udtSetting.FinLength
            End Select

            Select Case udtStyle.HemShape
                Case 1
                    If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.HemWidth
                Case Else
                    HemAllowance = udtSetting.SeamAll
            End Select

            ' Skirt backs carry no extension, so the allowance lines below are measured from
            ' CbHem.X alone.
            FExtension = 0
            BExtension = 0

            ' Like the front's skirt branch, the skirt back waist sits at FinLength - LYokeDepth.
            CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
            ' A wrap whose overlap edge is not straight narrows the hem allowance to SeamAll when
            ' SeamAll is positive. The other branches keep the value chosen from the hem shape.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Straight"
                            If udtSetting.SeamAll > 0.0 Then HemAllowance = HemAllowance
                        Case Else
                            If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.SeamAll
                    End Select
                Case Else
                    If udtSetting.SeamAll > 0.0 Then HemAllowance = HemAllowance
            End Select

            ' Closure codes 0, 3, 4, 6, 12 and 13 fold the centre back. The branch draws an
            ' optional box pleat at gdBodyWidth + PleatWidth, then DrawCB with the mirror tag, and
            ' fold text 0.5 in from centre back and 4 above the hem Y.
            Select Case udtStyle.LClosure
                Case 0, 3, 4, 6, 12, 13
                    If udtStyle.CbBoxPleat = True Then
                        dpP0.X = -(gdBodyWidth + PleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbHem.Y
                        AddLineBP(dpP0, dpP1)
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbWaistPt.Y
                        AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 Then
                            AddLineBP(CbHem, dpP1)
                        Else
                            DrawHemline(CbHem, dpP1)
                        End If
                    End If
                    DrawCB(CbWaistPt, CbHem)
                    ' Last is read straight after DrawCB, so the mirror XData lands on the
                    ' centre-back line.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                    dpP0.X = -(gdBodyWidth - 0.5)
                    dpP0.Y = CbHem.Y + 4.0
                    DrawPlaceOnFoldText(dpP0, gdRAngle)

                    ' With a pleat, hem-allowance lines wrap the pleat edge SeamAll further out,
                    ' dropping CbExtension + HemAllowance. Without one, and unless the train is
                    ' cut on, the centre-back line continues SeamAll above the waist and, below
                    ' the hem, by SeamAll under a hemline treatment or HemAllowance otherwise.
                    If udtSetting.SeamAll > 0.0 Then
                        If udtStyle.CbBoxPleat = True Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemline(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemline(dpP0, dpP1)
                            End If
                        Else
                            If udtStyleText.TrainStyle <> "Cut On" Then
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                DrawCB(CbWaistPt, dpP1)
                                If udtStyle.HemlineTreatment > 0 Then
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbHem.Y
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                                Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbHem.Y
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbHem.Y - HemAllowance
                                    DrawCB(dpP0, dpP1)
                                End If
                            End If
                        End If
                    End If

                ' Closures 1 and 16 put a seam at centre back: a plain line, an optional kick
                ' pleat, and allowance lines at CbHem.X - BExtension - SeamAll. With BExtension 0
                ' and SeamAll 0.625, the vertical sits 0.625 outside the centre back.
                Case 1, 16
                    AddLineBP(CbWaistPt, CbHem)
                    If udtStyle.BKickPleat = True Then DrawBackKickPleat(CbHem.Y)

                    If udtSetting.SeamAll > 0.0 Then
                        dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                ' Modesty backs (2, 9 and 14) fold at centre back with the mirror tag. Positive
                ' seam allowance extends the line by SeamAll above the waist and by HemAllowance
                ' below the hem.
                Case 2, 9, 14    'Modesty Back
                    DrawCB(CbWaistPt, CbHem)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                    If udtSetting.SeamAll > 0.0 Then
                        dpP1.X = CbWaistPt.X
                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                        DrawCB(CbWaistPt, dpP1)
                        dpP1.X = CbHem.X
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawCB(CbHem, dpP1)
                    End If
            End Select

            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)
        End If

    End Sub

    ''' <summary>
    ''' Dress version of the back seam routine. It sets CbWaistPt from the dress's upper length and
    ''' back waist style, then draws the centre back according to BClosure rather than LClosure.
    ''' Extensions come from GetExtensions, so lapped closures can draw an underlap.
    ''' </summary>
    Friend Sub DressDropSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        CbWaistPt.X = -gdBodyWidth

        Dim PleatWidth As Double

        PleatWidth = udtSetting.PleatWidth

        ' Lengths 1 to 3 start at FinLength before the refinement below. HemAllowance follows the
        ' same hem-shape rule as the front, without the cut-on train case.
        Select Case udtStyle.ULength
            Case 1, 2, 3
                CbWaistPt.Y = udtSetting.FinLength
        End Select

        Select Case udtStyle.HemShape
            Case 1
                If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.HemWidth
            Case Else
                HemAllowance = udtSetting.SeamAll
        End Select

        GetExtensions(FExtension, BExtension)
        ' Back waist height by upper length. Lengths 1 and 2 use FinLength, less the yoke when
        ' yoked. Length 3 subtracts the yoke from the FinLength above, or passes CbWaistPt.Y as
        ' GetEmpireFinLength's second argument. Length 4 uses BWaistStyle and CbWaistDepth the
        ' same way the front uses its settings, including the clamp to -0.5.
        Select Case udtStyle.ULength
            Case 1, 2
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                    Case Else
                        CbWaistPt.Y = udtSetting.FinLength
                End Select
            Case 3
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        CbWaistPt.Y = CbWaistPt.Y - udtSetting.LYokeDepth
                    Case Else
                        GetEmpireFinLength(0.0, CbWaistPt.Y)
                End Select
            Case 4
                Select Case udtStyle.BWaistStyle
                    Case 1
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 2
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                    Case 3
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                End Select
                If CbWaistPt.Y >= 0.0 Then CbWaistPt.Y = -0.5
        End Select

        Select Case udtStyleText.LStyle
            Case "Wrap"
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        If udtSetting.SeamAll > 0.0 Then HemAllowance = HemAllowance
                    Case Else
                        If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.SeamAll
                End Select
            Case Else
                If udtSetting.SeamAll > 0.0 Then HemAllowance = HemAllowance
        End Select

        ' Closures 1 and 2 put a seam at centre back. Allowance lines lie BExtension + SeamAll
        ' outside CbHem.X, so a back extension of 1 with SeamAll 0.5 puts the vertical at CbHem.X
        ' - 1.5.
        Select Case udtStyle.BClosure
            Case 1, 2
                AddLineBP(CbWaistPt, CbHem)
                If udtStyle.BKickPleat = True Then DrawBackKickPleat(CbHem.Y)

                If udtSetting.SeamAll > 0.0 Then
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            ' Closures 3 and 4 are lapped. The centre-back line is joined by a rectangle out to
            ' -(gdBodyWidth + BExtension); gdBodyWidth 20 and BExtension 1.5 put that edge at
            ' -21.5. The hem across the lap is drawn as a hemline, with allowance lines around the
            ' corner.
            Case 3, 4
                DrawCB(CbWaistPt, CbHem)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbHem.X
                dpP1.Y = CbWaistPt.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                DrawHemline(dpP0, CbHem)

                If udtSetting.SeamAll > 0.0 Then
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            Case Else
                ' Any other closure folds or pleats at centre back. The mirror tag and fold text
                ' are skipped when a box pleat widens the piece.
                If udtStyle.CbBoxPleat = True Then
                    dpP0.X = -(gdBodyWidth + PleatWidth)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbHem.Y
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbWaistPt.Y
                    AddLineBP(CbWaistPt, dpP1)
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbHem.Y - udtSetting.CbExtension
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(CbHem, dpP1)
                    Else
                        DrawHemline(CbHem, dpP1)
                    End If
                End If

                DrawCB(CbWaistPt, CbHem)
                If udtStyle.CbBoxPleat = False Then
                    ' Last must be read before any other draw, so the handle refers to the
                    ' centre-back line drawn just above.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                End If
                If udtStyle.CbBoxPleat = False Then
                    dpP0.X = -(gdBodyWidth - 0.5)
                    dpP0.Y = CbHem.Y + 4.0
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                End If

                If udtSetting.SeamAll > 0.0 Then
                    If udtStyle.CbBoxPleat = True Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            dpP0.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP0.Y = CbHem.Y
                            dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    Else
                        ' Gored lower yokes set the allowance by gore count. For 1 or 3 gores,
                        ' DrawMarkings runs SeamAll above the centre-back waist and a hemline
                        ' continues the centre back below the hem. For 2 or 4 gores, lines sit
                        ' SeamAll outside centre back, with the bar across drawn only without a
                        ' hemline treatment. Other yokes extend the centre back as skirts do,
                        ' unless the train is cut on.
                        Select Case udtStyleText.LYoke
                            Case "Gored"
                                Select Case udtStyle.NumGores
                                    Case 1, 3
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        DrawMarkings(CbWaistPt, dpP1)
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            DrawHemline(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemline(dpP0, dpP1)
                                        End If
                                    Case 2, 4
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            DrawHemline(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemline(dpP0, dpP1)
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemline(dpP0, dpP1)
                                        End If
                                End Select
                            Case Else
                                If udtStyleText.TrainStyle <> "Cut On" Then
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    DrawCB(CbWaistPt, dpP1)
                                    If udtStyle.HemlineTreatment > 0 Then
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                    Else
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(dpP0, dpP1)
                                    End If
                                End If
                        End Select
                    End If
                End If
        End Select

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub

#Region "Straight"

    ''' <summary>
    ''' Straight drop-skirt front. The call order is fixed: GetHip fills FHip for
    ''' GetDropFrontWaistHip, whose FSideHip feeds CalcFrontDropSkirtHemline, whose CfHem feeds
    ''' DropSkirtFrontSeams. The piece is then closed with a waist line, a side seam or side box
    ''' pleat, and a hem shape. After that it is labelled, given seams, and the back is drafted.
    ''' </summary>
    Friend Sub DropSkirtStraightFront()

        GetHip(FHip, BHip)
        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        DropSkirtFrontSeams(CfWaistPt, CfHem)

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        AddLineBP(CfWaistPt, FSideWaist)
        FilledRectangleMarking(FSideWaist)

        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        'Hemline Curve for Skirt
        Select Case udtStyleText.TrainStyle
            ' A cut-on train draws its own front hem in place of the usual hem shapes.
            Case "Cut On"
                CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else
                SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        ' The label goes 4 left of centre front and 4 below the waist Y. AddSeams is called only
        ' after all outline entities of the layer exist.
        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 4.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, True)

        ' Calling the back from here means the front routine always produces a complete front and
        ' back pair.
        DropSkirtStraightBack()

    End Sub

    ''' <summary>
    ''' Back of the straight skirt, also used by DropDrapedSkirt for its left back. A draped yoke
    ''' marks the centre-back waist instead of the side, tags that marker not to be copied, and
    ''' names the piece Draped Left Back.
    ''' </summary>
    Friend Sub DropSkirtStraightBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)
        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        AddLineBP(CbWaistPt, BSideWaist)
        Select Case udtStyleText.LStyle
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped"
                        FilledRectangleMarking(CbWaistPt)
                        ' The handle from Last identifies the marker just drawn, so
                        ' SetDoNotCopyXData must follow FilledRectangleMarking with no draw
                        ' between.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetDoNotCopyXData(glEHandle0)
                    Case Else
                        FilledRectangleMarking(BSideWaist)
                End Select
            Case Else
                FilledRectangleMarking(BSideWaist)
        End Select
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If

        'Hemline Back
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 4.0
        Select Case udtStyleText.LStyle
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped"
                        gsPieceName = "Draped Left Back"
                    Case Else
                        gsPieceName = "Skirt Back"
                End Select
            Case Else
                gsPieceName = "Skirt Back"
        End Select
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLBack, colLBack, True)

        ' Each layer goes to SeparatePieces with an offset once it is complete; the straight back
        ' gets -4 in X.
        dpP0.X = -4.0
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Flared"

    ''' <summary>
    ''' Flared drop-skirt front. The side seam is swung about a pivot by an angle derived from
    ''' HemFlare, then a three-point hem curve joins the centre-front hem to the moved side hem.
    ''' That curve's arc length becomes gdFHemline.
    ''' </summary>
    Friend Sub DropSkirtFlared()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        GetHip(FHip, BHip)

        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        DropSkirtFrontSeams(CfWaistPt, CfHem)

        AddLineBP(CfWaistPt, FSideWaist)
        FilledRectangleMarking(FSideWaist)

        ' dAngle is computed from the unflared side seam with HemFlare as the amount. With
        ' FlareDepth 0 the pivot is the side waist; otherwise the seam runs straight down
        ' FlareDepth first, so waist Y -7 and FlareDepth 4 put the pivot at -11. LinePt gets the
        ' pivot, the old hem point, the pivot-to-hem length and -dAngle, and its result replaces
        ' FSideHem.
        dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
        If udtSetting.FlareDepth = 0 Then
            FSidePivot.X = FSideWaist.X
            FSidePivot.Y = FSideWaist.Y
            LegLength = LINELENGTH(FSidePivot, FSideHem)
            LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FSidePivot, FSideHem)
        Else
            FSidePivot.X = FSideWaist.X
            FSidePivot.Y = FSideWaist.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(FSidePivot, FSideHem)
            LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FSideWaist, FSidePivot)
            AddLineBP(FSidePivot, FSideHem)
        End If

        ' The curve's middle point lies 3 left of the centre-front hem at the same Y. gdFHemline
        ' adds gdFHemlineExt, which the wrap cases of DropSkirtFrontSeams set.
        dpP1.X = CfHem.X - 3.0
        dpP1.Y = CfHem.Y
        DrawHemlineCurve(CfHem, dpP1, FSideHem)
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

        ' With positive seam allowance, the hem allowance is outlined by a curve HemWidth lower
        ' than the hem, with its middle point again 3 in from centre front. It is joined to lines
        ' built from points set off the flared side seam with Locate and LinePt at ±gdRAngle.
        If udtSetting.SeamAll > 0.0 Then
            Locate(FSidePivot, FSideHem, udtSetting.SeamAll, P0)
            LinePt(FSidePivot, P0, udtSetting.SeamAll, -gdRAngle, P0)
            Locate(FSideHem, FSidePivot, udtSetting.SeamAll, P1)
            LinePt(FSideHem, P1, udtSetting.SeamAll, gdRAngle, P1)

            'Move Seams to Hemline Width
            Locate(P1, P0, -udtSetting.HemWidth, P0)
            Locate(FSideHem, FSidePivot, -udtSetting.HemWidth, P2)
            DrawHemline(P0, P1)
            dpP2.X = CfHem.X
            dpP2.Y = CfHem.Y - udtSetting.HemWidth
            dpP1.X = CfHem.X - 3.0
            dpP1.Y = CfHem.Y - udtSetting.HemWidth
            DrawHemlineCurve(P2, dpP1, dpP2)
            DrawHemline(P2, P0)
        End If

        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, True)

        DropSkirtFlaredBack()

    End Sub

    ''' <summary>
    ''' Mirrors the flared front for the back. LinePt gets +dAngle and +gdRAngle where the front
    ''' used the negatives, matching the back piece running from -gdBodyWidth toward larger X while
    ''' the front runs from 0 toward negative X. The curve's middle point is 3 right of CbHem.
    ''' </summary>
    Friend Sub DropSkirtFlaredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        AddLineBP(CbWaistPt, BSideWaist)
        FilledRectangleMarking(BSideWaist)

        'Hemline Back
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSideWaist, BSidePivot)
            AddLineBP(BSidePivot, BSideHem)
        End If

        dpP1.X = CbHem.X + 3.0
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then
            Locate(BSidePivot, BSideHem, udtSetting.SeamAll, P0)
            LinePt(BSidePivot, P0, udtSetting.SeamAll, gdRAngle, P0)
            Locate(BSideHem, BSidePivot, udtSetting.SeamAll, P1)
            LinePt(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, P1)

            'Move Seams to Hemline Width
            Locate(P1, P0, -udtSetting.HemWidth, P0)
            Locate(BSideHem, BSidePivot, -udtSetting.HemWidth, P2)
            DrawHemline(P0, P1)
            dpP2.X = CbHem.X
            dpP2.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = CbHem.X + 3.0
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemlineCurve(P2, dpP1, dpP2)
            DrawHemline(P2, P0)
        End If

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLBack, colLBack, True)

        ' The separation grows with the flare: HemFlare 4 shifts the back -20 in X.
        dpP0.X = -udtSetting.HemFlare * 5
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Gathered"

    ''' <summary>
    ''' Gathered front. After the hemline is calculated, FSideWaist.X is replaced by -(SkirtGathers
    ''' * FHip) and FSideHem.X is set equal, so the side seam is vertical. SkirtGathers 2 and FHip
    ''' 10 give a piece 20 wide, while the hem Y from CalcFrontDropSkirtHemline is kept.
    ''' </summary>
    Friend Sub DropSkirtGatheredFront()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        GetHip(FHip, BHip)

        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        DropSkirtFrontSeams(CfWaistPt, CfHem)

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
        FSideHem.X = FSideWaist.X

        AddLineBP(CfWaistPt, FSideWaist)
        FilledRectangleMarking(FSideWaist)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        'Hemline Curve for Skirt
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else
                SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 4.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, True)

        DropSkirtGatheredBack()

    End Sub

    Friend Sub DropSkirtGatheredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        ' Back width is SkirtGathers * BHip measured from centre back: gdBodyWidth 20, gathers 2
        ' and BHip 9 give -(20 - 18) = -2.
        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
        BSideHem.X = BSideWaist.X

        AddLineBP(BSideWaist, CbWaistPt)
        FilledRectangleMarking(BSideWaist)
        AddLineBP(BSideWaist, BSideHem)

        'Hemline Back
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLBack, colLBack, False)

        'Draft Gathered Back Piece Separations
        dpP0.X = -(udtSetting.SkirtGathers * BHip) * 2
        ' The back moves by twice its gathered width, so gathers 2 and BHip 9 give an X offset of
        ' -36.
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Goreds"

    ''' <summary>
    ''' Gored front split at one waist point. With FWaistStyle 1 it lies at X = -BustPoint on the
    ''' waist; other styles get it from Locate between CfWaistPt and FSideWaist with BustPoint. Both
    ''' dart fields hold this point, which ends the centre front piece and starts the side front
    ''' piece on a separate layer. FCenterHem drops it straight to hem height for the princess hem
    ''' shapes.
    ''' </summary>
    Friend Sub DropSkirtGoredFront()

        GetHip(FHip, BHip)

        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        DropSkirtFrontSeams(CfWaistPt, CfHem)

        If udtStyle.FWaistStyle > 1 Then
            Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            WaistLeftDart.X = -udtMeas.BustPoint
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'Lines to Center Front Piece
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        AddLineBP(dpP0, WaistRightDart)
        FilledCircleMarking(WaistRightDart)

        'Draft FSide Pieces
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)
        AddLineBP(WaistLeftDart, FSideWaist)
        FilledRectangleMarking(FSideWaist)
        FilledCircleMarking(WaistLeftDart)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If

        'Draft Hemline Front
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                ' With a cut-on train, the princess hem shapes are drawn after
                ' CutOnTrainPrincessFront, with the same arguments used without a train.
                CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)
                SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)
            Case Else
                SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)
        End Select

        dpP0.X = -2.0
        dpP0.Y = FSideHem.Y + 2.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, False)

        dpP0.X = FSideHip.X + 1.0
        dpP0.Y = FSideHem.Y + 2.0
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, lyLSFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSFront, colLSFront, False)

        ' Only the side front layer is moved; the centre front piece stays where it was drafted.
        dpP0.X = -6.0
        dpP0.Y = 0.0
        SeparatePieces(lyLSFront, dpP0)

        DropSkirtGoredBack()

    End Sub

    ''' <summary>
    ''' Gored back. The seam point lies BTorsoDartPosition in from centre back, so gdBodyWidth 20
    ''' and position 3 give X -17. WaistLeftDart closes the centre back piece and WaistRightDart
    ''' opens the side back piece, both holding that point. The side back and back layers then move
    ''' by -11 and -18.
    ''' </summary>
    Friend Sub DropSkirtGoredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y

        'Draft Center Back Piece
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)

        'Draft Side Back Piece
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If

        'Draft Hemline Back
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
                SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
            Case Else
                SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
        End Select

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyLBack, colLBack, False)
            AddSeams(lyLSBack, colLSBack, False)
        End If

        dpP0.X = WaistRightDart.X + 2.0
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        dpP0.X = -(gdBodyWidth - 1.0)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = -11.0
        dpP0.Y = 0.0
        SeparatePieces(lyLSBack, dpP0)

        dpP0.X = -18.0
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Flared Princess"

    ''' <summary>
    ''' Flared princess front. The gore seam edges and the side seam are swung by dAngle with
    ''' alternating signs: -dAngle for the centre gore edge, +dAngle for the side gore's matching
    ''' edge, and -dAngle for the side seam. The body runs inside Try, so any exception goes to
    ''' GeneralError with this method's name, and the back routine is then skipped.
    ''' </summary>
    Friend Sub DropSkirtFlaredGoredFront()

        Try

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetHip(FHip, BHip)
            GetDropFrontWaistHip(FSideWaist, FSideHip)
            CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            DropSkirtFrontSeams(CfWaistPt, CfHem)

            If udtStyle.FWaistStyle > 1 Then
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                WaistLeftDart.X = WaistRightDart.X
                WaistLeftDart.Y = WaistRightDart.Y
            Else
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                WaistLeftDart.X = -udtMeas.BustPoint
                WaistLeftDart.Y = CfWaistPt.Y
            End If

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y

            ' dAngle comes from the centre gore edge with HemFlare / 2, and the same angle serves
            ' all three flared edges.
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)

            AddLineBP(CfWaistPt, WaistRightDart)
            FilledCircleMarking(WaistRightDart)
            ' With a FlareDepth, CenterPivot lies FlareDepth below the seam point and the edge
            ' above it stays straight. The side seam later pivots at the same CenterPivot.Y, not
            ' at its own waist less FlareDepth.
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If

            ' The centre gore's hem curve bends at a point only 0.25 in from centre front. Its arc
            ' length starts gdFHemline, and the side gore arc and gdFHemlineExt are added below.
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)

            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(WaistLeftDart, FSideWaist)
            FilledRectangleMarking(FSideWaist)
            FilledCircleMarking(WaistLeftDart)

            ' SideFrontHip is used as a temporary here: the seam point dropped to hem height,
            ' before LinePt writes its flared position into SideFrontHem.
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistLeftDart, SideFrontHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If

            ' FSidePivot is reassigned for the side seam, so the side gore's inner pivot is no
            ' longer held after this block.
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If

            ' The side gore's hem curve runs from the side hem to SideFrontHem, with its middle
            ' point under the seam point at hem height. gdFHemline then totals both gore arcs plus
            ' the extension, so arcs of 8 and 10 with no extension give 18.
            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(FSideHem, dpP0, SideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, SideFrontHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0.0 Then
                ' One helper draws the hem allowance for both gores, given every hem corner and
                ' the hem Y.
                DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FSideHip, FCenterHem, SideFrontHem, FSideHem, CfHem.Y)
            End If

            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyLFront, colLFront, True)
                AddSeams(lyLSFront, colLSFront, True)
            End If

            dpP0.X = -3.0
            dpP0.Y = FSideHem.Y + 2.0
            gsPieceName = "Skirt Front"
            DrawText(dpP0, lyLFront)

            dpP0.X = FSideHip.X + 1.0
            dpP0.Y = FSideHem.Y + 2.0
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSFront)

            ' HemFlare 4 moves the side front piece -10 in X.
            dpP0.X = -(2.5 * udtSetting.HemFlare)
            dpP0.Y = 0.0
            SeparatePieces(lyLSFront, dpP0)

            DropSkirtFlaredGoredBack()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Flared princess back. LinePt signs are reversed from the front: +dAngle for the centre gore
    ''' edge, -dAngle for the side back gore edge, and +dAngle for the side seam. gdHemLength holds
    ''' the centre back arc until the side back arc is measured. Then gdBHemline = side arc +
    ''' gdHemLength + gdBHemlineExt.
    ''' </summary>
    Friend Sub DropSkirtFlaredGoredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)
        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = CbHem.Y

        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)

        AddLineBP(CbWaistPt, WaistLeftDart)

        FilledCircleMarking(WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' SideBackHem starts as the seam point dropped to hem height, and LinePt then replaces it
        ' with its flared position.
        SideBackHem.X = WaistRightDart.X
        SideBackHem.Y = CbHem.Y
        AddLineBP(WaistRightDart, BSideWaist)
        FilledRectangleMarking(BSideWaist)
        FilledCircleMarking(WaistRightDart)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, SideBackHem)
            LinePt(WaistRightDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistRightDart, SideBackHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If

        'Side Back Hip
        dpP1.X = SideBackHem.X + 3.0
        ' This curve bends at a point 3 right of the side back hem and 0.25 less in Y.
        dpP1.Y = SideBackHem.Y - 0.25
        DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
        gdBHemline = LENGTHOFARC(BSideHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then
            DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, BSideHip, BCenterHem, SideBackHem, BSideHem, CbHem.Y)
        End If

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyLBack, colLBack, True)
            AddSeams(lyLSBack, colLSBack, True)
        End If

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        dpP0.X = -(gdBodyWidth - 1.0)
        dpP0.Y = BSideHem.Y + 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' Offsets scale with HemFlare: 4 moves the side back -24 and the back -36.
        dpP0.X = -6 * udtSetting.HemFlare
        dpP0.Y = 0.0
        SeparatePieces(lyLSBack, dpP0)

        dpP0.X = -9 * udtSetting.HemFlare
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Tiered"

    ''' <summary>
    ''' Tiered front. It sets the waist, a mid-hem line and a hem line itself, without the hemline
    ''' calculation or DropSkirtFrontSeams, then draws up to five rectangular tiers. Tier one runs
    ''' from the waist to the mid-hem line at SkirtGathers * FHip wide. Each later tier runs from
    ''' the mid-hem line to the hem on its own layer, n times that width, and moves 15 further down
    ''' in Y than the one before.
    ''' </summary>
    Friend Sub DropSkirtTieredFront()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        GetHip(FHip, BHip)

        CfWaistPt.X = 0.0
        Select Case giGarmentType
            Case gtDress 'Dress
                Select Case udtStyle.ULength
                    Case 3
                        ' Dress length 3: the waist sits at -(HipDepth - RaiseWaist) and the hem
                        ' at -FinLength. LegLength is |d + |d / k||, with d = hem Y - waist Y and
                        ' k = 2, 1.5 or 1.3455 for one to three tiers. FinLength 30, HipDepth 8
                        ' and RaiseWaist 1 give d = -23, which puts the mid line at -18.5, -14.67
                        ' or -12.91.
                        FrontFinLength = -udtSetting.FinLength
                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        CfWaistPt.Y = FSideWaist.Y

                        Select Case udtStyle.NumTiers
                            Case 1
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 2.0))
                            Case 2
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.5))
                            Case 3
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.3455))
                        End Select

                        CfHem.X = 0.0
                        CfHem.Y = FrontFinLength

                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y - LegLength

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength

                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength

                    ' Length 4 repeats the length 3 calculation, setting the waist point directly
                    ' instead of copying it from FSideWaist.
                    Case 4
                        FrontFinLength = -udtSetting.FinLength

                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        Select Case udtStyle.NumTiers
                            Case 1
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 2.0))
                            Case 2
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.5))
                            Case 3
                                LegLength = Math.Abs((FrontFinLength - FSideWaist.Y) + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.3455))
                        End Select

                        CfHem.X = 0.0
                        CfHem.Y = FrontFinLength

                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y - LegLength

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength

                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength

                    ' Lengths 1 and 2 put the waist at FinLength - LYokeDepth and give the hem
                    ' that same Y. The mid line is that Y divided by 2, 1.5 or 1.343, so a value
                    ' of -18 gives -9, -12 or about -13.40.
                    Case 1, 2
                        FrontFinLength = 0.0
                        CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                        Select Case udtStyle.NumTiers
                            Case 1
                                CfHem.X = 0.0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0.0
                                CfMidHem.Y = FSideWaist.Y / 2

                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 2
                            Case 2
                                CfHem.X = 0.0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0.0
                                CfMidHem.Y = FSideWaist.Y / 1.5

                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 1.5
                            Case 3
                                CfHem.X = 0.0
                                CfHem.Y = FSideWaist.Y
                                CfMidHem.X = 0.0
                                CfMidHem.Y = FSideWaist.Y / 1.343

                                FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FSideHem.Y = FSideWaist.Y
                                FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                                FMidSideHem.Y = FSideWaist.Y / 1.343
                        End Select
                End Select

            Case gtSkirt 'Whole Sheath
                ' Skirts follow the dress length 1 and 2 rule, with 1.346 as the three-tier
                ' divisor.
                FrontFinLength = 0.0
                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                Select Case udtStyle.NumTiers
                    Case 1
                        CfHem.X = 0.0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y / 2

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 2

                    Case 2
                        CfHem.X = 0.0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y / 1.5

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 1.5
                    Case 3
                        CfHem.X = 0.0
                        CfHem.Y = FSideWaist.Y
                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y / 1.346

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FSideWaist.Y
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y / 1.346
                End Select
        End Select

        'Draft Tier One
        AddLineBP(CfWaistPt, CfMidHem)
        AddLineBP(FSideWaist, CfWaistPt)
        AddLineBP(FSideWaist, FMidSideHem)
        AddLineBP(CfMidHem, FMidSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, False)

        dpP0.X = -4.0
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Tier One"
        DrawText(dpP0, lyLFront)

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        'Draft Tier Two
        FSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)
        ' Only the side X values change from tier to tier; the Y values stay, so every later tier
        ' covers the same band from CfMidHem to CfHem. Gathers 1.5 and FHip 10 give widths of 15,
        ' 30, 45, 60 and 75 for tiers one to five.
        FMidSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)

        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSFront, colLSFront, False)

        dpP0.X = -4.0
        dpP0.Y = CfHem.Y + 2.0
        gsPieceName = "Tier Two"
        DrawText(dpP0, lyLSFront)

        dpP0.X = 0.0
        dpP0.Y = -15.0
        SeparatePieces(lyLSFront, dpP0)

        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)

        'Draft Tier Three
        FSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)
        FMidSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)

        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)

        dpP0.X = -4.0
        dpP0.Y = CfHem.Y + 2.0
        gsPieceName = "Tier Three"
        DrawText(dpP0, lyLSSFront)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSSFront, colLSSFront, False)

        dpP0.X = 0.0
        dpP0.Y = -30.0
        SeparatePieces(lyLSSFront, dpP0)

        'Draft Tier Four
        If udtStyle.NumTiers = 2 Or udtStyle.NumTiers = 3 Then
            ' Tier four is drawn for two or three tiers and tier five only for three, so NumTiers
            ' 1, 2 and 3 yield three, four and five pieces.
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            FSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)

            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCFront, colUCFront, False)

            dpP0.X = -4.0
            dpP0.Y = CfHem.Y + 2.0
            gsPieceName = "Tier Four"
            DrawText(dpP0, lyUCFront)

            dpP0.X = 0.0
            dpP0.Y = -45.0
            SeparatePieces(lyUCFront, dpP0)
        End If

        'Draft Tier Five
        If udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyLCFront)
            gActiveCAD.SetColor(-1, colLCFront)

            FSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)

            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(lyLCFront, colLCFront, False)

            dpP0.X = -4.0
            dpP0.Y = CfHem.Y + 2.0
            gsPieceName = "Tier Five"
            DrawText(dpP0, lyLCFront)

            dpP0.X = 0.0
            dpP0.Y = -60.0
            SeparatePieces(lyLCFront, dpP0)
        End If

        DropSkirtTieredBack()

    End Sub

    ''' <summary>
    ''' Tiered back, measured from centre back at -gdBodyWidth. The side X of tier n is
    ''' -(gdBodyWidth - SkirtGathers * n * BHip), so gdBodyWidth 20, gathers 1.5 and BHip 9 give
    ''' -6.5 for tier one and 7 for tier two. Both dress lengths use 1.343 as the three-tier
    ''' divisor.
    ''' </summary>
    Friend Sub DropSkirtTieredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        GetHip(FHip, BHip)

        Select Case giGarmentType
            Case gtDress 'Dress
                Select Case udtStyle.ULength
                    Case 3
                        BackFinLength = -udtSetting.FinLength

                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        Select Case udtStyle.NumTiers
                            Case 1
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 2.0))
                            Case 2
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 1.5))
                            Case 3
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 1.343))
                        End Select

                        CbWaistPt.X = -gdBodyWidth
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength

                        CBMidHem.X = -gdBodyWidth
                        CBMidHem.Y = BSideWaist.Y - LegLength

                        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideHem.Y = BackFinLength

                        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BMidSideHem.Y = BSideWaist.Y - LegLength

                    Case 4
                        BackFinLength = -udtSetting.FinLength

                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        Select Case udtStyle.NumTiers
                            Case 1
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 2.0))
                            Case 2
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 1.5))
                            Case 3
                                LegLength = Math.Abs((BackFinLength - BSideWaist.Y) + Math.Abs((BackFinLength - BSideWaist.Y) / 1.343))
                        End Select

                        CbWaistPt.X = -gdBodyWidth
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength

                        CBMidHem.X = -gdBodyWidth
                        CBMidHem.Y = BSideWaist.Y - LegLength

                        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideHem.Y = BackFinLength

                        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BMidSideHem.Y = BSideWaist.Y - LegLength

                    Case 1, 2
                        BackFinLength = 0.0
                        CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                        Select Case udtStyle.NumTiers
                            Case 1
                                CbWaistPt.X = -gdBodyWidth
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BSideWaist.Y
                                CBMidHem.X = -gdBodyWidth
                                CBMidHem.Y = BSideWaist.Y / 2

                                BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BSideHem.Y = BSideWaist.Y
                                BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BMidSideHem.Y = BSideWaist.Y / 2
                            Case 2
                                CbWaistPt.X = -gdBodyWidth
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BSideWaist.Y
                                CBMidHem.X = -gdBodyWidth
                                CBMidHem.Y = BSideWaist.Y / 1.5

                                BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BSideHem.Y = BSideWaist.Y
                                BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BMidSideHem.Y = BSideWaist.Y / 1.5
                            Case 3
                                CbWaistPt.X = -gdBodyWidth
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = BSideWaist.Y
                                CBMidHem.X = -gdBodyWidth
                                CBMidHem.Y = BSideWaist.Y / 1.343

                                BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BSideHem.Y = BSideWaist.Y
                                BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                                BMidSideHem.Y = BSideWaist.Y / 1.343
                        End Select
                End Select

            Case gtSkirt 'Whole Sheath
                BackFinLength = 0.0
                CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

                Select Case udtStyle.NumTiers
                    Case 1
                        CbWaistPt.X = -gdBodyWidth
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BSideWaist.Y
                        CBMidHem.X = -gdBodyWidth
                        CBMidHem.Y = BSideWaist.Y / 2

                        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideHem.Y = BSideWaist.Y
                        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BMidSideHem.Y = BSideWaist.Y / 2
                    Case 2
                        CbWaistPt.X = -gdBodyWidth
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BSideWaist.Y
                        CBMidHem.X = -gdBodyWidth
                        CBMidHem.Y = BSideWaist.Y / 1.5

                        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideHem.Y = BSideWaist.Y
                        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BMidSideHem.Y = BSideWaist.Y / 1.5
                    Case 3
                        CbWaistPt.X = -gdBodyWidth
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BSideWaist.Y
                        CBMidHem.X = -gdBodyWidth
                        CBMidHem.Y = BSideWaist.Y / 1.343

                        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideHem.Y = BSideWaist.Y
                        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BMidSideHem.Y = BSideWaist.Y / 1.343
                End Select
        End Select

        'Draft Tier One
        AddLineBP(CbWaistPt, CBMidHem)
        AddLineBP(BSideWaist, CbWaistPt)
        AddLineBP(BSideWaist, BMidSideHem)
        AddLineBP(CBMidHem, BMidSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLBack, colLBack, False)

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Tier One"
        DrawText(dpP0, lyLBack)

        ' Each tier layer moves by SkirtGathers * BHip * 2 times a factor, in -X: 1.5 for tier one
        ' and n for tier n. Gathers 1.5 and BHip 9 give -40.5 for tier one and -54 for tier two.
        dpP0.X = -(udtSetting.SkirtGathers * 1.5 * BHip * 2.0)
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        'Draft Tier Two
        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 2.0 * BHip))
        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 2.0 * BHip))

        AddLineBP(CBMidHem, CbHem)
        AddLineBP(CBMidHem, BMidSideHem)
        AddLineBP(BMidSideHem, BSideHem)
        AddLineBP(CbHem, BSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSBack, colLSBack, False)

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbHem.Y + 2.0
        gsPieceName = "Tier Two"
        DrawText(dpP0, lyLSBack)

        dpP0.X = -(udtSetting.SkirtGathers * 2.0 * BHip * 2.0)
        dpP0.Y = -15.0
        SeparatePieces(lyLSBack, dpP0)

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        'Draft Tier Three
        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 3.0 * BHip))
        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 3.0 * BHip))

        AddLineBP(CBMidHem, CbHem)
        AddLineBP(CBMidHem, BMidSideHem)
        AddLineBP(BMidSideHem, BSideHem)
        AddLineBP(CbHem, BSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSSBack, colLSSBack, False)

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbHem.Y + 2.0
        gsPieceName = "Tier Three"
        DrawText(dpP0, lyLSSBack)

        dpP0.X = -(udtSetting.SkirtGathers * 3.0 * BHip * 2.0)
        dpP0.Y = -30.0
        SeparatePieces(lyLSSBack, dpP0)

        'Draft Tier Four
        If udtStyle.NumTiers = 2 Or udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyUCBack)
            gActiveCAD.SetColor(-1, colUCBack)

            BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 4.0 * BHip))
            BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 4.0 * BHip))

            AddLineBP(CBMidHem, CbHem)
            AddLineBP(CBMidHem, BMidSideHem)
            AddLineBP(BMidSideHem, BSideHem)
            AddLineBP(CbHem, BSideHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(lyUCBack, colUCBack, False)

            dpP0.X = -(gdBodyWidth - 2.0)
            dpP0.Y = CbHem.Y + 2.0
            gsPieceName = "Tier Four"
            DrawText(dpP0, lyUCBack)

            dpP0.X = -(udtSetting.SkirtGathers * 4.0 * BHip * 2.0)
            dpP0.Y = -45.0
            SeparatePieces(lyUCBack, dpP0)
        End If

        'Draft Tier Five
        If udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyLCBack)
            gActiveCAD.SetColor(-1, colLCBack)

            BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 5.0 * BHip))
            BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 5.0 * BHip))

            AddLineBP(CBMidHem, CbHem)
            AddLineBP(CBMidHem, BMidSideHem)
            AddLineBP(BMidSideHem, BSideHem)
            AddLineBP(CbHem, BSideHem)

            If udtSetting.SeamAll > 0.0 Then AddSeams(lyLCBack, colLCBack, False)

            dpP0.X = -(gdBodyWidth - 2.0)
            dpP0.Y = CbHem.Y + 2.0
            gsPieceName = "Tier Five"
            DrawText(dpP0, lyLCBack)

            dpP0.X = -(udtSetting.SkirtGathers * 5 * BHip * 2.0)
            dpP0.Y = -60.0
            SeparatePieces(lyLCBack, dpP0)
        End If

    End Sub

#End Region

#Region "Calcuations"

    ''' <summary>
    ''' Places the front side waist and hip points at X = -FHip, or at -gdFStWaistLen for dress
    ''' length 4 with WaistFit 3. FHip must already be filled by GetHip. Dress lengths 1 and 2 use
    ''' FinLength, less LYokeDepth when yoked; skirts always subtract it. Length 3 uses -(HipDepth -
    ''' RaiseWaist) unless yoked or tiered. Length 4 sets the waist at -(HipDepth - RaiseWaist) and
    ''' the hip at -HipDepth, so HipDepth 8 and RaiseWaist 1 give -7 and -8.
    ''' </summary>
    Friend Sub GetDropFrontWaistHip(ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)

        Select Case giGarmentType
            Case gtDress     'Dress
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                FSideWaist.X = -FHip
                                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                FSideHip.X = -FHip
                                FSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                FSideWaist.X = -FHip
                                FSideWaist.Y = udtSetting.FinLength
                                FSideHip.X = -FHip
                                FSideHip.Y = udtSetting.FinLength
                        End Select
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Yoked", "Tiered"
                                FSideWaist.X = -FHip
                                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                FSideHip.X = -FHip
                                FSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                FSideWaist.X = -FHip
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = -FHip
                                FSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 1, 2
                                FSideWaist.X = -FHip
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                            Case 3
                                FSideWaist.X = -gdFStWaistLen
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                        End Select
                End Select

            Case gtSkirt      'Whole Sheath
                FSideWaist.X = -FHip
                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                FSideHip.X = -FHip
                FSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart measured from centre back. Side X is -(gdBodyWidth - BHip), so 20 and 9
    ''' give -11. For dress length 4 the hip Y equals the waist Y, -(HipDepth - RaiseWaist), and
    ''' WaistFit 3 takes X from gdBStWaistLen.
    ''' </summary>
    Friend Sub GetDropBackWaistHip(ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)

        Select Case giGarmentType
            Case gtDress     'Dress
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = udtSetting.FinLength
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = udtSetting.FinLength
                        End Select
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Yoked", "Tiered"
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 1, 2
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 3
                                BSideWaist.X = -gdBStWaistLen
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = BSideWaist.X
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                End Select

            Case gtSkirt      'Whole Sheath
                BSideWaist.X = -(gdBodyWidth - BHip)
                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

    End Sub

#End Region

#Region "Draped"

    ''' <summary>
    ''' Drafts the draped front, the draped right back and, through DropSkirtStraightBack, the left
    ''' back. It uses the front hemline calculation but not DropSkirtFrontSeams. CfWaistPt gets a
    ''' new Y from FSideHip.Y only for upper lengths 1 to 3 and otherwise keeps its earlier value.
    ''' </summary>
    Friend Sub DropDrapedSkirt()

        'Draft Front
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        GetHip(FHip, BHip)
        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Dim dpP As Point2d

        Select Case udtStyle.ULength
            Case 1, 2, 3
                CfWaistPt.Y = FSideHip.Y
        End Select

        CfWaistPt.X = 0.0
        ' The front is widened on the side by half the finished length, so FHip 10 and FinLength
        ' 20 put the side at -20. It also reaches X = +FHip past centre front. Rectangle markers
        ' at ±FHip keep the original side positions, and a circle marks the new side hip.
        FSideHip.X = -(FHip + (udtSetting.FinLength / 2))
        FSideHem.X = FSideHip.X
        dpP.X = CfWaistPt.X
        dpP.Y = FSideHem.Y
        DrawCF(CfWaistPt, dpP)

        dpP.X = FHip
        dpP.Y = FSideHip.Y
        AddLineBP(CfWaistPt, dpP)
        FilledRectangleMarking(dpP)

        dpP.X = FHip
        dpP.Y = FSideHip.Y
        dpP1.X = FHip
        dpP1.Y = FSideHem.Y
        AddLineBP(dpP, dpP1)
        ' The edge at X = FHip is tagged do-not-copy through the handle of the line just drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP1.X = FHip
        dpP1.Y = FSideHem.Y
        DrawHemline(FSideHem, dpP1)

        AddLineBP(CfWaistPt, FSideHip)
        FilledCircleMarking(FSideHip)
        AddLineBP(FSideHip, FSideHem)

        ' gdFHemline is LINELENGTH from CfHem to the widened side hem plus gdFHemlineExt.
        gdFHemline = LINELENGTH(CfHem, FSideHem) + gdFHemlineExt

        dpP.X = -FHip
        dpP.Y = FSideHip.Y
        FilledRectangleMarking(dpP)

        ' The hem allowance box is a line HemWidth lower from SeamAll beyond the new side to
        ' SeamAll beyond X = FHip, with a vertical at each end.
        If udtSetting.SeamAll > 0.0 Then
            dpP.X = FSideHip.X - udtSetting.SeamAll
            dpP.Y = FSideHem.Y - udtSetting.HemWidth
            dpP1.X = FHip + udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP, dpP1)
            dpP.X = FSideHip.X - udtSetting.SeamAll
            dpP.Y = FSideHem.Y
            dpP1.X = FSideHip.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP, dpP1)
            dpP.X = FHip + udtSetting.SeamAll
            dpP.Y = FSideHem.Y
            dpP1.X = FHip + udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP, dpP1)

            AddSeams(lyLFront, colLFront, False)
        End If

        dpP.X = -4.0
        dpP.Y = CfWaistPt.Y - 3.0
        gsPieceName = "Draped Front"
        DrawText(dpP, lyLFront)

        dpP.X = FHip + 3.0
        dpP.Y = 0.0
        SeparatePieces(lyLFront, dpP)

        'Draft Back Pieces
        gActiveCAD.SetLayer(-1, lyLCBack)
        gActiveCAD.SetColor(-1, colLCBack)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        ' The right back widens from centre back the same way: gdBodyWidth 20, BHip 9 and
        ' FinLength 20 give -(20 - 19) = -1.
        BSideHip.X = -(gdBodyWidth - (BHip + (udtSetting.FinLength / 2)))
        BSideHem.X = BSideHip.X
        AddLineBP(CbWaistPt, CbHem)
        AddLineBP(CbWaistPt, BSideHip)
        FilledCircleMarking(BSideHip)
        AddLineBP(BSideHip, BSideHem)
        ' The widened side edge is tagged do-not-copy, so SetDoNotCopyXData must follow that
        ' AddLineBP directly.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        SkirtBackHemShapes(CbHem, BSideHem)
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
        dpP.X = -(gdBodyWidth - BHip)
        dpP.Y = BSideHip.Y
        FilledRectangleMarking(dpP)

        If udtSetting.SeamAll > 0.0 Then
            dpP.X = CbHem.X - udtSetting.SeamAll
            dpP.Y = CbHem.Y
            dpP1.X = CbHem.X - udtSetting.SeamAll
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP, dpP1)
            dpP.X = CbHem.X
            dpP.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = CbHem.X - udtSetting.SeamAll
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP, dpP1)

            AddSeams(lyLCBack, colLCBack, False)
        End If

        dpP.X = -(gdBodyWidth - 2.0)
        dpP.Y = CfWaistPt.Y - 3.0
        gsPieceName = "Draped Right Back"
        DrawText(dpP, lyLCBack)

        ' The right back moves by -(FHip * 3.2) in X, which is -32 for FHip 10.
        dpP.X = -(FHip * 3.2)
        dpP.Y = 0.0
        SeparatePieces(lyLCBack, dpP)

        ' The left back comes from the straight skirt back, which names itself Draped Left Back
        ' under a draped yoke.
        DropSkirtStraightBack()

    End Sub

#End Region

#Region "Ten Gored"

    ''' <summary>
    ''' Ten-gore front in three pieces: centre front from 0 to WaistRightDart, centre side front
    ''' from there to WaistLeftDart, and side front from there to the side. With FWaistStyle 1, the
    ''' inner seam is at -BustPoint and the outer seam halfway between it and the side. For a side
    ''' at -10 where LINELENGTH gives 10, BustPoint 4 leaves 6, so the outer seam is at -10 + 3 =
    ''' -7. Other styles use Locate with BustPoint and with half the remainder from the side.
    ''' </summary>
    Friend Sub DropSkirtTenGoredFront()

        GetHip(FHip, BHip)
        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
        DropSkirtFrontSeams(CfWaistPt, CfHem)

        If udtStyle.FWaistStyle > 1 Then
            Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = (LegLength - udtMeas.BustPoint) / 2
            Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)
        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = LegLength - udtMeas.BustPoint
            WaistLeftDart.X = FSideWaist.X + (LegLength / 2)
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y

        FPanelHem.X = WaistLeftDart.X
        FPanelHem.Y = CfHem.Y

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        'Draft Center Front Piece
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        AddLineBP(dpP0, WaistRightDart)
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Front"
        DrawText(dpP0, lyLFront)

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        'Draft Center Side Front Piece
        AddLineBP(WaistRightDart, WaistLeftDart)
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Center Front"
        DrawText(dpP0, lyLSFront)

        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)

        'Draft Side Side Front Piece
        AddLineBP(WaistLeftDart, FSideWaist)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If
        dpP0.X = FSideWaist.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, lyLSSFront)

        ' One call draws the hems of all three pieces from every seam and hem point.
        SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, WaistRightDart, WaistRightDart, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistLeftDart, FSideHip, FSideHem)

        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLFront, colLFront, False)
        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSFront, colLSFront, False)
        If udtSetting.SeamAll > 0.0 Then AddSeams(lyLSSFront, colLSSFront, False)

        ' The centre side front moves -6 and the side front -9 in X; the centre front stays.
        dpP0.X = -6.0
        dpP0.Y = 0.0
        SeparatePieces(lyLSFront, dpP0)

        dpP0.X = -9.0
        dpP0.Y = 0.0
        SeparatePieces(lyLSSFront, dpP0)

        DropSkirtTenGoredBack()

    End Sub

    ''' <summary>
    ''' Ten-gore back. WaistLeftDart is the inner seam, BTorsoDartPosition from centre back, and
    ''' WaistRightDart is the outer seam, halfway between it and the side. BCenterHem takes
    ''' BSideHem's Y and BPanelHem takes CbHem's Y.
    ''' </summary>
    Friend Sub DropSkirtTenGoredBack()

        GetHip(FHip, BHip)
        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            ' For centre back at -20, the side at -10 and BTorsoDartPosition 3, LegLength is 10 -
            ' 3 = 7 and the side gore line lands halfway, at -13.5.
            WaistRightDart.X = BSideWaist.X - (LegLength / 2)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y

        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        'Draft Center Back Piece
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        AddLineBP(dpP0, WaistLeftDart)
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        'Draft Center Side Back Piece
        AddLineBP(WaistRightDart, WaistLeftDart)
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, lyLSBack)

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        'Draft Side Side Back Piece
        AddLineBP(WaistRightDart, BSideWaist)
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSSBack)

        SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistRightDart, WaistLeftDart, WaistRightDart, BSideHip, BSideHem)

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyLBack, colLBack, False)
            AddSeams(lyLSBack, colLSBack, False)
            AddSeams(lyLSSBack, colLSSBack, False)
        End If

        ' The side back, centre side back and back layers move by -13, -18 and -21 in X.
        dpP0.X = -(13.0)
        dpP0.Y = 0.0
        SeparatePieces(lyLSSBack, dpP0)

        dpP0.X = -(18.0)
        dpP0.Y = 0.0
        SeparatePieces(lyLSBack, dpP0)

        dpP0.X = -(21.0)
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

#Region "Flared Ten Gore"

    ''' <summary>
    ''' Flared ten-gore front. It combines the ten-gore split with per-edge flaring: each gore edge
    ''' and the side seam swing by dAngle (from HemFlare / 2) with alternating sign, about a pivot
    ''' FlareDepth down when one is set. gdFHemline sums the three hem arcs plus gdFHemlineExt.
    ''' SideSideFrontHem is the flared inner hem corner of the side front gore. The whole body runs
    ''' in Try, reporting exceptions to GeneralError.
    ''' </summary>
    Friend Sub DropSkirtFlaredTenGoredFront()

        Dim SideSideFrontHem As Point2d

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetHip(FHip, BHip)
            GetDropFrontWaistHip(FSideWaist, FSideHip)
            CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            DropSkirtFrontSeams(CfWaistPt, CfHem)

            If udtStyle.FWaistStyle > 1 Then
                Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = (LegLength - udtMeas.BustPoint) / 2
                Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)
            Else
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = LegLength - udtMeas.BustPoint
                WaistLeftDart.X = FSideWaist.X + (LegLength / 2)
                WaistLeftDart.Y = CfWaistPt.Y
            End If

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y

            FPanelHem.X = WaistLeftDart.X
            FPanelHem.Y = CfHem.Y

            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)

            AddLineBP(CfWaistPt, WaistRightDart)
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                LinePt(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                LinePt(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(CenterPivot, FCenterHem)
            End If
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)

            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)
            AddLineBP(WaistLeftDart, WaistRightDart)

            ' SideFrontHip is reused as WaistRightDart dropped to hem height, the unflared end of
            ' the centre side front gore's inner edge.
            SideFrontHip.X = WaistRightDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, SideFrontHip)
                LinePt(WaistRightDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(WaistRightDart, SideFrontHem)
            Else
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistRightDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                AddLineBP(FSidePivot, SideFrontHem)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                ' This edge and the side seam below pivot at CenterPivot.Y, so they bend at the
                ' same height as the centre gore.
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                LinePt(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(FSidePivot, FPanelHem)
            End If

            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(FPanelHem, dpP0, SideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FPanelHem, dpP0, SideFrontHem)

            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)
            AddLineBP(WaistLeftDart, FSideWaist)

            ' Reused again, now from WaistLeftDart, for the side front gore's inner edge; LinePt
            ' writes the flared point into SideSideFrontHem.
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                LinePt(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideSideFrontHem)
                AddLineBP(WaistLeftDart, SideSideFrontHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                LinePt(FSidePivot, SideFrontHip, LegLength, dAngle, SideSideFrontHem)
                AddLineBP(FSidePivot, SideSideFrontHem)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                LinePt(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSidePivot, FSideHem)
            End If

            dpP0.X = WaistLeftDart.X
            dpP0.Y = CfHem.Y
            DrawHemlineCurve(FSideHem, dpP0, SideSideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, SideSideFrontHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0.0 Then
                ' A single helper draws the hem allowance across all three gores when seam
                ' allowance is on.
                DrawFlaredPrincessPanelFrontHemline(CfHem, WaistRightDart, WaistRightDart, FSideWaist, WaistLeftDart, FCenterHem, SideFrontHem, FSideHem, FPanelHem, SideSideFrontHem, 0)
            End If

            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyLFront, colLFront, True)
                AddSeams(lyLSFront, colLSFront, True)
                AddSeams(lyLSSFront, colLSSFront, True)
            End If

            dpP0.X = -3.0
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Front"
            DrawText(dpP0, lyLFront)

            dpP0.X = WaistLeftDart.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Center Front"
            DrawText(dpP0, lyLSFront)

            dpP0.X = FSideHip.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, lyLSSFront)

            ' HemFlare 4 moves the centre side front -10 and the side front -18 in X.
            dpP0.X = -(2.5 * udtSetting.HemFlare)
            dpP0.Y = 0.0
            SeparatePieces(lyLSFront, dpP0)

            dpP0.X = -(4.5 * udtSetting.HemFlare)
            dpP0.Y = 0.0
            SeparatePieces(lyLSSFront, dpP0)

            DropSkirtFlaredTenGoredBack()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Flared ten-gore back, with LinePt signs reversed from the front. gdHemLength holds the
    ''' centre back arc until the centre side back arc is added into gdBHemline. The outer gore's
    ''' inner hem corner is the local dpP, built at WaistRightDart.X.
    ''' </summary>
    Friend Sub DropSkirtFlaredTenGoredBack()

        GetHip(FHip, BHip)
        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - (LegLength / 2)
            WaistRightDart.Y = CbWaistPt.Y
        End If

        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y

        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)

        AddLineBP(CbWaistPt, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            LinePt(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            LinePt(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            AddLineBP(WaistLeftDart, CenterPivot)
            AddLineBP(BCenterHem, CenterPivot)
        End If

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        SideBackHem.X = WaistLeftDart.X
        SideBackHem.Y = CfHem.Y
        AddLineBP(WaistRightDart, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, SideBackHem)
            LinePt(WaistLeftDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(WaistLeftDart, SideBackHem)
        Else
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistLeftDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            LinePt(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BSidePivot, SideBackHem)
        End If

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            LinePt(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            AddLineBP(BSidePivot, BPanelHem)
        End If

        'Side Back Hip
        dpP1.X = BPanelHem.X - 1.0
        ' This curve bends at a point 1 left of the panel hem and 0.25 less in Y.
        dpP1.Y = BPanelHem.Y - 0.25
        DrawHemlineCurve(BPanelHem, dpP1, SideBackHem)
        gdBHemline = LENGTHOFARC(BPanelHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        ' dpP starts as WaistRightDart dropped to CfHem.Y and is replaced by its flared position.
        ' The side back curve and the hemline helper both read it afterwards.
        Dim dpP As New Point2d With {
            .X = WaistRightDart.X,
            .Y = CfHem.Y
        }
        AddLineBP(WaistRightDart, BSideWaist)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, dpP)
            LinePt(WaistRightDart, dpP, LegLength, -dAngle, dpP)
            AddLineBP(WaistRightDart, dpP)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, dpP)
            LinePt(BSidePivot, dpP, LegLength, -dAngle, dpP)
            AddLineBP(BSidePivot, dpP)
        End If

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        End If

        dpP1.X = BSideHem.X - 3.0
        dpP1.Y = BSideHem.Y - 0.25
        DrawHemlineCurve(BSideHem, dpP1, dpP)
        ' The side back arc is added to the arcs and extension already held in gdBHemline.
        gdBHemline = gdBHemline + LENGTHOFARC(BSideHem, dpP1, dpP)

        If udtSetting.SeamAll > 0.0 Then
            DrawFlaredPrincessPanelBackHemline(CbHem, WaistLeftDart, WaistLeftDart, BSideWaist, WaistRightDart, BCenterHem, SideBackHem, BSideHem, BPanelHem, dpP, 0)
        End If

        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyLBack, colLBack, True)
            AddSeams(lyLSBack, colLSBack, True)
            AddSeams(lyLSSBack, colLSSBack, True)
        End If

        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Center Back"
        DrawText(dpP0, lyLSBack)

        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSSBack)

        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        ' HemFlare 4 moves the side back, centre side back and back by -24, -32 and -40 in X.
        dpP0.X = -6 * udtSetting.HemFlare
        dpP0.Y = 0.0
        SeparatePieces(lyLSSBack, dpP0)
        dpP0.X = -8 * udtSetting.HemFlare
        dpP0.Y = 0.0
        SeparatePieces(lyLSBack, dpP0)
        dpP0.X = -10 * udtSetting.HemFlare
        dpP0.Y = 0.0
        SeparatePieces(lyLBack, dpP0)

    End Sub

#End Region

End Module
