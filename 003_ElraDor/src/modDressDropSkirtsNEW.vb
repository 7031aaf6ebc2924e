''' <summary>
''' Draws the lower skirt pieces of a dress, or a whole skirt, in the active CAD drawing, for
''' straight, flared, gathered, gored, ten-gored, tiered, draped and scarf-hem styles, using the
''' measurements and choices in udtSetting, udtStyle, udtStyleText and udtMeas. Each front routine
''' gets hip widths, then the side waist and hip points, then the hemline, and then draws the
''' center-front edge through a seams routine. It goes on to draw the side seams, hem shape, labels
''' and seam allowances on front layers, and finally calls its matching back routine, which repeats
''' the sequence on back layers around X = -gdBodyWidth. The module-level points and lengths are
''' shared scratch state: later steps read pivots, hem points and HemAllowance left by earlier
''' steps, so the order of calls inside each routine matters. Hem lengths are totalled into
''' gdFHemline and gdBHemline, and finished pieces are moved apart with SeparatePieces.
''' </summary>
Module modDressDropSkirtsNEW
    ''' <summary>
    ''' FPanelHem and BPanelHem are the hem ends of the middle ten-gored panel. They start straight
    ''' below WaistLeftDart (front) or WaistRightDart (back) at hem level, and the flared ten-gored
    ''' routines then swing them with LinePT.
    ''' </summary>
    Private FPanelHem As Point2d
    Private BPanelHem As Point2d
    ''' <summary>
    ''' The pivot points are where a seam starts to flare. A pivot sits at the seam's waist end when
    ''' FlareDepth is zero, or FlareDepth below it otherwise. FSidePivot and BSidePivot are reused
    ''' for several seams in turn, so each value is only meaningful right after the lines that set
    ''' it.
    ''' </summary>
    Private FSidePivot As Point2d
    ''' <summary>
    ''' CenterPivot is set first in the gored routines. The outer side seam then copies
    ''' CenterPivot.Y, so every pivot in one piece sits at the same depth; moving that assignment
    ''' later would leave the side pivot at a stale depth.
    ''' </summary>
    Private CenterPivot As Point2d
    Private BSidePivot As Point2d
    Private BackFinLength As Double
    Private CfMidHem As Point2d
    Private CBMidHem As Point2d
    Private FMidSideHem As Point2d
    Private BMidSideHem As Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch endpoints shared by every routine. Each call site sets the
    ''' coordinates it needs just before drawing, because any coordinate not set still holds the
    ''' value from the previous drawing call.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private FCenterHem As Point2d
    Private BCenterHem As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private SideBackHem As Point2d
    Private FHip As Double
    Private BHip As Double
    Private FrontFinLength As Double
    ''' <summary>
    ''' dAngle holds the flare angle from INCHtoRAD. Front seams that flare toward the side use
    ''' -dAngle and back seams use +dAngle, because the back piece is mirrored. The gored routines
    ''' compute it from half of HemFlare.
    ''' </summary>
    Private dAngle As Double
    ''' <summary>
    ''' LegLength has no single meaning. Depending on the routine it is a pivot-to-hem length for
    ''' LinePT, the height of the scallop run, the depth of the first tier, or the leftover waist
    ''' width that the ten-gored split divides.
    ''' </summary>
    Private LegLength As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    ''' <summary>
    ''' FExtension and BExtension come from GetExtensions and give the X distance of a closure
    ''' extension edge from the center line. Wrap styles replace FExtension, and the skirt branches
    ''' of the back routines set both to zero.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    ''' <summary>
    ''' HemAllowance is set in the seam routines and read wherever an allowance line is drawn below
    ''' the hem. Because it is a module field, a call in which no branch assigns it keeps the value
    ''' left by the previous call; for example, a back Wrap with SeamAll zero assigns nothing.
    ''' </summary>
    Private HemAllowance As Double
    Private SideFrontHip As Point2d
    Private SideFrontHem As Point2d
    ''' <summary>
    ''' WaistRightDart and WaistLeftDart are the waist ends of gore seams. In the plain gored
    ''' routines both hold the same point, so the two panels share one seam. In the ten-gored
    ''' routines they are two different seam points across the waist.
    ''' </summary>
    Private WaistRightDart As Point2d
    Private WaistLeftDart As Point2d
    ''' <summary>
    ''' bReturnVal only receives the result of gActiveCAD.Last. That call is made so that glEHandle0
    ''' refers to the entity just drawn, which the following line tags with XData.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws the center-front edge of the front skirt piece and its closure features, and sets
    ''' CfWaistPt.Y and HemAllowance for later steps. The ByRef parameters CfWaistPt and CfHem hide
    ''' the module fields of the same names, so every use of those names in this method means the
    ''' caller's points. CfHem is read but never assigned here, so it must already hold the hem
    ''' point.
    ''' </summary>
    Friend Sub NEWDropSkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)

        Dim PleatWidth As Double = 0.0
        Dim ButtonExt As Double = 0.0

        ' ButtonExt adds to the wrap overlap: 0.25 for buttons narrower than 0.75 and 0.5
        ' otherwise, so ButtonWidth 1 gives 0.5. The two tests are exclusive, so exactly one of
        ' them applies.
        If udtSetting.ButtonWidth < 0.75 Then ButtonExt = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ButtonExt = 0.5

        ' GetExtensions writes the default extensions into the module fields first, so the Wrap
        ' branches below can override FExtension afterwards.
        Call GetExtensions(FExtension, BExtension)

        PleatWidth = udtSetting.PleatWidth

        ' The front center line is fixed at X = 0. Y starts at 0 and becomes FinLength for ULength
        ' 1 to 3; the garment-type block further down may set it again.
        CfWaistPt.X = 0.0
        CfWaistPt.Y = 0.0

        Select Case udtStyle.ULength
            Case 1, 2, 3
                CfWaistPt.Y = udtSetting.FinLength
        End Select

        ' HemAllowance is chosen as follows. A cut-on train, or any HemShape other than 1, takes
        ' SeamAll. HemShape 1 takes udtDefault.SeamAll when a hemline treatment is chosen, takes
        ' SeamAll for a scarf hem with no flare depth, and takes HemWidth in every other case.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        Else
            Select Case udtStyle.HemShape
                Case 1
                    If udtStyle.HemlineTreatment > 0 Then
                        HemAllowance = udtDefault.SeamAll
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Scarf Hem"
                                If udtSetting.FlareDepth = 0 Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If
                            Case Else
                                HemAllowance = udtSetting.HemWidth
                        End Select
                    End If
                Case Else
                    HemAllowance = udtSetting.SeamAll
            End Select
        End If

        ' For dresses the lower closure is copied from the upper one, except that UClosure 10 and
        ' 11 both map to 1. This writes to the shared udtStyle, so every later routine sees the
        ' new LClosure.
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.UClosure
                    Case 10, 11
                        udtStyle.LClosure = 1
                    Case Else
                        udtStyle.LClosure = udtStyle.UClosure
                End Select

                ' For dresses ULength decides where the skirt waist sits. ULength 4 uses the front
                ' waist style, 3 uses the plain drop depth, and 1 and 2 use FinLength, less the
                ' yoke depth for yoked styles.
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                ' A wrap front overlaps by BustPoint minus 1, plus half the button
                                ' width, plus ButtonExt; BustPoint 4 with ButtonWidth 1 gives 4 -
                                ' 1 + 0.5 + 0.5 = 4. The back gets no extension. The same values
                                ' go to gdFHemlineExt and gdBHemlineExt, which the hem totals add
                                ' later.
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                gdBHemlineExt = 0.0
                        End Select

                        ' The front waist Y lies HipDepth minus RaiseWaist below the reference.
                        ' Style 2 raises it by CfWaistDepth and style 3 lowers it by CfWaistDepth;
                        ' HipDepth 8, RaiseWaist 1 and CfWaistDepth 2 give -7, -5 and -9 for
                        ' styles 1, 2 and 3. Any other style value keeps the FinLength set
                        ' earlier.
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                            Case 3
                                CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                        End Select
                        ' A waist at or above zero is pulled down to -0.5. For example, HipDepth
                        ' 2, RaiseWaist 1 and CfWaistDepth 2 with style 2 give +1, which becomes
                        ' -0.5.
                        If CfWaistPt.Y >= 0.0 Then CfWaistPt.Y = -0.5
                    ' ULength 3 ignores FWaistStyle and always uses the plain drop depth. It
                    ' handles a wrap the same way as the other lengths.
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                gdBHemlineExt = 0.0
                        End Select
                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Wrap"
                                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                BExtension = 0.0
                                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonExt)
                                gdBHemlineExt = 0.0
                            Case "Yoked"
                                ' A yoked skirt starts below its yoke, so the waist line drops
                                ' LYokeDepth from FinLength.
                                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                CfWaistPt.Y = udtSetting.FinLength
                        End Select
                End Select
            Case gtSkirt
                ' Skirts always start below the lower yoke depth, whatever the style.
                CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

        ' Everything drawn below goes on the lower-front layer with the lower-front color.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        Select Case udtStyleText.LStyle
            Case "Wrap"
                ' Wrap: a waist line runs from the center line out to the extension edge at
                ' FExtension. The wrap edge is then drawn in the chosen shape between waist and
                ' hem.
                dpP0.X = CfHem.X
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                Call AddLineBP(dpP0, dpP1)

                ' A petal wrap has no center-front line. Its curved edge runs from the waist
                ' corner straight to the side hem.
                If udtStyleText.SkirtWrapShape <> "Petal" Then
                    dpP0.X = CfHem.X
                    dpP0.Y = CfWaistPt.Y
                    Call DrawCF(dpP0, CfHem)
                End If

                ' The wrap shape decides only the outer edge; the waist line above is shared by
                ' every shape.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        ' HemShape 3 and 5 get a plain line along the hem; every other shape uses
                        ' DrawHemline.
                        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                            Call AddLineBP(CfHem, dpP1)
                        Else
                            Call DrawHemline(CfHem, dpP1)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                    Case "Diagonal"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = 0.0
                        dpP1.Y = CfHem.Y
                        Call AddLineBP(dpP0, dpP1)
                    Case "Rounded"
                        ' Rounded: the extension edge stops 3 above the hem. An arc through a
                        ' point 2.75 above the hem then ends at the center line on the hem,
                        ' turning the corner.
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 3
                        Call AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 2.75
                        dpP2.X = 0.0
                        dpP2.Y = CfHem.Y
                        Call AddArcBP(dpP0, dpP1, dpP2)
                    Case "Curved"
                        ' Curved: a single arc runs from the waist corner, through a point 0.25
                        ' below it, to the center hem at X 0, so the whole edge is one curve.
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        dpP2.X = 0.0
                        dpP2.Y = CfHem.Y
                        Call AddArcBP(dpP0, dpP1, dpP2)
                    Case "Petal"
                        ' Petal: the arc ends at the module field FSideHem, not at a parameter, so
                        ' that field must already hold this piece's side hem when the method runs.
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        Call AddArcBP(dpP0, dpP1, FSideHem)
                    Case "Scalloped"
                        Dim InDepth As Double = 0.0

                        ' Scalloped: the edge is split into ten arcs, each InDepth tall and
                        ' bulging 0.5 past FExtension. A waist-to-hem LegLength of 25 gives
                        ' InDepth 2.5. Each arc runs from dpP0, through a point 1.25 lower, to a
                        ' point 2.5 lower.
                        LegLength = LINELENGTH(CfWaistPt, CfHem)
                        InDepth = LegLength / 10
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y

                        For I As Integer = 1 To 10
                            dpP1.X = FExtension + 0.5
                            dpP1.Y = dpP0.Y - (InDepth / 2)
                            dpP2.X = FExtension
                            dpP2.Y = dpP0.Y - InDepth
                            Call AddArcBP(dpP0, dpP1, dpP2)
                            ' dpP0 steps down by one scallop height on each pass, so after ten
                            ' passes it has covered the full waist-to-hem length.
                            dpP0.Y = dpP0.Y - InDepth
                        Next
                        ' A hem line from the center line out to the scalloped edge closes the
                        ' piece.
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        Call AddLineBP(CfHem, dpP0)
                End Select


                ' Only a straight wrap edge on a straight hem with no treatment gets the corner
                ' hem allowance. It is a vertical line SeamAll past the extension edge, plus a
                ' horizontal line HemAllowance below the hem running from the center line to that
                ' corner.
                If udtStyleText.HemShape = "Straight" Then
                    If udtStyle.HemlineTreatment = 0 Then
                        If udtSetting.SeamAll > 0.0 Then
                            If udtStyleText.SkirtWrapShape = "Straight" Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                End If
            Case Else
                ' For non-wrap styles LClosure decides the center front. Codes 0, 1 and 6 draw a
                ' fold or box pleat; 3, 4, 5, 8, 13 and 12 draw an extension rectangle out to
                ' FExtension; 2, 9 and 14 draw a plain seam line. Other codes draw no center edge.
                Select Case udtStyle.LClosure
                    Case 0, 1, 6
                        ' Box pleat: a second vertical line is drawn at X = PleatWidth, the waist
                        ' is extended out to it, and a hem line runs to a point CfExtension below
                        ' the hem at the pleat edge.
                        If udtStyle.CFBoxPleat Then
                            dpP0.X = CfHem.X
                            dpP0.Y = CfWaistPt.Y
                            Call DrawCF(dpP0, CfHem)
                            dpP0.X = PleatWidth
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = PleatWidth
                            dpP1.Y = CfHem.Y
                            Call AddLineBP(dpP0, dpP1)
                            dpP1.X = PleatWidth
                            dpP1.Y = CfWaistPt.Y
                            Call AddLineBP(CfWaistPt, dpP1)
                            dpP1.X = PleatWidth
                            dpP1.Y = CfHem.Y - udtSetting.CfExtension
                            ' A hemline treatment other than godets gets a plain pleat hem line;
                            ' godets and no treatment use DrawHemline.
                            If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                Call AddLineBP(CfHem, dpP1)
                            Else
                                Call DrawHemline(CfHem, dpP1)
                            End If
                        End If

                        ' Without a box pleat the center front is normally cut on the fold. The CF
                        ' line is tagged as a mirror line, a place-on-fold label goes 2 above the
                        ' hem, and a short line marks the allowance above the waist. Straight and
                        ' flared gored styles with 2 or 4 gores get a plain seam line at center
                        ' front instead.
                        If udtStyle.CFBoxPleat = False Then
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored", "Flared Gored"
                                    Select Case udtStyle.NumGores
                                        Case 1, 3
                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfWaistPt.Y
                                            Call DrawCF(dpP0, CfHem)
                                            ' gActiveCAD.Last picks up the CF line just drawn, so
                                            ' SetMirrorLineXData tags that entity and not an
                                            ' earlier one.
                                            bReturnVal = gActiveCAD.Last(glEHandle0)
                                            Call SetMirrorLineXData(glEHandle0)

                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfHem.Y + 2
                                            Call DrawPlaceOnFoldText(dpP0, gdRAngle)

                                            dpP1.X = 0.0
                                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                            Call DrawHemlineSeam(CfWaistPt, dpP1)

                                        ' Seamed gored fronts use a plain line, so no mirror tag
                                        ' or fold label is added.
                                        Case 2, 4
                                            dpP0.X = CfHem.X
                                            dpP0.Y = CfWaistPt.Y
                                            Call AddLineBP(dpP0, CfHem)
                                    End Select
                                Case Else
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfWaistPt.Y
                                    Call DrawCF(dpP0, CfHem)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)

                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y + 2
                                    Call DrawPlaceOnFoldText(dpP0, gdRAngle)

                                    dpP1.X = 0.0
                                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                    Call DrawHemlineSeam(CfWaistPt, dpP1)
                            End Select
                        End If

                        ' Center-front seam allowance features are drawn only when SeamAll is
                        ' positive.
                        If udtSetting.SeamAll > 0.0 Then
                            If udtStyle.CFBoxPleat Then ' Box Pleat
                                If udtStyleText.HemlineTreatment = "None" Then
                                    ' On a box pleat with no hemline treatment, the allowance
                                    ' corner sits SeamAll beyond the pleat edge and CfExtension
                                    ' plus HemAllowance below the hem.
                                    dpP0.X = PleatWidth + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = PleatWidth + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    Call DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    dpP1.X = PleatWidth + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + HemAllowance)
                                    Call DrawHemlineSeam(dpP0, dpP1)
                                End If
                            Else ' Front Gored, not box pleated.
                                Select Case udtStyleText.LStyle
                                    Case "Straight Gored", "Flared Gored"
                                        Select Case udtStyle.NumGores
                                            Case 1, 3
                                                ' Folded gored fronts (1 or 3 gores) draw one
                                                ' vertical allowance line on the center line. It is
                                                ' CfExtension plus SeamAll deep with a treatment
                                                ' other than godets, and HemAllowance deep
                                                ' otherwise.
                                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                                    dpP1.X = 0.0
                                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                                    Call DrawHemlineSeam(CfHem, dpP1)
                                                Else
                                                    dpP1.X = 0.0
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawHemlineSeam(CfHem, dpP1)
                                                End If
                                            ' Seamed gored fronts (2 or 4 gores) set the allowance
                                            ' corner SeamAll out from the center line. Without a
                                            ' treatment, a horizontal line closes it at
                                            ' HemAllowance below the hem.
                                            Case 2, 4
                                                If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                                    Call DrawHemlineSeam(dpP0, dpP1)
                                                Else
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawHemlineSeam(dpP0, dpP1)
                                                    dpP0.X = udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = 0.0
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    Call DrawHemlineSeam(dpP0, dpP1)
                                                End If
                                        End Select
                                    ' All other non-gored styles follow the folded rule: a single
                                    ' vertical allowance line on the center line.
                                    Case Else
                                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                            dpP1.X = 0.0
                                            dpP1.Y = CfHem.Y - (udtSetting.CfExtension + udtSetting.SeamAll)
                                            Call DrawHemlineSeam(CfHem, dpP1)
                                        Else
                                            dpP1.X = 0.0
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            Call DrawHemlineSeam(CfHem, dpP1)
                                        End If
                                End Select
                            End If
                        End If

                    Case 3, 4, 5, 8, 13
                        ' Extension closures draw a rectangle beside the center: the CF line, a
                        ' waist line out to FExtension, a hem line out to FExtension, and the
                        ' extension edge back up to the waist.
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        Call DrawCF(dpP0, CfHem)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y

                        ' DrawHemline is used only for HemShape 1 with no hemline treatment; every
                        ' other case draws a plain line.
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case udtStyle.HemShape
                                Case 1
                                    Call DrawHemline(CfHem, dpP1)
                                Case Else
                                    Call AddLineBP(CfHem, dpP1)
                            End Select
                        Else
                            Call AddLineBP(CfHem, dpP1)
                        End If
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                        ' The corner hem allowance is added only for a straight hem with no
                        ' treatment and a positive SeamAll.
                        If udtStyleText.HemShape = "Straight" Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                If udtSetting.SeamAll > 0.0 Then
                                    dpP0.X = FExtension + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.X = CfHem.X
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    Call DrawHemlineSeam(dpP0, dpP1)
                                End If
                            End If
                        End If
                    Case 2, 9, 14
                        ' A plain center seam is drawn with AddLineBP rather than DrawCF, so it is
                        ' neither tagged nor labelled as a fold.
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, CfHem)

                        If udtStyleText.HemShape = "Straight" Then
                            If udtSetting.SeamAll > 0.0 Then
                                ' The allowance corner still uses FExtension here, so its vertical
                                ' line sits FExtension plus SeamAll from the center.
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                Call DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                        ' A front kick pleat is drawn from the hem level only when one is
                        ' requested.
                        If udtStyle.FKickPleat Then
                            Call DrawFrontKickPleat(CfHem.Y)
                        End If
                    Case 12
                        ' Closure 12 draws the same extension rectangle as 3, 4, 5, 8 and 13. It
                        ' differs in always using DrawHemline and in adding the allowance corner
                        ' whenever SeamAll is positive, whatever the hem shape or treatment.
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        Call DrawCF(dpP0, CfHem)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        Call DrawHemline(CfHem, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        Call AddLineBP(dpP0, dpP1)
                        If udtSetting.SeamAll > 0.0 Then
                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
        End Select

        ' Wrap fronts other than the straight shape also get a facing, built from the waist, the
        ' hem, the side hem and the extension.
        If udtStyleText.LStyle = "Wrap" And udtStyleText.SkirtWrapShape <> "Straight" Then
            Call SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
        End If

        ' The lower-front layer and color are set again before returning, so the caller continues
        ' on that layer even if a helper above changed it.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub

    ''' <summary>
    ''' Draws the center-back edge of the back skirt piece. Dresses are handed whole to
    ''' DressDropSkirtBackSeams. For skirts, the center back is placed at X = -gdBodyWidth,
    ''' HemAllowance is chosen, and the edge is drawn according to LClosure.
    ''' </summary>
    Friend Sub NEWDropSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)

        If giGarmentType = gtDress Then
            Call DressDropSkirtBackSeams(CbWaistPt, CbHem)
        Else
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)

            Call GetExtensions(FExtension, BExtension)
            ' Center back lies at X = -gdBodyWidth, and the back piece extends toward less
            ' negative X, with its side at -(gdBodyWidth - BHip).
            CbWaistPt.X = -gdBodyWidth
            Dim PleatWidth As Double = udtSetting.PleatWidth
            ' The waist starts at FinLength for ULength 1 to 3. The garment-type block then
            ' settles the final value.
            Select Case udtStyle.ULength
                Case 1, 2, 3
                    CbWaistPt.Y = udtSetting.FinLength
            End Select
            Select Case giGarmentType
                Case gtDress
                    Select Case udtStyle.UClosure
                        Case 10, 11
                            udtStyle.LClosure = 1
                        Case Else
                            udtStyle.LClosure = udtStyle.UClosure
                    End Select

                    Select Case udtStyle.ULength
                        Case 1, 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                                Case Else
                                    CbWaistPt.Y = udtSetting.FinLength
                            End Select
                        Case 3
                            Call GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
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
                Case gtSkirt
                    ' Skirts zero both extensions and start below the lower yoke, which overrides
                    ' the FinLength set above.
                    FExtension = 0.0
                    BExtension = 0.0
                    CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
            End Select

            ' Back HemAllowance rules: a straight wrap takes HemWidth and other wraps take
            ' SeamAll, both only when SeamAll is positive. Non-wrap styles with a hemline
            ' treatment take SeamAll, and the remaining styles follow the same rules as the front
            ' routine.
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Straight"
                            If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.HemWidth
                        Case Else
                            If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.SeamAll
                    End Select
                Case Else
                    If udtStyle.HemlineTreatment > 0 Then
                        If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.SeamAll
                    Else
                        If udtStyleText.TrainStyle = "Cut On" Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyle.HemShape
                                Case 1
                                    If udtStyle.HemlineTreatment > 0 Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        Select Case udtStyleText.LStyle
                                            Case "Scarf Hem"
                                                If udtSetting.FlareDepth = 0 Then
                                                    HemAllowance = udtSetting.SeamAll
                                                Else
                                                    HemAllowance = udtSetting.HemWidth
                                                End If
                                            Case Else
                                                HemAllowance = udtSetting.HemWidth
                                        End Select
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.SeamAll
                            End Select
                        End If
                    End If
            End Select

            ' Back closure codes: 0, 3, 4, 5, 6, 8, 12 and 13 draw a fold or box pleat at center
            ' back; 1 draws a plain seam with an optional kick pleat; 2, 9 and 14 draw the CB line
            ' with an optional box pleat.
            Select Case udtStyle.LClosure
                Case 0, 3, 4, 5, 6, 8, 12, 13
                    If udtStyle.CbBoxPleat Then ' Box Pleat
                        ' The back box pleat lies PleatWidth further from the piece, at
                        ' -(gdBodyWidth + PleatWidth), mirroring the front pleat at +PleatWidth.
                        dpP0.X = -(gdBodyWidth + PleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbHem.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbWaistPt.Y
                        Call AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = -(gdBodyWidth + PleatWidth)
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension
                        If udtStyle.HemlineTreatment > 0 Then
                            Call AddLineBP(CbHem, dpP1)
                        Else
                            Call DrawHemline(CbHem, dpP1)
                        End If
                    End If
                    Select Case udtStyleText.LStyle
                        Case "Straight Gored", "Flared Gored"
                            Select Case udtStyle.NumGores
                                Case 1, 3
                                    ' A folded back tags its CB line as a mirror line and places
                                    ' the fold label 0.5 inside center back and 4 above the hem.
                                    DrawCB(CbWaistPt, CbHem)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                                    dpP0.X = -(gdBodyWidth - 0.5)
                                    dpP0.Y = CbHem.Y + 4
                                    Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                                Case 2, 4
                                    ' A seamed gored back (2 or 4 gores) gets a plain CB line with
                                    ' no tag or label.
                                    Call AddLineBP(CbWaistPt, CbHem)
                            End Select
                        Case Else
                            DrawCB(CbWaistPt, CbHem)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                            dpP0.X = -(gdBodyWidth - 0.5)
                            dpP0.Y = CbHem.Y + 4
                            Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                    End Select

                    ' The back box-pleat allowance uses HemWidth, not HemAllowance, for its depth
                    ' below CbExtension.
                    If udtSetting.SeamAll > 0.0 Then
                        If udtStyle.CbBoxPleat Then ' Box Pleat
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                Call DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                Call DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored", "Flared Gored"
                                    Select Case udtStyle.NumGores
                                        Case 1, 3
                                            ' On the fold, a short CB segment reaching SeamAll
                                            ' above the waist marks the waist allowance.
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            Call DrawCB(CbWaistPt, dpP1)
                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                            Else
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                        ' A seamed back places its allowance corner SeamAll
                                        ' outside center back, at CbWaistPt.X - SeamAll.
                                        Case 2, 4

                                            If udtStyle.HemlineTreatment > 0 Then
                                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                            Else
                                                dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP0.Y = CbHem.Y
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                                dpP0.X = CbWaistPt.X
                                                dpP0.Y = CbHem.Y - udtSetting.HemWidth
                                                dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                                dpP1.Y = CbHem.Y - udtSetting.HemWidth
                                                Call DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                    End Select
                                Case Else
                                    ' With a cut-on train, this branch draws no CB allowance
                                    ' lines.
                                    If udtStyleText.TrainStyle <> "Cut On" Then
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        Call DrawCB(CbWaistPt, dpP1)
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    End If
                            End Select
                        End If
                    End If
                Case 1
                    ' Closure 1 is a plain CB seam. Its hem allowance corner sits BExtension plus
                    ' SeamAll outside CbHem.X; CbHem.X -20, BExtension 1 and SeamAll 0.625 give
                    ' -21.625.
                    Call AddLineBP(CbWaistPt, CbHem)
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(CbHem.Y)
                    End If
                    If udtSetting.SeamAll > 0.0 Then
                        dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                Case 2, 9, 14
                    ' Closures 2, 9 and 14 draw the CB line and an optional box pleat. Without the
                    ' pleat, the allowances are two short CB segments: SeamAll above the waist and
                    ' HemAllowance below the hem.
                    DrawCB(CbWaistPt, CbHem)
                    If udtStyle.CbBoxPleat Then ' Box Pleat
                        dpP0.X = CbWaistPt.X - PleatWidth
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = CbHem.Y
                        Call AddLineBP(dpP0, dpP1)
                        dpP1.X = CbWaistPt.X - PleatWidth
                        dpP1.Y = CbWaistPt.Y
                        Call AddLineBP(CbWaistPt, dpP1)
                        dpP1.X = CbWaistPt.X - PleatWidth
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension

                        If udtStyle.HemlineTreatment > 0 Then
                            Call AddLineBP(CbHem, dpP1)
                        Else
                            Call DrawHemline(CbHem, dpP1)
                        End If
                    End If
                    If udtSetting.SeamAll > 0.0 Then
                        If udtStyle.CbBoxPleat Then ' Box Pleat
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                Call DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - (udtSetting.CbExtension + udtSetting.HemWidth)
                                Call DrawHemlineSeam(dpP0, dpP1)
                            End If
                        Else
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            Call DrawCB(CbWaistPt, dpP1)
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            Call DrawCB(CbHem, dpP1)
                        End If
                    End If
            End Select
            ' The back layer is set again before returning.
            gActiveCAD.SetLayer(-1, lyLBack)
            gActiveCAD.SetColor(-1, colLBack)

        End If

    End Sub

    ''' <summary>
    ''' Draws the center-back edge of a dress back skirt. It sets CbWaistPt from ULength and the
    ''' back waist style, picks HemAllowance, and then draws according to BClosure rather than
    ''' LClosure. LClosure is still derived from UClosure here, for later routines.
    ''' </summary>
    Friend Sub NEWDressDropSkirtBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetExtensions(FExtension, BExtension)
        CbWaistPt.X = -gdBodyWidth
        Dim PleatWidth As Double = udtSetting.PleatWidth
        ' First pass at the waist Y: FinLength for ULength 1 and 2, and the drop depth for 3. The
        ' garment-type block below sets it again for dresses.
        Select Case udtStyle.ULength
            Case 1, 2
                CbWaistPt.Y = udtSetting.FinLength
            Case 3
                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
        End Select
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.UClosure
                    Case 10, 11
                        udtStyle.LClosure = 1
                    Case Else
                        udtStyle.LClosure = udtStyle.UClosure
                End Select

                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                CbWaistPt.Y = udtSetting.FinLength
                        End Select
                    Case 3
                        ' The value the call leaves in CbWaistPt.Y is replaced on the next line by
                        ' the drop depth. Only what the call puts in FrontFinLength is kept.
                        Call GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        Select Case udtStyle.BWaistStyle
                            Case 1
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                            Case 3
                                CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                        End Select
                        ' The same clamp as the front: a waist at or above zero becomes -0.5.
                        If CbWaistPt.Y >= 0.0 Then CbWaistPt.Y = -0.5
                End Select
            Case gtSkirt
                FExtension = 0.0
                BExtension = 0.0
                CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

        Select Case udtStyleText.LStyle
            Case "Wrap"
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.HemWidth
                    Case Else
                        If udtSetting.SeamAll > 0.0 Then HemAllowance = udtSetting.SeamAll
                End Select
            Case Else
                ' Here any HemShape other than 1 also takes SeamAll, when SeamAll is positive. So
                ' the HemWidth branch below is reached only for HemShape 1 with no hemline
                ' treatment.
                If udtStyle.HemlineTreatment > 0 Or udtStyle.HemShape <> 1 Then
                    If udtSetting.SeamAll > 0.0 Then
                        HemAllowance = udtSetting.SeamAll
                    End If
                Else
                    If udtStyleText.TrainStyle = "Cut On" Then
                        HemAllowance = udtSetting.SeamAll
                    Else
                        Select Case udtStyle.HemShape
                            Case 1
                                If udtStyle.HemlineTreatment > 0 Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    Select Case udtStyleText.LStyle
                                        Case "Scarf Hem"
                                            If udtSetting.FlareDepth = 0 Then
                                                HemAllowance = udtSetting.SeamAll
                                            Else
                                                HemAllowance = udtSetting.HemWidth
                                            End If
                                        Case Else
                                            HemAllowance = udtSetting.HemWidth
                                    End Select
                                End If
                            Case Else
                                HemAllowance = udtSetting.SeamAll
                        End Select
                    End If
                End If
        End Select

        ' BClosure 0 draws a fold or box pleat, 1 a plain seam, and 3 and 4 an extension
        ' rectangle. Other values draw nothing in this routine.
        Select Case udtStyle.BClosure
            Case 0
                If udtStyle.CbBoxPleat Then ' Box Pleat
                    dpP0.X = -(gdBodyWidth + PleatWidth)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbHem.Y
                    Call AddLineBP(dpP0, dpP1)
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbWaistPt.Y
                    Call AddLineBP(CbWaistPt, dpP1)
                    dpP1.X = -(gdBodyWidth + PleatWidth)
                    dpP1.Y = CbHem.Y - udtSetting.CbExtension
                    If udtStyle.HemlineTreatment > 0 Then
                        Call AddLineBP(CbHem, dpP1)
                    Else
                        Call DrawHemline(CbHem, dpP1)
                    End If
                End If
                Select Case udtStyleText.LStyle
                    Case "Straight Gored", "Flared Gored"
                        Select Case udtStyle.NumGores
                            Case 1, 3
                                DrawCB(CbWaistPt, CbHem)
                                ' The CB line is tagged as a mirror line only when there is no box
                                ' pleat; the fold label is placed in both cases.
                                If udtStyle.CbBoxPleat = False Then
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                                End If
                                dpP0.X = -(gdBodyWidth - 0.5)
                                dpP0.Y = CbHem.Y + 4
                                Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                            Case 2, 4
                                Call AddLineBP(CbWaistPt, CbHem)
                        End Select
                    Case Else
                        DrawCB(CbWaistPt, CbHem)
                        If udtStyle.CbBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                        dpP0.X = -(gdBodyWidth - 0.5)
                        dpP0.Y = CbHem.Y + 4
                        Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                End Select

                ' Allowance features follow the same layout as the skirt routine, except that the
                ' box-pleat depth uses HemAllowance.
                If udtSetting.SeamAll > 0.0 Then
                    If udtStyle.CbBoxPleat Then ' Box Pleat
                        If udtStyleText.HemlineTreatment = "None" Then
                            dpP0.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP0.Y = CbHem.Y
                            dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
                            Call DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
                            dpP1.X = -(gdBodyWidth + PleatWidth + udtSetting.SeamAll)
                            dpP1.Y = CbHem.Y - (udtSetting.CbExtension + HemAllowance)
                            Call DrawHemlineSeam(dpP0, dpP1)
                        End If
                    Else
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored", "Flared Gored"
                                Select Case udtStyle.NumGores
                                    Case 1, 3
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        ' This branch draws the waist allowance mark with
                                        ' DrawHemlineSeam, where the other fold branches use
                                        ' DrawCB.
                                        Call DrawHemlineSeam(CbWaistPt, dpP1)
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                    Case 2, 4
                                        If udtStyle.HemlineTreatment > 0 Then
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        Else
                                            dpP0.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            dpP1.X = CbWaistPt.X - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            Call DrawHemlineSeam(dpP0, dpP1)
                                        End If
                                End Select
                            Case Else
                                If udtStyleText.TrainStyle <> "Cut On" Then
                                    dpP1.X = CbWaistPt.X
                                    dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    Call DrawCB(CbWaistPt, dpP1)
                                    If udtStyle.HemlineTreatment > 0 Then
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                        Call DrawHemlineSeam(dpP0, dpP1)
                                    Else
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbHem.Y
                                        dpP1.X = CbWaistPt.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        Call DrawHemlineSeam(dpP0, dpP1)
                                    End If
                                End If
                        End Select
                    End If
                End If
            Case 1
                ' TrainStyle 1 suppresses the CB seam line and its hem allowance; the kick pleat
                ' is still drawn when requested.
                If udtStyle.TrainStyle <> 1 Then AddLineBP(CbWaistPt, CbHem)
                If udtStyle.BKickPleat Then DrawBackKickPleat(CbHem.Y)
                If udtStyle.TrainStyle <> 1 Then
                    If udtSetting.SeamAll > 0.0 Then
                        dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            Case 3, 4
                ' Closures 3 and 4 draw the CB line plus a rectangle reaching BExtension beyond
                ' center back, at -(gdBodyWidth + BExtension). DrawHemline runs along its hem, and
                ' the allowance corner sits SeamAll beyond that.
                DrawCB(CbWaistPt, CbHem)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbWaistPt.Y
                dpP1.X = CbHem.X
                dpP1.Y = CbWaistPt.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                Call DrawHemline(dpP0, CbHem)
                If udtSetting.SeamAll > 0.0 Then
                    dpP0.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

    End Sub

    ''' <summary>
    ''' Straight skirt front. It computes the hip width, side waist and hip points and the hemline,
    ''' then draws the center-front edge, the side seam, the hem shape and the label, then the
    ''' allowances, and finally the back piece.
    ''' </summary>
    Friend Sub NEWDropSkirtStraightFront()

        ' ===== Calculations
        Call GetHip(FHip, BHip)
        ' GetHip runs first, so FHip and BHip are set before the side waist and hip points are
        ' placed.
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)

        ' The hemline call supplies CfHem and FSideHem. DropSkirtFrontSeams is then given CfHem,
        ' so the hemline must be computed first.
        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Call DropSkirtFrontSeams(CfWaistPt, CfHem)

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        Call AddLineBP(CfWaistPt, FSideWaist)
        ' A filled rectangle marks the side waist point.
        Call FilledRectangleMarking(FSideWaist)

        ' A side box pleat replaces the plain side seam between waist and hem.
        If udtStyle.SsBoxPleat Then
            Call DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            Call AddLineBP(FSideWaist, FSideHem)
        End If

        ' A cut-on train replaces the usual hem shape routine.
        Select Case udtStyleText.TrainStyle
            Case "Cut On" : Call CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else : Call SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        ' The label sits 4 left of center front and 4 below the waist.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then
            ' AddSeams receives True as its third argument here; the gathered and plain gored
            ' routines pass False.
            Call AddSeams(lyLFront, colLFront, True)
        End If

        ' The back piece is drawn only after the whole front is finished.
        Call DropSkirtStraightBack()
    End Sub

    ''' <summary>
    ''' Straight back: the same sequence as the front, on the back layers, using
    ''' NEWGetDropBackWaistHip and NEWDropSkirtBackSeams, after which the back piece is moved aside.
    ''' </summary>
    Friend Sub NEWDropSkirtStraightBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetHip(FHip, BHip)
        Call NEWGetDropBackWaistHip(BSideWaist, BSideHip)

        ' The back hemline needs BSideHip from the waist-hip step, and NEWDropSkirtBackSeams then
        ' needs CbHem.
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call NEWDropSkirtBackSeams(CbWaistPt, CbHem)

        Call AddLineBP(CbWaistPt, BSideWaist)
        ' A draped yoke marks the CB waist instead of the side waist, and that marking is tagged
        ' with do-not-copy XData.
        Select Case udtStyleText.LStyle
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped" : Call FilledRectangleMarking(CbWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        Call SetDoNotCopyXData(glEHandle0)
                    Case Else : Call FilledRectangleMarking(BSideWaist)
                End Select
            Case Else
                Call FilledRectangleMarking(BSideWaist)
        End Select

        ' As on the front, a side box pleat replaces the plain side seam.
        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            Call AddLineBP(BSideWaist, BSideHem)
        End If

        Select Case udtStyleText.TrainStyle
            Case "Cut On" : Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else : Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack)
        End If

        ' Only the piece name differs between the yoke cases. Both place the label and then move
        ' the back by the offset from GetSeparatePiecesBackOffset.
        Select Case udtStyleText.LStyle
            Case "Yoked"
                Select Case udtStyleText.LYoke
                    Case "Draped" : gsPieceName = "Draped Left Back"
                    Case Else : gsPieceName = "Skirt Back"
                End Select
                ' The label goes 2 inside center back and 4 below the waist. dpP0 is then reused
                ' as the move offset.
                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                Call DrawText(dpP0, lyLBack)
                Call GetSeparatePiecesBackOffset(dpP0)
                Call SeparatePieces(lyLBack, dpP0)
            Case Else
                gsPieceName = "Skirt Back"
                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                Call DrawText(dpP0, lyLBack)
                Call GetSeparatePiecesBackOffset(dpP0)
                Call SeparatePieces(lyLBack, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Flared front: like the straight front, except that the side seam is swung outward by the hem
    ''' flare about a pivot, and the hem is drawn as a curve.
    ''' </summary>
    Friend Sub NEWDropSkirtFlared()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        ' ===== Calculations
        Call GetHip(FHip, BHip)
        Call GetDropFrontWaistHip(FSideWaist, FSideHip)

        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Call DropSkirtFrontSeams(CfWaistPt, CfHem)

        Call AddLineBP(CfWaistPt, FSideWaist)
        Call FilledRectangleMarking(FSideWaist)

        ' dAngle is the angle INCHtoRAD gives for HemFlare along the side seam from FSideWaist to
        ' FSideHem.
        dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)

        ' With no flare depth the pivot is the side waist itself. Otherwise the seam hangs
        ' straight for FlareDepth before flaring; a side waist at Y -7 with FlareDepth 4 puts the
        ' pivot at -11.
        If udtSetting.FlareDepth = 0 Then
            FSidePivot.X = FSideWaist.X
            FSidePivot.Y = FSideWaist.Y
            LegLength = LINELENGTH(FSidePivot, FSideHem)
            ' LinePT rewrites FSideHem from the pivot, using the current pivot-to-hem length and
            ' -dAngle. Every later step uses this flared FSideHem.
            Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FSidePivot, FSideHem)
        Else
            FSidePivot.X = FSideWaist.X
            FSidePivot.Y = FSideWaist.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(FSidePivot, FSideHem)
            Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FSideWaist, FSidePivot)
            Call AddLineBP(FSidePivot, FSideHem)
        End If

        ' The hem curve runs from CfHem, through a point 3 toward the side at hem level, to the
        ' flared side hem. The same three points give the arc length stored in gdFHemline, plus
        ' any wrap extension.
        dpP1.X = CfHem.X - 3
        dpP1.Y = CfHem.Y
        Call DrawHemlineCurve(CfHem, dpP1, FSideHem)
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

        If udtSetting.SeamAll > 0.0 Then
            ' The allowance is built off the flared side seam. LinePT sets P0 and P1 at right
            ' angles to it, near the pivot and at the hem. Locate then places P0 and P2 using
            ' -HemWidth, and a curve through a point 3 in from center front, at HemWidth below the
            ' hem, joins P2 to the center line.
            Call Locate(FSidePivot, FSideHem, udtSetting.SeamAll, P0)
            Call LinePT(FSidePivot, P0, udtSetting.SeamAll, -gdRAngle, P0)

            Call Locate(FSideHem, FSidePivot, udtSetting.SeamAll, P1)
            Call LinePT(FSideHem, P1, udtSetting.SeamAll, gdRAngle, P1)
            Call Locate(P1, P0, -udtSetting.HemWidth, P0)
            Call Locate(FSideHem, FSidePivot, -udtSetting.HemWidth, P2)
            Call DrawHemlineSeam(P0, P1)

            dpP2.X = CfHem.X
            dpP2.Y = CfHem.Y - udtSetting.HemWidth
            dpP1.X = CfHem.X - 3
            dpP1.Y = CfHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeamCurve(P2, dpP1, dpP2)
            Call DrawHemlineSeam(P2, P0)
        End If

        ' The label sits 4 left of center and 2 below the waist.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, lyLFront)
        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLFront, colLFront, True)
        End If

        ' DropSkirtFlaredBack draws the back after the front is finished.
        Call DropSkirtFlaredBack()

    End Sub

    ''' <summary>
    ''' Flared back: mirrors the flared front on the back layers. The side seam swings by +dAngle,
    ''' and the hem curve's middle point sits 3 to the right of CbHem, because the back side lies
    ''' right of center back.
    ''' </summary>
    Friend Sub NEWDropSkirtFlaredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetHip(FHip, BHip)
        ' The back flared routine uses GetDropBackWaistHip and DropSkirtBackSeams, where the
        ' straight back uses the NEW versions.
        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        Call AddLineBP(CbWaistPt, BSideWaist)
        Call FilledRectangleMarking(BSideWaist)

        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

        ' The pivot rule is the same as on the front: the waist point, or FlareDepth below it.
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideWaist, BSidePivot)
            Call AddLineBP(BSidePivot, BSideHem)
        End If

        dpP1.X = CbHem.X + 3
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        ' gdBHemline is the back hem arc plus the back hemline extension.
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then
            Call Locate(BSidePivot, BSideHem, udtSetting.SeamAll, P0)
            ' The right-angle offsets use the opposite signs from the front, because the back
            ' piece is mirrored.
            Call LinePT(BSidePivot, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call Locate(BSideHem, BSidePivot, udtSetting.SeamAll, P1)
            Call LinePT(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, P1)
            Call Locate(P1, P0, -udtSetting.HemWidth, P0)
            Call Locate(BSideHem, BSidePivot, -udtSetting.HemWidth, P2)
            Call DrawHemlineSeam(P0, P1)
            dpP2.X = CbHem.X
            dpP2.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = CbHem.X + 3
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeamCurve(P2, dpP1, dpP2)
            Call DrawHemlineSeam(P2, P0)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"

        Call DrawText(dpP0, lyLBack)
        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack, True)
        End If
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Gathered front: the piece is a plain rectangle whose width is SkirtGathers times FHip,
    ''' running from the center line to the side, with no flare or side shaping.
    ''' </summary>
    Friend Sub NEWDropSkirtGathered()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        ' This routine skips the waist-hip step. The hemline call reads whatever FSideHip already
        ' holds in the module field.
        Call GetHip(FHip, BHip)

        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Call DropSkirtFrontSeams(CfWaistPt, CfHem)

        ' SkirtGathers 2 and FHip 10 put the side at X -20. The side waist Y is the drop depth
        ' -(HipDepth - RaiseWaist), and FSideHem keeps its Y from the hemline calculation.
        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
        FSideHem.X = -(udtSetting.SkirtGathers * FHip)

        Call AddLineBP(FSideWaist, CfWaistPt)
        Call FilledRectangleMarking(FSideWaist)

        Call AddLineBP(FSideWaist, FSideHem)

        Select Case udtStyleText.TrainStyle
            Case "Cut On" : Call CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else : Call SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        ' The label sits 4 left of center and 2 above the side hem.
        dpP0.X = -4
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Front"

        Call DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLFront, colLFront, False)
        End If

        Call DropSkirtGatheredBack()

    End Sub

    ''' <summary>
    ''' Gathered back: the side lies SkirtGathers times BHip to the right of center back.
    ''' gdBodyWidth 20, SkirtGathers 2 and BHip 9 give -(20 - 18) = -2.
    ''' </summary>
    Friend Sub NEWDropSkirtGatheredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetHip(FHip, BHip)

        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)


        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))

        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))

        ' The side hem is levelled with the CB hem, so the piece stays rectangular.
        BSideHem.Y = CbHem.Y

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        Call AddLineBP(BSideWaist, CbWaistPt)
        Call FilledRectangleMarking(BSideWaist)

        Call AddLineBP(BSideWaist, BSideHem)
        Select Case udtStyleText.TrainStyle
            Case "Cut On" : Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else : Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack, False)
        End If
        ' The back is moved left by 1.5 times its gathered width; 2 times 9 gives 18, and 1.5
        ' times 18 is 27, so X -27.
        dpP0.X = -(udtSetting.SkirtGathers * BHip * 1.5)
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Gored front with one gore seam: a center front panel runs out to the seam point and a side
    ''' front panel runs from it to the side. Both panels share the seam at WaistRightDart.
    ''' </summary>
    Friend Sub NEWDropSkirtGoredFront()

        ' ===== Calculations
        Call GetHip(FHip, BHip)

        Call GetDropFrontWaistHip(FSideWaist, FSideHip)

        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Call DropSkirtFrontSeams(CfWaistPt, CfHem)


        ' With a shaped waist (FWaistStyle above 1), the seam point is found along the sloped
        ' waist line, BustPoint from center front. A straight waist puts it at X -BustPoint on the
        ' waist Y. Both dart names are set to the same point.
        If udtStyle.FWaistStyle > 1 Then
            Call Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            WaistLeftDart.X = WaistRightDart.X
            WaistLeftDart.Y = WaistRightDart.Y
        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            WaistLeftDart.X = -udtMeas.BustPoint
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        ' The panel seam hangs straight down to the hem at the seam point's X.
        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y

        ' The center front panel's waist runs from X 0 to the seam point, and a filled circle
        ' marks the seam.
        Call AddLineBP(dpP0, WaistRightDart)
        Call FilledCircleMarking(WaistRightDart)

        ' The side front panel goes on its own layer, so it can be moved apart by itself later.
        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        Call AddLineBP(WaistLeftDart, FSideWaist)
        Call FilledRectangleMarking(FSideWaist)
        Call FilledCircleMarking(WaistLeftDart)

        If udtStyle.SsBoxPleat Then
            Call DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            Call AddLineBP(FSideWaist, FSideHem)
        End If
        Select Case udtStyleText.TrainStyle
            ' A cut-on train first draws the train outline and then runs the princess hem shapes
            ' as well.
            Case "Cut On" : Call CutOnTrainPrincessFront(CfHem, FCenterHem, FSideHem)

                Call SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)

            Case Else : Call SkirtFrontPrincessHemShapes(CfHem, FCenterHem, WaistRightDart, WaistLeftDart, WaistRightDart, FSideHip, FSideHem)

        End Select

        dpP0.X = -2
        dpP0.Y = FSideHem.Y + 2

        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLFront, colLFront, False)
        End If

        ' The side front label sits 1 inside the side hip point and 2 above the hem.
        dpP0.X = FSideHip.X + 1
        dpP0.Y = FSideHem.Y + 2
        gsPieceName = "Skirt Side Front"

        Call DrawText(dpP0, lyLSFront)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLSFront, colLSFront, False)
        End If

        ' Only the side front layer is moved; the center front piece stays where it was drawn.
        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(lyLSFront, dpP0)

        Call DropSkirtGoredBack()

    End Sub

    ''' <summary>
    ''' Gored back: mirrors the gored front on the back layers, with the seam measured from center
    ''' back.
    ''' </summary>
    Friend Sub NEWDropSkirtGoredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetHip(FHip, BHip)

        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        ' The back seam point lies BTorsoDartPosition from center back: along the sloped waist for
        ' waist styles above 1, otherwise at -(gdBodyWidth - BTorsoDartPosition), so 20 and 3 give
        ' -17.
        If udtStyle.BWaistStyle > 1 Then
            Call Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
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

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        Call AddLineBP(dpP0, WaistLeftDart)
        Call FilledCircleMarking(WaistLeftDart)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        ' The side back panel runs from the seam point to the side waist, on its own layer.
        Call AddLineBP(WaistRightDart, BSideWaist)
        Call FilledRectangleMarking(BSideWaist)
        Call FilledCircleMarking(WaistRightDart)


        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            Call AddLineBP(BSideWaist, BSideHem)
        End If

        ' As on the front, a cut-on train draws the train and then the princess hem shapes.
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                Call CutOnTrainPrincessBack(CbHem, BCenterHem, BSideHem)
                Call SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
            Case Else
                Call SkirtBackPrincessHemShapes(CbHem, BCenterHem, WaistLeftDart, WaistRightDart, WaistLeftDart, BSideHip, BSideHem)
        End Select
        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack, False)
            Call AddSeams(lyLSBack, colLSBack, False)
        End If

        ' The side back label sits 2 right of the seam point and 2 above the hem.
        dpP0.X = WaistRightDart.X + 2
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"

        Call DrawText(dpP0, lyLSBack)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"

        Call DrawText(dpP0, lyLBack)
        ' The side back is moved by the back offset, and then the back by an X offset 3 less, with
        ' Y set to zero.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLSBack, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub
    ''' <summary>
    ''' Flared gored front: the gored front with both edges of the gore seam and the outer side seam
    ''' swung by the flare. Any exception is caught and reported.
    ''' </summary>
    Friend Sub NEWDropSkirtFlaredGoredFront()

        Try

            ' ===== Calculations

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            Call GetHip(FHip, BHip)

            Call GetDropFrontWaistHip(FSideWaist, FSideHip)

            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            Call DropSkirtFrontSeams(CfWaistPt, CfHem)

            If udtStyle.FWaistStyle > 1 Then
                Call Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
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

            ' dAngle uses half of HemFlare. Both the center panel edge and the side panel edge at
            ' the gore seam are swung by it, in opposite directions.
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)

            Call AddLineBP(CfWaistPt, WaistRightDart)
            Call FilledCircleMarking(WaistRightDart)

            ' Center panel edge: its pivot is the seam point, or FlareDepth below it, and
            ' FCenterHem is swung by -dAngle.
            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                Call LinePT(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                Call AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                Call LinePT(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(CenterPivot, FCenterHem)
            End If

            Call DrawHemline(CfHem, FCenterHem)
            ' gdFHemline starts as the straight center panel hem; it is completed after the side
            ' panel.
            gdFHemline = LINELENGTH(CfHem, FCenterHem)

            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            Call AddLineBP(WaistLeftDart, FSideWaist)
            Call FilledRectangleMarking(FSideWaist)
            Call FilledCircleMarking(WaistLeftDart)
            ' SideFrontHip is a temporary hem point below the gore seam on the side panel. LinePT
            ' writes its flared position to SideFrontHem, using +dAngle.
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                Call LinePT(WaistLeftDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(WaistLeftDart, SideFrontHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                Call AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                Call LinePT(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FSidePivot, SideFrontHem)
            End If


            ' The outer side seam flares by -dAngle. With a flare depth, its pivot copies
            ' CenterPivot.Y, so every pivot sits at the same depth.
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                Call AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)
            End If

            Call DrawHemline(FSideHem, SideFrontHem)
            ' The side panel hem and the wrap extension are added to the running front hem total.
            gdFHemline += LINELENGTH(FSideHem, SideFrontHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0.0 Then
                ' With allowances on, the flared-gored hem allowance routine draws both panels'
                ' hem allowances before AddSeams runs on each layer.
                Call DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FSideHip, FCenterHem, SideFrontHem, FSideHem, CfHem.Y)
                Call AddSeams(lyLFront, colLFront, True)
                Call AddSeams(lyLSFront, colLSFront, True)
            End If

            ' The labels sit 2 above the side hem, 3 left of center and 1 inside the side hip.
            dpP0.X = -3
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, lyLFront)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = FSideHem.Y + 2
            gsPieceName = "Skirt Side Front"

            Call DrawText(dpP0, lyLSFront)

            ' The side front is moved by the front offset, with its Y forced to zero.
            Call GetSeparatePiecesFrontOffset(dpP0)
            dpP0.Y = 0
            Call SeparatePieces(lyLSFront, dpP0)
            Call DropSkirtFlaredGoredBack()

        Catch ex As Exception
            ' Errors go to GeneralError with this method's name. A failure before the last line of
            ' the Try means the back piece is not drawn.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Flared gored back: mirrors the flared gored front on the back layers, with the angle signs
    ''' reversed.
    ''' </summary>
    Friend Sub NEWDropSkirtFlaredGoredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetHip(FHip, BHip)

        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            Call Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistRightDart)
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

        ' The center back panel edge swings by +dAngle, computed from half of HemFlare as on the
        ' front.
        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)

        Call AddLineBP(CbWaistPt, WaistLeftDart)
        Call FilledCircleMarking(WaistLeftDart)

        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            Call LinePT(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            Call LinePT(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(WaistLeftDart, CenterPivot)
            Call AddLineBP(BCenterHem, CenterPivot)
        End If

        Call DrawHemline(CbHem, BCenterHem)
        ' gdHemLength holds the center back panel hem, so it can be added into gdBHemline after
        ' the side back panel is drawn.
        gdHemLength = LINELENGTH(CbHem, BCenterHem)
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        SideBackHem.X = WaistRightDart.X
        SideBackHem.Y = CbHem.Y

        Call AddLineBP(WaistRightDart, BSideWaist)

        Call FilledRectangleMarking(BSideWaist)
        Call FilledCircleMarking(WaistRightDart)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, SideBackHem)
            ' The side back edge at the gore seam swings by -dAngle and the outer side seam by
            ' +dAngle, mirroring the front.
            Call LinePT(WaistRightDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(WaistRightDart, SideBackHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            Call AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            Call LinePT(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(BSidePivot, SideBackHem)
        End If

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            ' With a flare depth, the side seam pivot copies CenterPivot.Y, which is set earlier
            ' in this routine.
            BSidePivot.Y = CenterPivot.Y
            Call AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)
        End If

        Call DrawHemline(BSideHem, SideBackHem)

        ' A side panel hem of 8, a center panel hem of 6 and a zero extension give gdBHemline 14.
        gdBHemline = LINELENGTH(BSideHem, SideBackHem) + gdHemLength + gdBHemlineExt

        If udtSetting.SeamAll > 0.0 Then
            Call DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, BSideHip, BCenterHem, SideBackHem, BSideHem, CbHem.Y)
            Call AddSeams(lyLBack, colLBack, True)
            Call AddSeams(lyLSBack, colLSBack, True)
        End If

        ' The side back label sits at the seam X on a straight waist, 2 above the hem.
        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSBack)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"

        Call DrawText(dpP0, lyLBack)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLSBack, dpP0)
        ' The back is moved 5 less in X than the side back.
        dpP0.X = dpP0.X - 5
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Tiered front. Tier one runs from the waist to CfMidHem and is SkirtGathers times FHip wide.
    ''' Each later tier spans CfMidHem to CfHem, one more multiple of that width wider than the tier
    ''' before, on its own layer.
    ''' </summary>
    Friend Sub NEWDropSkirtTieredFront()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        Call GetHip(FHip, BHip)
        CfWaistPt.X = 0.0
        Select Case giGarmentType

            ' ===== Gethering on Bodice Front============================

            Case gtDress
                Select Case udtStyle.ULength
                    Case 3
                        ' Here the skirt runs from the drop waist down to -FinLength, and
                        ' LegLength is the depth of tier one. For one tier with FinLength 30,
                        ' HipDepth 8 and RaiseWaist 1: the waist is at -7, the span is -23, and
                        ' LegLength is |-23 + 11.5| = 11.5, so CfMidHem lands at -18.5, halfway.
                        FrontFinLength = -udtSetting.FinLength
                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        Select Case udtStyle.NumTiers
                            Case 1 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 2)))
                            ' The divisors 1.5 and 1.3455 make tier one about a third and about a
                            ' quarter of the span; with a span of 23 they give depths of about
                            ' 7.67 and 5.91. A NumTiers outside 1 to 3 leaves LegLength unchanged
                            ' from earlier.
                            Case 2 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.5)))
                            Case 3 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.3455)))
                        End Select

                        CfHem.X = 0.0
                        CfHem.Y = FrontFinLength
                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y - LegLength

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength
                    Case 4
                        ' ULength 4 repeats the ULength 3 calculation exactly.
                        FrontFinLength = -udtSetting.FinLength

                        CfWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        FSideWaist.X = -(udtSetting.SkirtGathers * FHip)
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)

                        Select Case udtStyle.NumTiers
                            Case 1 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 2)))
                            Case 2 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.5)))
                            Case 3 : LegLength = (Math.Abs(FrontFinLength - FSideWaist.Y + Math.Abs((FrontFinLength - FSideWaist.Y) / 1.3455)))
                        End Select

                        CfHem.X = 0.0
                        CfHem.Y = FrontFinLength
                        CfMidHem.X = 0.0
                        CfMidHem.Y = FSideWaist.Y - LegLength

                        FSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FSideHem.Y = FrontFinLength
                        FMidSideHem.X = -(udtSetting.SkirtGathers * FHip)
                        FMidSideHem.Y = FSideWaist.Y - LegLength
                    Case 1, 2
                        ' For ULength 1 and 2 the start Y is FinLength less LYokeDepth. CfHem.Y
                        ' takes that same value, and CfMidHem.Y is it divided by 2, 1.5 or 1.343
                        ' for one, two or three tiers; 26 gives 13, 17.33 or 19.36.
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
            Case gtSkirt
                ' Skirts use the same scheme, with 1.346 as the three-tier divisor.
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

        ' Tier one is drawn as the four sides of a rectangle, from the waist to the mid line.
        AddLineBP(CfWaistPt, CfMidHem)
        AddLineBP(FSideWaist, CfWaistPt)
        AddLineBP(FSideWaist, FMidSideHem)
        AddLineBP(CfMidHem, FMidSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLFront, colLFront, False)
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Tier One"
        Call DrawText(dpP0, lyLFront)

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        ' Tier two is twice as wide as tier one; SkirtGathers 1.5 and FHip 10 give 15 and 30.
        ' Tiers three, four and five use 3, 4 and 5 times.
        FSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)
        FMidSideHem.X = -(udtSetting.SkirtGathers * 2 * FHip)

        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSFront, colLSFront, False)
        dpP0.X = -4
        dpP0.Y = CfHem.Y - 2
        gsPieceName = "Tier Two"
        Call DrawText(dpP0, lyLSFront)
        ' Each tier after the first is moved straight down 15 further than the one before: -15,
        ' -30, -45 and -60.
        dpP0.X = 0
        dpP0.Y = -15

        Call SeparatePieces(lyLSFront, dpP0)

        ' Tier three is drawn for every NumTiers value. Tier four is drawn only for 2 or 3 and
        ' tier five only for 3, so one, two and three tiers give three, four and five pieces.
        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)

        FSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)
        FMidSideHem.X = -(udtSetting.SkirtGathers * 3 * FHip)
        AddLineBP(CfMidHem, CfHem)
        AddLineBP(CfMidHem, FMidSideHem)
        AddLineBP(FMidSideHem, FSideHem)
        AddLineBP(CfHem, FSideHem)

        dpP0.X = -4
        dpP0.Y = CfHem.Y - 2
        gsPieceName = "Tier Three"
        Call DrawText(dpP0, lyLSSFront)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSSFront, colLSSFront, False)
        dpP0.X = 0
        dpP0.Y = -30
        Call SeparatePieces(lyLSSFront, dpP0)
        If udtStyle.NumTiers = 2 Or udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            FSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 4 * FHip)

            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyUCFront, colUCFront, False)
            dpP0.X = -4
            dpP0.Y = CfHem.Y - 2
            gsPieceName = "Tier Four"
            Call DrawText(dpP0, lyUCFront)
            dpP0.X = 0
            dpP0.Y = -45
            Call SeparatePieces(lyUCFront, dpP0)
        End If
        If udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyLCFront)
            gActiveCAD.SetColor(-1, colLCFront)

            FSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)
            FMidSideHem.X = -(udtSetting.SkirtGathers * 5 * FHip)

            AddLineBP(CfMidHem, CfHem)
            AddLineBP(CfMidHem, FMidSideHem)
            AddLineBP(FMidSideHem, FSideHem)
            AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLCFront, colLCFront, False)
            dpP0.X = -4
            dpP0.Y = CfHem.Y - 2
            gsPieceName = "Tier Five"
            Call DrawText(dpP0, lyLCFront)
            dpP0.X = 0
            dpP0.Y = -60
            Call SeparatePieces(lyLCFront, dpP0)
        End If
        ' The back tiers are drawn after all the front tiers.
        Call DropSkirtTieredBack()

    End Sub

    ''' <summary>
    ''' Tiered back: the same tier scheme, measured from center back at -gdBodyWidth toward the
    ''' side.
    ''' </summary>
    Friend Sub NEWDropSkirtTieredBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        Call GetHip(FHip, BHip)
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 3
                        BackFinLength = -udtSetting.FinLength
                        CbWaistPt.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        ' Back tier width is measured from center back: the side is at
                        ' -(gdBodyWidth - SkirtGathers times BHip), so 20, 1.5 and 9 give -6.5.
                        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
                        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        Select Case udtStyle.NumTiers
                            Case 1 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 2))
                            Case 2 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 1.5))
                            ' The three-tier divisor here is 1.343, where the dress front uses
                            ' 1.3455.
                            Case 3 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 1.343))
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
                            Case 1 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 2))
                            Case 2 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 1.5))
                            Case 3 : LegLength = Math.Abs(BackFinLength - BSideWaist.Y + Math.Abs((BackFinLength - BSideWaist.Y) / 1.343))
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
            Case gtSkirt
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

        ' Tier one on the back is the same rectangle, from the waist to the mid line.
        AddLineBP(CbWaistPt, CBMidHem)
        AddLineBP(BSideWaist, CbWaistPt)
        AddLineBP(BSideWaist, BMidSideHem)
        AddLineBP(CBMidHem, BMidSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLBack, colLBack, False)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Tier One"
        Call DrawText(dpP0, lyLBack)
        ' Tier one is moved left by 3 times SkirtGathers times BHip. Each later tier k moves left
        ' by 2k times that product, and 15 further down per tier.
        dpP0.X = -(udtSetting.SkirtGathers * 1.5 * BHip * 2)
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Tier widths again grow by one multiple per tier, this time counted from center back.
        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 2 * BHip))
        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 2 * BHip))

        AddLineBP(CBMidHem, CbHem)
        AddLineBP(CBMidHem, BMidSideHem)
        AddLineBP(BMidSideHem, BSideHem)
        AddLineBP(CbHem, BSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSBack, colLSBack, False)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbHem.Y - 2
        gsPieceName = "Tier Two"
        Call DrawText(dpP0, lyLSBack)
        dpP0.X = -(udtSetting.SkirtGathers * 2 * BHip * 2)
        dpP0.Y = -15
        Call SeparatePieces(lyLSBack, dpP0)

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 3 * BHip))
        BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 3 * BHip))
        AddLineBP(CBMidHem, CbHem)
        AddLineBP(CBMidHem, BMidSideHem)
        AddLineBP(BMidSideHem, BSideHem)
        AddLineBP(CbHem, BSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSSBack, colLSSBack, False)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbHem.Y - 2
        gsPieceName = "Tier Three"
        Call DrawText(dpP0, lyLSSBack)
        dpP0.X = -(udtSetting.SkirtGathers * 3 * BHip * 2)
        dpP0.Y = -30
        Call SeparatePieces(lyLSSBack, dpP0)

        ' As on the front, tier four is drawn for two or three tiers and tier five only for three.
        If udtStyle.NumTiers = 2 Or udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyUCBack)
            gActiveCAD.SetColor(-1, colUCBack)

            BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 4 * BHip))
            BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 4 * BHip))
            AddLineBP(CBMidHem, CbHem)
            AddLineBP(CBMidHem, BMidSideHem)
            AddLineBP(BMidSideHem, BSideHem)
            AddLineBP(CbHem, BSideHem)

            If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyUCBack, colUCBack, False)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbHem.Y - 2
            gsPieceName = "Tier Four"
            Call DrawText(dpP0, lyUCBack)
            dpP0.X = -(udtSetting.SkirtGathers * 4 * BHip * 2)
            dpP0.Y = -45
            Call SeparatePieces(lyUCBack, dpP0)
        End If
        If udtStyle.NumTiers = 3 Then
            gActiveCAD.SetLayer(-1, lyLCBack)
            gActiveCAD.SetColor(-1, colLCBack)

            BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 5 * BHip))
            BMidSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * 5 * BHip))

            AddLineBP(CBMidHem, CbHem)
            AddLineBP(CBMidHem, BMidSideHem)
            AddLineBP(BMidSideHem, BSideHem)
            AddLineBP(CbHem, BSideHem)

            If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLCBack, colLCBack, False)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbHem.Y - 2
            gsPieceName = "Tier Five"
            Call DrawText(dpP0, lyLCBack)
            dpP0.X = -(udtSetting.SkirtGathers * 5 * BHip * 2)
            dpP0.Y = -60
            Call SeparatePieces(lyLCBack, dpP0)
        End If

    End Sub

    ''' <summary>
    ''' Sets the front side waist and hip points for the current garment. The ByRef parameters hide
    ''' the module fields of the same names. The side X is -FHip, except for ULength 4 with WaistFit
    ''' 2, which uses -gdFStWaistLen.
    ''' </summary>
    Friend Sub NEWGetDropFrontWaistHip(ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d)

        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    ' For ULength 1 and 2 both points share one Y, FinLength, dropped by the yoke
                    ' depth for yoked styles.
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
                        FSideWaist.X = -FHip
                        FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        FSideHip.X = -FHip
                        FSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        ' For ULength 4 the hip point sits at -HipDepth, RaiseWaist below the
                        ' waist; HipDepth 8 and RaiseWaist 1 give a waist at -7 and a hip at -8.
                        ' WaistFit values other than 1 and 2 leave both points unchanged.
                        Select Case udtStyle.WaistFit
                            Case 1
                                FSideWaist.X = -FHip
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                            Case 2
                                FSideWaist.X = -gdFStWaistLen
                                FSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                FSideHip.X = FSideWaist.X
                                FSideHip.Y = -udtSetting.HipDepth
                        End Select
                End Select
            Case gtSkirt
                FSideWaist.X = -FHip
                FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                FSideHip.X = -FHip
                FSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart: the side sits BHip to the right of center back, at -(gdBodyWidth - BHip).
    ''' For ULength 4 the hip Y equals the waist Y under both WaistFit values, and WaistFit 2 takes
    ''' its X from -gdBStWaistLen.
    ''' </summary>
    Friend Sub NEWGetDropBackWaistHip(ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d)

        Select Case giGarmentType
            Case gtDress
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
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        BSideHip.X = -(gdBodyWidth - BHip)
                        BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 1
                                BSideWaist.X = -(gdBodyWidth - BHip)
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = -(gdBodyWidth - BHip)
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case 2
                                BSideWaist.X = -gdBStWaistLen
                                BSideWaist.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                BSideHip.X = BSideWaist.X
                                BSideHip.Y = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        End Select
                End Select
            Case gtSkirt
                BSideWaist.X = -(gdBodyWidth - BHip)
                BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = udtSetting.FinLength - udtSetting.LYokeDepth

        End Select

    End Sub

    Friend Sub NEWDropDrapedSkirt()
        ' Draped on one side dress:
        ' Made up of a back, right front, left front and hip drape.

        ' ===== Calculations
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        ' The draped front widens the normal front outward and also adds a section on the
        ' positive-X side of center front.
        Call GetHip(FHip, BHip)

        ' Waist-hip points first, then the hemline, which reads FSideHip.
        Call NEWGetDropFrontWaistHip(FSideWaist, FSideHip)

        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Select Case udtStyle.ULength
            Case 1, 2, 3
                CfWaistPt.Y = udtSetting.FinLength
        End Select

        CfWaistPt.X = 0.0
        ' The front is widened by half of FinLength beyond the hip; FHip 10 and FinLength 30 put
        ' the drape edge at -25. The side hem is moved to the same X.
        FSideHip.X = -(FHip + udtSetting.FinLength / 2)
        FSideHem.X = FSideHip.X
        Dim PtE As Point2d
        PtE.X = CfWaistPt.X
        PtE.Y = FSideHip.Y
        Dim PtF As Point2d
        PtF.X = CfWaistPt.X
        PtF.Y = FSideHem.Y
        ' The CF line runs from hip level to hem level on the center line.
        Call DrawCF(PtE, PtF)
        ' A second section reaches X = +FHip on the other side of center front, with its own waist
        ' line, side line and hemline. The marking at its corner is tagged do-not-copy.
        PtE.X = FHip
        PtE.Y = FSideHip.Y
        PtF.X = CfWaistPt.X
        PtF.Y = FSideHip.Y
        Call AddLineBP(PtE, PtF)
        Call FilledRectangleMarking(PtE)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        PtE.X = FHip
        PtE.Y = FSideHip.Y
        PtF.X = FHip
        PtF.Y = FSideHem.Y
        Call AddLineBP(PtE, PtF)
        PtF.X = FHip
        PtF.Y = FSideHem.Y
        Call DrawHemline(FSideHem, PtF)


        PtE.X = CfWaistPt.X
        PtE.Y = FSideHip.Y
        ' The widened side is drawn from the center waist out to the drape edge and down to the
        ' hem, and a filled circle marks the drape corner.
        Call AddLineBP(PtE, FSideHip)
        Call FilledCircleMarking(FSideHip)
        Call AddLineBP(FSideHip, FSideHem)

        ' gdFHemline here is the straight distance from CfHem to the widened side hem, plus the
        ' extension.
        gdFHemline = LINELENGTH(CfHem, FSideHem) + gdFHemlineExt

        ' A filled rectangle marks the normal side hip position at -FHip inside the widened piece.
        PtE.X = -FHip
        PtE.Y = FSideHip.Y

        Call FilledRectangleMarking(PtE)
        ' The hem allowance spans the whole front, from SeamAll outside the drape edge to SeamAll
        ' beyond +FHip, at HemWidth below the hem, with a vertical line closing each end.
        If udtSetting.SeamAll > 0.0 Then
            ' Right side
            PtE.X = FSideHip.X - udtSetting.SeamAll
            PtE.Y = FSideHem.Y - udtSetting.HemWidth
            PtF.X = FHip + udtSetting.SeamAll
            PtF.Y = FSideHem.Y - udtSetting.HemWidth

            Call DrawHemlineSeam(PtE, PtF)

            PtE.X = FSideHip.X - udtSetting.SeamAll
            PtE.Y = FSideHem.Y
            PtF.X = FSideHip.X - udtSetting.SeamAll
            PtF.Y = FSideHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(PtE, PtF)

            PtE.X = FHip + udtSetting.SeamAll
            PtE.Y = FSideHem.Y
            PtF.X = FHip + udtSetting.SeamAll
            PtF.Y = FSideHem.Y - udtSetting.HemWidth

            Call DrawHemlineSeam(PtE, PtF)
            Call AddSeams(lyLFront, colLFront)
        End If

        PtE.X = -4
        PtE.Y = FSideHip.Y - 3
        gsPieceName = "Draped Front"

        Call DrawText(PtE, lyLFront)

        ' The front is moved FHip in X.
        PtE.X = FHip
        PtE.Y = 0
        Call SeparatePieces(lyLFront, PtE)
        ' The right back is drawn on the lower-center-back layer, separate from the regular back
        ' drawn at the end.
        gActiveCAD.SetLayer(-1, lyLCBack)
        gActiveCAD.SetColor(-1, colLCBack)


        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        CbWaistPt.X = -gdBodyWidth
        ' The back is widened the same way, by half of FinLength beyond BHip from center back.
        BSideHip.X = -(gdBodyWidth - (BHip + udtSetting.FinLength / 2))
        BSideHem.X = BSideHip.X
        ' For ULength 1 and 2 the CB waist uses BSideWaist.Y when yoked and FinLength otherwise;
        ' for 3 it uses BSideWaist.Y.
        Select Case udtStyle.ULength
            Case 1, 2
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        CbWaistPt.Y = BSideWaist.Y
                    Case Else
                        CbWaistPt.Y = udtSetting.FinLength
                End Select
            Case 3
                CbWaistPt.Y = BSideWaist.Y
        End Select

        AddLineBP(CbWaistPt, CbHem)
        AddLineBP(CbWaistPt, BSideHip)

        Call FilledCircleMarking(BSideHip)
        AddLineBP(BSideHip, BSideHem)
        ' The widened side line is tagged do-not-copy.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)

        Call SkirtBackHemShapes(CbHem, BSideHem)
        ' gdBHemline is the straight CB-to-side hem distance plus the back extension.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
        PtE.X = -(gdBodyWidth - BHip)
        PtE.Y = BSideHip.Y

        Call FilledRectangleMarking(PtE)
        ' The back allowance corner is SeamAll outside center back and HemWidth below the hem.
        If udtSetting.SeamAll > 0.0 Then
            ' Right side
            PtE.X = CbHem.X - udtSetting.SeamAll
            PtE.Y = CbHem.Y
            PtF.X = CbHem.X - udtSetting.SeamAll
            PtF.Y = CbHem.Y - udtSetting.HemWidth

            Call DrawHemlineSeam(PtE, PtF)
            PtE.X = CbHem.X
            PtE.Y = CbHem.Y - udtSetting.HemWidth
            PtF.X = CbHem.X - udtSetting.SeamAll
            PtF.Y = CbHem.Y - udtSetting.HemWidth

            Call DrawHemlineSeam(PtE, PtF)
            Call AddSeams(lyLCBack, colLCBack)
        End If

        PtE.X = -(gdBodyWidth - 2)
        PtE.Y = FSideHip.Y - 3
        gsPieceName = "Draped Right Back"

        Call DrawText(PtE, lyLCBack)

        ' The right back is moved 4 times FHip to the left, and then the regular straight back is
        ' drawn as a further piece.
        PtE.X = -(FHip * 4)
        PtE.Y = 0
        Call SeparatePieces(lyLCBack, PtE)
        Call DropSkirtStraightBack()

    End Sub

    ''' <summary>
    ''' Ten-gored front: three front panels (center front, center front panel and side front), each
    ''' on its own layer, sharing seams at WaistRightDart and WaistLeftDart.
    ''' </summary>
    Friend Sub NEWDropSkirtTenGoredFront()

        Call GetHip(FHip, BHip)

        Call GetDropFrontWaistHip(FSideWaist, FSideHip)

        Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        Call DropSkirtFrontSeams(CfWaistPt, CfHem)


        If udtStyle.FWaistStyle > 1 Then
            Call Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
            ' Center front runs out to WaistRightDart at BustPoint, and the rest of the waist is
            ' split in half. With the waist from 0 to -10 and BustPoint 4, 6 is left, so
            ' WaistLeftDart is at -10 + 3 = -7 and the panels are 4, 3 and 3 wide.
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = (LegLength - udtMeas.BustPoint) / 2
            ' For shaped waists the same split is measured along the sloped waist line with
            ' Locate, starting from the side.
            Call Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)

        Else
            WaistRightDart.X = -udtMeas.BustPoint
            WaistRightDart.Y = CfWaistPt.Y
            LegLength = LINELENGTH(FSideWaist, CfWaistPt)
            LegLength = LegLength - udtMeas.BustPoint
            WaistLeftDart.X = FSideWaist.X + LegLength / 2
            WaistLeftDart.Y = CfWaistPt.Y
        End If

        ' Each panel seam drops straight to the hem at its waist point's X.
        FCenterHem.X = WaistRightDart.X
        FCenterHem.Y = CfHem.Y
        FPanelHem.X = WaistLeftDart.X
        FPanelHem.Y = CfHem.Y


        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y

        Call AddLineBP(dpP0, WaistRightDart)
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, lyLFront)

        gActiveCAD.SetLayer(-1, lyLSFront)
        gActiveCAD.SetColor(-1, colLSFront)

        Call AddLineBP(WaistRightDart, WaistLeftDart)
        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Center Front"
        Call DrawText(dpP0, lyLSFront)

        gActiveCAD.SetLayer(-1, lyLSSFront)
        gActiveCAD.SetColor(-1, colLSSFront)

        AddLineBP(WaistLeftDart, FSideWaist)

        If udtStyle.SsBoxPleat Then
            Call DrawSkirtFrontSideBoxPleat(FSideWaist, FSideHem)
        Else
            AddLineBP(FSideWaist, FSideHem)
        End If
        dpP0.X = FSideWaist.X + 0.5
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Side Front"
        Call DrawText(dpP0, lyLSSFront)

        ' The panel hem shape routine gets the three hem points and the dart points, and the same
        ' dart points fill several of its slots.
        Call SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, WaistRightDart, WaistRightDart, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistLeftDart, FSideHip, FSideHem)

        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLFront, colLFront, False)
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSFront, colLSFront, False)
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyLSSFront, colLSSFront, False)
        ' The center front panel and the side front are moved apart from center front, the side
        ' front 3 further left, with Y set to zero.
        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(lyLSFront, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLSSFront, dpP0)

        Call DropSkirtTenGoredBack()

    End Sub

    ''' <summary>
    ''' Ten-gored back: the mirrored three-panel split, measured from center back.
    ''' </summary>
    Friend Sub NEWDropSkirtTenGoredBack()

        ' ===== Calculations
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            ' WaistLeftDart lies BTorsoDartPosition from center back, and WaistRightDart halfway
            ' across the rest. With CB at -20, the side at -11 and BTorsoDartPosition 3, that
            ' gives -17 and -11 - 3 = -14.
            Call Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Call Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - LegLength / 2
            WaistRightDart.Y = CbWaistPt.Y
        End If
        BCenterHem.X = WaistLeftDart.X
        ' BCenterHem takes its Y from BSideHem, while BPanelHem takes CbHem.Y.
        BCenterHem.Y = BSideHem.Y
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        Call AddLineBP(dpP0, WaistLeftDart)
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, lyLBack)

        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)
        Call AddLineBP(WaistRightDart, WaistLeftDart)

        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Center Back"
        Call DrawText(dpP0, lyLSBack)

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)
        Call AddLineBP(WaistRightDart, BSideWaist)

        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideWaist, BSideHem)
        Else
            AddLineBP(BSideWaist, BSideHem)
        End If
        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, lyLSSBack)

        Call SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, WaistLeftDart, WaistLeftDart, WaistRightDart, WaistRightDart, WaistLeftDart, WaistRightDart, BSideHip, BSideHem)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack, False)
            Call AddSeams(lyLSBack, colLSBack, False)
            Call AddSeams(lyLSSBack, colLSSBack, False)
        End If
        ' The side back, the center back panel and the back are moved in turn, each 3 further left
        ' than the previous one, with Y set to zero.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLSSBack, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Flared ten-gored front: three flared panels. Each panel edge at a gore seam swings by half
    ''' of HemFlare about a pivot at the waist or FlareDepth below it. Each panel hem is a
    ''' three-point curve, and the arc lengths are summed into gdFHemline.
    ''' </summary>
    Friend Sub NEWDropSkirtFlaredTenGoredFront()

        Dim Pt1 As Point2d

        Try

            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            Call GetHip(FHip, BHip)

            Call GetDropFrontWaistHip(FSideWaist, FSideHip)

            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            Call DropSkirtFrontSeams(CfWaistPt, CfHem)

            If udtStyle.FWaistStyle > 1 Then
                Call Locate(CfWaistPt, FSideWaist, udtMeas.BustPoint, WaistRightDart)
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = (LegLength - udtMeas.BustPoint) / 2
                Call Locate(FSideWaist, CfWaistPt, LegLength, WaistLeftDart)

            Else
                WaistRightDart.X = -udtMeas.BustPoint
                WaistRightDart.Y = CfWaistPt.Y
                LegLength = LINELENGTH(FSideWaist, CfWaistPt)
                LegLength = LegLength - udtMeas.BustPoint
                WaistLeftDart.X = FSideWaist.X + LegLength / 2
                WaistLeftDart.Y = CfWaistPt.Y
            End If

            FCenterHem.X = WaistRightDart.X
            FCenterHem.Y = CfHem.Y
            FPanelHem.X = WaistLeftDart.X
            FPanelHem.Y = CfHem.Y

            ' Both edges of each gore seam use this same half-flare angle, with opposite signs.
            dAngle = INCHtoRAD(WaistRightDart, FCenterHem, udtSetting.HemFlare / 2)

            Call AddLineBP(CfWaistPt, WaistRightDart)

            If udtSetting.FlareDepth = 0 Then
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, FCenterHem)
                Call LinePT(WaistRightDart, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(WaistRightDart, FCenterHem)
            Else
                CenterPivot.X = WaistRightDart.X
                CenterPivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                Call AddLineBP(WaistRightDart, CenterPivot)
                LegLength = LINELENGTH(CenterPivot, FCenterHem)
                Call LinePT(CenterPivot, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(CenterPivot, FCenterHem)
            End If
            ' The center front hem curve bows through a point 0.25 toward the side from CfHem.
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            Call DrawHemlineCurve(CfHem, dpP0, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP0, FCenterHem)


            gActiveCAD.SetLayer(-1, lyLSFront)
            gActiveCAD.SetColor(-1, colLSFront)

            Call AddLineBP(WaistLeftDart, WaistRightDart)

            ' The middle panel's inner edge hangs from WaistRightDart and swings by +dAngle into
            ' SideFrontHem. Its outer edge hangs from WaistLeftDart and swings by -dAngle into
            ' FPanelHem.
            SideFrontHip.X = WaistRightDart.X
            SideFrontHip.Y = CfHem.Y

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y
                LegLength = LINELENGTH(WaistRightDart, SideFrontHip)
                Call LinePT(WaistRightDart, SideFrontHip, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(WaistRightDart, SideFrontHem)
            Else
                FSidePivot.X = WaistRightDart.X
                FSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
                Call AddLineBP(WaistRightDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                Call LinePT(FSidePivot, SideFrontHip, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(FSidePivot, SideFrontHem)
            End If
            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                Call LinePT(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(FSidePivot, FPanelHem)
            Else
                FSidePivot.X = WaistLeftDart.X
                ' With a flare depth, the outer edge's pivot copies CenterPivot.Y, so the pivots
                ' line up at one depth.
                FSidePivot.Y = CenterPivot.Y
                Call AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FPanelHem)
                Call LinePT(FSidePivot, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(FSidePivot, FPanelHem)
            End If
            ' The middle panel hem curve passes through the point at WaistRightDart.X on hem
            ' level.
            dpP0.X = WaistRightDart.X
            dpP0.Y = CfHem.Y
            Call DrawHemlineCurve(FPanelHem, dpP0, SideFrontHem)
            gdFHemline = gdFHemline + LENGTHOFARC(FPanelHem, dpP0, SideFrontHem)
            gActiveCAD.SetLayer(-1, lyLSSFront)
            gActiveCAD.SetColor(-1, colLSSFront)

            Call AddLineBP(WaistLeftDart, FSideWaist)
            SideFrontHip.X = WaistLeftDart.X
            SideFrontHip.Y = CfHem.Y

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y
                LegLength = LINELENGTH(WaistLeftDart, SideFrontHip)
                ' Pt1 is the flared hem end of the side panel edge at WaistLeftDart. It is a local
                ' point, passed on to the allowance routine.
                Call LinePT(WaistLeftDart, SideFrontHip, LegLength, dAngle, Pt1)
                Call AddLineBP(WaistLeftDart, Pt1)
            Else
                FSidePivot.X = WaistLeftDart.X
                FSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
                Call AddLineBP(WaistLeftDart, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, SideFrontHip)
                Call LinePT(FSidePivot, SideFrontHip, LegLength, dAngle, Pt1)
                Call AddLineBP(FSidePivot, Pt1)
            End If

            If udtSetting.FlareDepth = 0 Then
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = FSideWaist.Y
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)
            Else
                FSidePivot.X = FSideWaist.X
                FSidePivot.Y = CenterPivot.Y
                Call AddLineBP(FSideWaist, FSidePivot)
                LegLength = LINELENGTH(FSidePivot, FSideHem)
                Call LinePT(FSidePivot, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)
            End If

            dpP0.X = WaistLeftDart.X
            dpP0.Y = CfHem.Y
            Call DrawHemlineCurve(FSideHem, dpP0, Pt1)
            ' The side panel arc and the extension complete gdFHemline.
            gdFHemline = gdFHemline + LENGTHOFARC(FSideHem, dpP0, Pt1) + gdFHemlineExt
            If udtSetting.SeamAll > 0.0 Then
                ' The allowance routine receives 0.0 as its last argument, where the flared-gored
                ' version passes CfHem.Y.
                Call DrawFlaredPrincessPanelFrontHemline(CfHem, WaistRightDart, WaistRightDart, FSideWaist, WaistLeftDart, FCenterHem, SideFrontHem, FSideHem, FPanelHem, Pt1, 0.0)
                Call AddSeams(lyLFront, colLFront, True)
                Call AddSeams(lyLSFront, colLSFront, True)
                Call AddSeams(lyLSSFront, colLSSFront, True)
            End If

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawText(dpP0, lyLFront)

            dpP0.X = WaistLeftDart.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Center Front"

            Call DrawText(dpP0, lyLSFront)

            ' The side front label sits 0.5 inside the side hip.
            dpP0.X = FSideHip.X + 0.5
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Side Front"

            Call DrawText(dpP0, lyLSSFront)

            ' The center front panel is moved by the front offset, and the side front 5 further
            ' left with Y set to zero.
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(lyLSFront, dpP0)
            dpP0.X = dpP0.X - 5
            dpP0.Y = 0
            Call SeparatePieces(lyLSSFront, dpP0)

            Call DropSkirtFlaredTenGoredBack()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back flared ten-gored: gdHemLength holds the center back hem curve and is added once into
    ''' the gdBHemline total.
    ''' </summary>
    Friend Sub NEWDropSkirtFlaredTenGoredBack()

        ' Mirrors the flared ten-gored front on the back layers, with the angle signs reversed.
        ' GetHip runs first, so BHip is set before the back points are placed.
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)

        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        Call DropSkirtBackSeams(CbWaistPt, CbHem)

        If udtStyle.BWaistStyle > 1 Then
            ' The same waist split as the plain ten-gored back: BTorsoDartPosition from center
            ' back, then half of the remainder.
            Call Locate(CbWaistPt, BSideWaist, udtSetting.BTorsoDartPosition, WaistLeftDart)
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = (LegLength - udtSetting.BTorsoDartPosition) / 2
            Call Locate(BSideWaist, CbWaistPt, LegLength, WaistRightDart)
        Else
            WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
            WaistLeftDart.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideWaist, CbWaistPt)
            LegLength = LegLength - udtSetting.BTorsoDartPosition
            WaistRightDart.X = BSideWaist.X - LegLength / 2
            WaistRightDart.Y = CbWaistPt.Y

        End If
        BCenterHem.X = WaistLeftDart.X
        BCenterHem.Y = BSideHem.Y
        BPanelHem.X = WaistRightDart.X
        BPanelHem.Y = CbHem.Y

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)

        dAngle = INCHtoRAD(WaistLeftDart, BCenterHem, udtSetting.HemFlare / 2)

        Call AddLineBP(CbWaistPt, WaistLeftDart)
        If udtSetting.FlareDepth = 0 Then
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, BCenterHem)
            ' The center back panel edge at WaistLeftDart swings by +dAngle, the opposite of the
            ' front.
            Call LinePT(WaistLeftDart, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(BCenterHem, WaistLeftDart)
        Else
            CenterPivot.X = WaistLeftDart.X
            CenterPivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(CenterPivot, BCenterHem)
            Call LinePT(CenterPivot, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(WaistLeftDart, CenterPivot)
            Call AddLineBP(BCenterHem, CenterPivot)
        End If
        ' The center back hem curve bows through a point 0.25 toward the side from CbHem.
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)
        gActiveCAD.SetLayer(-1, lyLSBack)
        gActiveCAD.SetColor(-1, colLSBack)

        Call AddLineBP(WaistRightDart, WaistLeftDart)
        SideBackHem.X = WaistLeftDart.X
        SideBackHem.Y = CfHem.Y

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y
            LegLength = LINELENGTH(WaistLeftDart, SideBackHem)
            Call LinePT(WaistLeftDart, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(WaistLeftDart, SideBackHem)
        Else
            BSidePivot.X = WaistLeftDart.X
            BSidePivot.Y = WaistLeftDart.Y - udtSetting.FlareDepth
            Call AddLineBP(WaistLeftDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, SideBackHem)
            Call LinePT(BSidePivot, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(BSidePivot, SideBackHem)
        End If

        ' The middle panel's outer edge, at WaistRightDart, swings by +dAngle into BPanelHem.
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            Call LinePT(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(BSidePivot, BPanelHem)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = CenterPivot.Y
            Call AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BPanelHem)
            Call LinePT(BSidePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(BSidePivot, BPanelHem)
        End If

        ' The middle back panel's hem curve passes through a point 1 left of and 0.25 below
        ' BPanelHem.
        dpP1.X = BPanelHem.X - 1
        dpP1.Y = BPanelHem.Y - 0.25
        Call DrawHemlineCurve(BPanelHem, dpP1, SideBackHem)
        ' gdBHemline is reset here to this arc plus the center back arc and the extension; the
        ' side panel arc is added below.
        gdBHemline = LENGTHOFARC(BPanelHem, dpP1, SideBackHem) + gdHemLength + gdBHemlineExt

        gActiveCAD.SetLayer(-1, lyLSSBack)
        gActiveCAD.SetColor(-1, colLSSBack)

        Dim Pt0 As Point2d
        Pt0.X = WaistRightDart.X
        Pt0.Y = CfHem.Y
        AddLineBP(WaistRightDart, BSideWaist)

        ' Side back panel: its inner edge at WaistRightDart swings by -dAngle into Pt0, and the
        ' outer side seam swings by +dAngle.
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y
            LegLength = LINELENGTH(WaistRightDart, Pt0)
            Call LinePT(WaistRightDart, Pt0, LegLength, -dAngle, Pt0)
            Call AddLineBP(WaistRightDart, Pt0)
        Else
            BSidePivot.X = WaistRightDart.X
            BSidePivot.Y = WaistRightDart.Y - udtSetting.FlareDepth
            Call AddLineBP(WaistRightDart, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, Pt0)
            Call LinePT(BSidePivot, Pt0, LegLength, -dAngle, Pt0)
            Call AddLineBP(BSidePivot, Pt0)
        End If

        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = CenterPivot.Y
            Call AddLineBP(BSideWaist, BSidePivot)
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            Call LinePT(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)
        End If

        ' The side panel curve passes 3 left of and 0.25 below BSideHem.
        dpP1.X = BSideHem.X - 3
        dpP1.Y = BSideHem.Y - 0.25
        Call DrawHemlineCurve(BSideHem, dpP1, Pt0)
        gdBHemline = gdBHemline + LENGTHOFARC(BSideHem, dpP1, Pt0)
        If udtSetting.SeamAll > 0.0 Then
            Call DrawFlaredPrincessPanelBackHemline(CbHem, WaistLeftDart, WaistLeftDart, BSideWaist, WaistRightDart, BCenterHem, SideBackHem, BSideHem, BPanelHem, Pt0, 0.0)
            Call AddSeams(lyLBack, colLBack, True)
            Call AddSeams(lyLSBack, colLSBack, True)
            Call AddSeams(lyLSSBack, colLSSBack, True)
        End If

        dpP0.X = WaistLeftDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Center Back"

        Call DrawText(dpP0, lyLSBack)

        dpP0.X = WaistRightDart.X + 0.5
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Side Back"

        Call DrawText(dpP0, lyLSSBack)

        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"

        Call DrawText(dpP0, lyLBack)
        ' The side back, the center back panel and the back are moved in turn, each 3 further
        ' left, with Y set to zero.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLSSBack, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLSBack, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Scarf-hem front. The side seam is aimed outward at a point twice as far from center front as
    ''' the side waist, at a third of FinLength, and cut to FinLength less FlareDepth. When
    ''' FlareDepth is positive, a vertical drop to hem level follows and the normal hem shapes close
    ''' the piece.
    ''' </summary>
    Friend Sub NEWDropScarfHemFront()

        Call GetHip(FHip, BHip)
        Dim Pt0 As Point2d
        Dim Pt1 As Point2d
        Dim SideHip As Point2d
        Call GetDropFrontWaistHip(FSideWaist, SideHip)
        Dim CenterHem As Point2d
        ' SideHip, CenterHem and Pt1 are local, so the module hip and hem fields are left
        ' untouched by this routine.
        Call CalcFrontDropSkirtHemline(CenterHem, SideHip, Pt1)

        Call DropSkirtFrontSeams(CfWaistPt, CenterHem)

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        Call AddLineBP(CfWaistPt, FSideWaist)
        Call FilledRectangleMarking(FSideWaist)

        ' FSideWaist.X -10 and FinLength 30 give a target at (-20, 9.9). Locate places Pt0 along
        ' the line from FSideWaist toward that target at distance 30 - FlareDepth, and Pt1, the
        ' side hem from the hemline step, takes Pt0's X so the drop is vertical.
        Pt0.X = -Math.Abs(FSideWaist.X * 2)
        Pt0.Y = udtSetting.FinLength * 0.33
        Call Locate(FSideWaist, Pt0, udtSetting.FinLength - udtSetting.FlareDepth, Pt0)
        Pt1.X = Pt0.X

        If udtSetting.FlareDepth = 0 Then ' Testing to see that scarf hem will meet edge of fabric.
            Call AddLineBP(FSideWaist, Pt1)
        Else
            Call AddLineBP(FSideWaist, Pt0)
        End If
        ' A rectangle marking at Pt0 shows where the slanted seam meets the vertical drop.
        If udtSetting.FlareDepth > 0 Then
            Call AddLineBP(Pt0, Pt1)
            Call RectangleMarking(Pt0)
        End If
        If udtSetting.FlareDepth > 0 Then
            Call SkirtFrontHemShapes(CenterHem, Pt1)
        Else
            ' With no flare depth, the hem is a straight line from the center hem to Pt1.
            Call AddLineBP(CenterHem, Pt1)
        End If
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt Front"
        Call DrawText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLFront, colLFront, True)
        End If

    End Sub

    ''' <summary>
    ''' Scarf-hem back: the same construction as the front, measured from center back, ending with
    ''' the piece moved by the back offset.
    ''' </summary>
    Friend Sub NEWDropScarfHemBack()

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        Call GetHip(FHip, BHip)
        Dim CenterHem As Point2d
        Dim SideHip As Point2d

        Call GetDropBackWaistHip(BSideWaist, SideHip)
        Dim Pt1 As Point2d
        Call CalcBackDropSkirtHemline(CenterHem, SideHip, Pt1)

        Call DropSkirtBackSeams(CbWaistPt, CenterHem)

        Call AddLineBP(CbWaistPt, BSideWaist)
        Call FilledRectangleMarking(BSideWaist)

        Dim Pt0 As Point2d
        ' gdBodyWidth 20 and BSideWaist.X -11 give a target X of -(20 - 22) = 2, at a third of
        ' FinLength. Pt0 is then placed toward it, FinLength less FlareDepth from the side waist.
        Pt0.X = -(gdBodyWidth - Math.Abs(BSideWaist.X) * 2)
        Pt0.Y = udtSetting.FinLength * 0.33
        Call Locate(BSideWaist, Pt0, udtSetting.FinLength - udtSetting.FlareDepth, Pt0)
        Pt1.X = Pt0.X

        If udtSetting.FlareDepth = 0 Then ' Testing to see that scarf hem will meet edge of fabric.
            Call AddLineBP(BSideWaist, Pt1)
        Else
            Call AddLineBP(BSideWaist, Pt0)
        End If
        If udtSetting.FlareDepth > 0 Then
            Call AddLineBP(Pt0, Pt1)
            Call RectangleMarking(Pt0)
        End If

        ' Positive FlareDepth gets the normal back hem shapes; otherwise the hem is a straight
        ' line to Pt1.
        If udtSetting.FlareDepth > 0 Then
            Call SkirtBackHemShapes(CenterHem, Pt1)
        Else
            Call AddLineBP(CenterHem, Pt1)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"

        Call DrawText(dpP0, lyLBack)
        If udtSetting.SeamAll > 0.0 Then
            Call AddSeams(lyLBack, colLBack, True)
        End If
        ' The back is moved by the back offset after its label and allowances are drawn.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyLBack, dpP0)

    End Sub

End Module
