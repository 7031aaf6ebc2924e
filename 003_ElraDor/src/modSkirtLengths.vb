''' <summary>
''' Draws hem allowance lines and seam ticks for straight, princess, panel, flared sheath, gored and
''' side-piece garment fronts and backs, and draws the facing lines and dart legs of faced skirt
''' waists. Most hemline routines first store the hem depth in the shared HemAllowance, choosing it
''' from the garment type, component flag or hem style. The multi-piece routines then switch the CAD
''' layer and colour before each piece, so every line lands on the layer that was set last. Piece
''' edges are offset by udtSetting.SeamAll, and the module-level scratch points are reused from call
''' to call. SsBoxPleat and Side Placket styles suppress the vertical ticks at some edges, and a
''' Side Placket lower style shortens the side end of several front and back fold lines.
''' </summary>
Module modSkirtLengths
    ''' <summary>
    ''' Depth of the fold line from the hem point in Y, set near the start of most hemline routines
    ''' to either HemWidth or SeamAll; a branch that matches none of the listed cases leaves the
    ''' value from the previous call.
    ''' </summary>
    Dim HemAllowance As Double
    ''' <summary>
    ''' This is set only when the lower style is "Side Placket". Each routine that reads it resets
    ''' it to zero for other styles.
    ''' </summary>
    Dim dPlacketWidth As Double = 0
    ''' <summary>
    ''' Angle returned by CalcAngle in the faced-waist routines; it is doubled to place the facing's
    ''' side corner.
    ''' </summary>
    Dim dAngle As Double
    ''' <summary>
    ''' Scratch endpoints for the drawing helpers; each routine fills them just before each draw
    ''' call, so their values carry no meaning between steps.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Scratch results of Locate and LinePt; Int1 and Int2 usually hold the two ends of a fold line
    ''' between offset seams.
    ''' </summary>
    Dim P0, P1, P2, Int1, Int2 As Point2d
    ''' <summary>
    ''' Draws the fold line for a one-piece straight front and, unless suppressed, a short vertical
    ''' seam tick at the side edge; the fold line always ends at the centre front at X = 0, while
    ''' its side end is pulled in by seam allowance plus any placket width.
    ''' </summary>
    Friend Sub DrawStraightFrontHemline(ByVal FSideHem As Point2d) 'Draws Simple Straight Fronts
        ' Garment types 1, 2, 4 and 7 take the full hem width. Types 3 and 8 take the seam
        ' allowance for components 1 to 3 and the hem width for component 5.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                ' Any component flag other than 1, 2, 3 or 5 sets nothing here, so HemAllowance
                ' keeps the value from the previous hemline call.
                Select Case giComponentFlag
                    Case 1, 2, 3
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' The front placket counts two button widths: with ButtonWidth 0.5 and SeamAll
                ' 0.625 it is 1.0 + 0.375 + 0.625 = 2.0, and that amount is taken off the side end
                ' of the fold line below.
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                ' Jumps past the reset, so the placket case runs the same drawing code and keeps
                ' its width.
                GoTo DONTHANG
            Case Else
                dPlacketWidth = 0
DONTHANG:
                ' Body sides 0 and 1 mirror each other: side 0 steps inward by subtracting from
                ' the side X and side 1 by adding to it; any other value draws nothing.
                Select Case giFBodySide
                    Case 0
                        ' The side tick runs from the hem point to the fold line and is left out
                        ' for box pleats and whenever either the lower or the upper style is Side
                        ' Placket.
                        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        ' With FSideHem at (10, 24), SeamAll 0.625, HemAllowance 1.5 and no
                        ' placket, the fold line runs at Y 22.5 from X 9.375 to X 0; with a 2.0
                        ' placket it starts at X 7.375.
                        dpP0.X = FSideHem.X - dPlacketWidth - udtSetting.SeamAll : dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = 0 : dpP1.Y = FSideHem.Y - HemAllowance : DrawHemlineSeam(dpP0, dpP1)
                    Case 1
                        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                            ' Mirror of side 0: the tick and the fold line start SeamAll to the
                            ' right of the side hem, and the placket width is added instead of
                            ' subtracted.
                            dpP0.X = FSideHem.X + udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X + udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        dpP0.X = FSideHem.X + dPlacketWidth + udtSetting.SeamAll : dpP0.Y = FSideHem.Y - HemAllowance
                        dpP1.X = 0 : dpP1.Y = FSideHem.Y - HemAllowance : DrawHemlineSeam(dpP0, dpP1)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of the straight front: the fold line runs from the side to the centre back
    ''' X taken from CbHem, at the side hem's Y, and the inward direction for each body side is the
    ''' reverse of the front's.
    ''' </summary>
    Friend Sub DrawStraightBackHemline(ByVal CbHem As Point2d, ByVal BSideHem As Point2d) 'Draws Simple Straight Backs
        ' Garment type 1 is listed here, as in the front, and takes the full hem width.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' The back placket uses a single button width, so with ButtonWidth 0.5 and SeamAll
                ' 0.625 it is 0.5 + 0.375 + 0.625 = 1.5, against 2.0 on the front.
                dPlacketWidth = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
                GoTo DONTHANG
            Case Else
                dPlacketWidth = 0
DONTHANG:
                ' Body side 0 steps right by adding and side 1 steps left, the opposite of the
                ' front routine for the same side value.
                Select Case giBBodySide
                    Case 0
                        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = BSideHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y
                            dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        dpP0.X = BSideHem.X + dPlacketWidth + udtSetting.SeamAll : dpP0.Y = BSideHem.Y - HemAllowance
                        ' Only CbHem's X is used; the fold line's Y comes from BSideHem, so both
                        ' ends sit level at HemAllowance from the side hem.
                        dpP1.X = CbHem.X : dpP1.Y = BSideHem.Y - HemAllowance : DrawHemlineSeam(dpP0, dpP1)
                    Case 1
                        If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                            dpP0.X = BSideHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y
                            dpP1.X = BSideHem.X - udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        dpP0.X = BSideHem.X - dPlacketWidth - udtSetting.SeamAll : dpP0.Y = BSideHem.Y - HemAllowance
                        dpP1.X = CbHem.X : dpP1.Y = BSideHem.Y - HemAllowance : DrawHemlineSeam(dpP0, dpP1)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws a front split into a centre piece and a side piece, each on its own layer: the centre
    ''' piece runs from CfHem to the centre seam at FCenterHem, and the side piece runs from that
    ''' seam to FSideHem.
    ''' </summary>
    Friend Sub DrawStraightPrincessFrontHemline(ByVal CfHem As Point2d, ByVal FSideHem As Point2d, ByVal FCenterHem As Point2d)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                ' The layer and colour set here stay active until the next SetLayer call, so the
                ' centre piece's lines have to be drawn before the side layer is chosen below.
                gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        ' Only the side piece's fold line reads the placket width set here; the centre piece is
        ' never shortened.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                GoTo DONTHANG
            Case Else
                dPlacketWidth = 0
DONTHANG:
        End Select
        ' The centre piece gets lines only when HemShape is not 6 and the wrap shape text is
        ' exactly "Straight"; any other wrap text skips the centre piece.
        If udtStyle.HemShape <> 6 Then
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    If Not udtStyle.SsBoxPleat Then
                        dpP0.X = FCenterHem.X - udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
                        dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
                    ' The centre fold line uses CfHem's Y, while the side piece below uses
                    ' FSideHem's Y, so the two pieces can sit at different heights.
                    dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = CfHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If
        ' Switches to the side-piece layer; the same type and component rules as the first
        ' selection choose the upper or lower variant.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select
        ' The whole side piece is drawn only when there is neither a centre-front extension nor a
        ' tummy adjustment; a non-zero value in either one leaves the side piece without lines
        ' here.
        If udtSetting.CfExtension = 0 And udtSetting.TummyAdj = 0 Then
            ' The side piece's inner tick sits SeamAll to the right of the centre seam, facing the
            ' centre piece's tick across FCenterHem.
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
                dpP1.X = FCenterHem.X + udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            ' Worked example: with FCenterHem.X 4, FSideHem.X 10, SeamAll 0.625 and placket 2.0,
            ' the side fold line runs from X 4.625 to X 7.375.
            dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FSideHem.Y - HemAllowance
            ' The placket width is subtracted at the side end.
            dpP1.X = FSideHem.X - dPlacketWidth - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the princess front: a centre-back piece runs from CbHem to the seam at
    ''' BCenterHem, then a side piece runs from that seam to BSideHem; unlike the front, no placket
    ''' width is taken off.
    ''' </summary>
    Friend Sub DrawStraightPrincessBackHemline(ByVal CbHem As Point2d, ByVal BSideHem As Point2d, ByVal BCenterHem As Point2d)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        ' The centre-back piece depends on the garment type: skirts, and dresses of some lengths,
        ' drop it for an Inset Hem lower style, while all other types always get it.
        Select Case giGarmentType
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    ' An empty case: an Inset Hem lower style draws nothing for a skirt's
                    ' centre-back piece.
                    Case "Inset Hem"
                    Case Else
                        If Not udtStyle.SsBoxPleat Then
                            dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
                            dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                        ' For skirts, the centre-back fold line takes its Y from BSideHem, not
                        ' from CbHem.
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y - HemAllowance
                        dpP1.X = CbHem.X : dpP1.Y = BSideHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            Case gtDress 'Simple Lining
                ' Dress upper lengths 1 and 2 follow the skirt's rules; any other length always
                ' draws the tick, whatever SsBoxPleat or the Inset Hem style says.
                Select Case udtStyle.ULength
                    Case 1, 2
                        Select Case udtStyleText.LStyle
                            Case "Inset Hem"
                            Case Else
                                If Not udtStyle.SsBoxPleat Then
                                    dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
                                    dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                                dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                        End Select
                    Case Else
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
                        dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X : dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            ' Every type other than skirt and dress draws the centre-back fold line at CbHem's Y
            ' and then the tick unless the piece is box-pleated, with no Inset Hem exception.
            Case Else
                dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                If Not udtStyle.SsBoxPleat Then
                    dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
                    dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select
        ' The side-back piece is drawn only when there is no centre-back extension.
        If udtSetting.CbExtension = 0 Then
            ' This tick sits SeamAll to the left of BCenterHem at the side hem's Y, matching the
            ' centre piece's tick SeamAll to its right.
            If Not udtStyle.SsBoxPleat Then
                dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y
                dpP1.X = BCenterHem.X - udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y - HemAllowance
            dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            ' Only the outer side tick also checks the Side Placket styles; the inner tick checks
            ' SsBoxPleat alone.
            If Not udtStyle.SsBoxPleat And udtStyleText.LStyle <> "Side Placket" And udtStyleText.UStyle <> "Side Placket" Then
                dpP0.X = BSideHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y
                dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a front split into three pieces (centre, panel and side), each on its own layer; the
    ''' points are passed ByRef but are only read here.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelFrontHemline(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, _
                                                     ByRef FPanelHem As Point2d, ByRef FSideHem As Point2d)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        ' The placket width affects only the side piece's fold line at the end of the routine.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                GoTo DONTHANG
            Case Else
                dPlacketWidth = 0
DONTHANG:
        End Select
        ' Centre piece: a tick just left of the centre seam, then the fold line from the centre
        ' front to that tick at CfHem's height.
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = FCenterHem.X - udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - HemAllowance
        dpP1.X = FCenterHem.X - udtSetting.SeamAll : dpP1.Y = CfHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select
        ' A Ruched lower style replaces the panel piece's normal lines with ones drawn at a
        ' shifted ruche line.
        Select Case udtStyleText.LStyle
            Case "Ruched"
                Dim SkirtRucheLine As Point2d, CfSkirtRucheLine As Point2d
                SkirtRucheLine.X = FCenterHem.X
                ' The ruche line is (SkirtGathers − 1) × FinLength smaller in Y than the centre
                ' seam hem: SkirtGathers 1.5 and FinLength 24 give 36 − 24 = 12, so with
                ' FCenterHem.Y 30 the line sits at Y 18 and its fold line at 18 − HemAllowance.
                SkirtRucheLine.Y = FCenterHem.Y - ((udtSetting.SkirtGathers * udtSetting.FinLength) - udtSetting.FinLength)
                CfSkirtRucheLine.X = FPanelHem.X
                CfSkirtRucheLine.Y = SkirtRucheLine.Y
                ' In the ruched case, the fold line and both panel ticks are drawn whatever
                ' SsBoxPleat says.
                dpP0.X = SkirtRucheLine.X + udtSetting.SeamAll : dpP0.Y = CfSkirtRucheLine.Y - HemAllowance
                dpP1.X = CfSkirtRucheLine.X - udtSetting.SeamAll : dpP1.Y = CfSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = SkirtRucheLine.X + udtSetting.SeamAll : dpP0.Y = CfSkirtRucheLine.Y
                dpP1.X = SkirtRucheLine.X + udtSetting.SeamAll : dpP1.Y = CfSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CfSkirtRucheLine.X - udtSetting.SeamAll : dpP0.Y = CfSkirtRucheLine.Y
                dpP1.X = CfSkirtRucheLine.X - udtSetting.SeamAll : dpP1.Y = CfSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            Case Else
                'Draw Full Cf Seam
                If Not udtStyle.SsBoxPleat Then
                    dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FCenterHem.Y
                    dpP1.X = FCenterHem.X + udtSetting.SeamAll : dpP1.Y = FCenterHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                ' The panel fold line spans from SeamAll right of the centre seam to SeamAll left
                ' of the panel seam, at FPanelHem's Y.
                dpP0.X = FCenterHem.X + udtSetting.SeamAll : dpP0.Y = FPanelHem.Y - HemAllowance
                dpP1.X = FPanelHem.X - udtSetting.SeamAll : dpP1.Y = FPanelHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                If Not udtStyle.SsBoxPleat Then
                    dpP0.X = FPanelHem.X - udtSetting.SeamAll : dpP0.Y = FPanelHem.Y
                    dpP1.X = FPanelHem.X - udtSetting.SeamAll : dpP1.Y = FPanelHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        ' Garment types 1, 2, 4 and 7 switch to layer 103 for the side piece.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSFront) : gActiveCAD.SetColor(-1, colUSSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSSFront) : gActiveCAD.SetColor(-1, colUSSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSFront) : gActiveCAD.SetColor(-1, colLSSFront)
                End Select
        End Select
        ' Side piece: a tick right of the panel seam, a fold line shortened at the side by SeamAll
        ' plus the placket width, then a tick left of the side hem; only SsBoxPleat suppresses
        ' these ticks.
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = FPanelHem.X + udtSetting.SeamAll : dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X + udtSetting.SeamAll : dpP1.Y = FPanelHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        dpP0.X = FPanelHem.X + udtSetting.SeamAll : dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X - dPlacketWidth - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub
    ''' <summary>
    ''' Draws a back split into centre, panel and side pieces. Garment types 1, 2, 4 and 7 set the
    ''' full hem width and layer 104 here.
    ''' </summary>
    Friend Sub DrawStraightPrincessPanelBackHemline(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, _
                                                    ByRef BPanelHem As Point2d, ByRef BSideHem As Point2d)
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
                HemAllowance = udtSetting.HemWidth
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
                        HemAllowance = udtSetting.SeamAll
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        ' Centre-back piece: the fold line runs from the centre back to SeamAll right of the
        ' centre seam at CbHem's height, then the tick follows; nothing here depends on LStyle.
        dpP0.X = CbHem.X : dpP0.Y = CbHem.Y - HemAllowance
        dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = CbHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = BCenterHem.X + udtSetting.SeamAll : dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X + udtSetting.SeamAll : dpP1.Y = BCenterHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select
        ' Ruched: the same ruche-line height rule as the front, with the offsets mirrored (minus
        ' at the centre seam, plus at the panel seam), and all three lines drawn whatever
        ' SsBoxPleat says.
        Select Case udtStyleText.LStyle
            Case "Ruched"
                Dim SkirtRucheLine As Point2d, CbSkirtRucheLine As Point2d
                SkirtRucheLine.X = BCenterHem.X
                SkirtRucheLine.Y = BCenterHem.Y - ((udtSetting.SkirtGathers * udtSetting.FinLength) - udtSetting.FinLength)
                CbSkirtRucheLine.X = BPanelHem.X
                CbSkirtRucheLine.Y = SkirtRucheLine.Y
                dpP0.X = SkirtRucheLine.X - udtSetting.SeamAll : dpP0.Y = CbSkirtRucheLine.Y - HemAllowance
                dpP1.X = CbSkirtRucheLine.X + udtSetting.SeamAll : dpP1.Y = CbSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = SkirtRucheLine.X - udtSetting.SeamAll : dpP0.Y = CbSkirtRucheLine.Y
                dpP1.X = SkirtRucheLine.X - udtSetting.SeamAll : dpP1.Y = CbSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = CbSkirtRucheLine.X + udtSetting.SeamAll : dpP0.Y = CbSkirtRucheLine.Y
                dpP1.X = CbSkirtRucheLine.X + udtSetting.SeamAll : dpP1.Y = CbSkirtRucheLine.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            Case Else
                ' Panel piece: a box pleat skips both ticks together, but the fold line between
                ' them is always drawn.
                If Not udtStyle.SsBoxPleat Then
                    dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BPanelHem.Y
                    dpP1.X = BCenterHem.X - udtSetting.SeamAll : dpP1.Y = BPanelHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BPanelHem.X + udtSetting.SeamAll : dpP0.Y = BPanelHem.Y
                    dpP1.X = BPanelHem.X + udtSetting.SeamAll : dpP1.Y = BPanelHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                dpP0.X = BCenterHem.X - udtSetting.SeamAll : dpP0.Y = BPanelHem.Y - HemAllowance
                dpP1.X = BPanelHem.X + udtSetting.SeamAll : dpP1.Y = BPanelHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
        End Select
        ' Garment types 1, 2, 4 and 7 move to layer 106 for the side piece.
        Select Case giGarmentType
            Case gtSloper, gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSBack) : gActiveCAD.SetColor(-1, colUSSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, lyUSSBack) : gActiveCAD.SetColor(-1, colUSSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSBack) : gActiveCAD.SetColor(-1, colLSSBack)
                End Select
        End Select
        ' Side piece: its ticks and fold line run from SeamAll left of the panel seam to SeamAll
        ' right of the side hem, with no placket shortening.
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = BPanelHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y
            dpP1.X = BPanelHem.X - udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        dpP0.X = BPanelHem.X - udtSetting.SeamAll : dpP0.Y = BSideHem.Y - HemAllowance
        dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
        DrawHemlineSeam(dpP0, dpP1)
        If Not udtStyle.SsBoxPleat Then
            dpP0.X = BSideHem.X + udtSetting.SeamAll : dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll : dpP1.Y = BSideHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub
    ''' <summary>
    ''' Draws the hem of a flared sheath front: offsets the side seam by SeamAll, draws the side
    ''' tick up to the fold depth, then curves the fold line from the centre front across to the
    ''' side. FArmDepth and SideHem are ByVal, so the reassignments below change only local copies.
    ''' </summary>
    Friend Sub DrawSheathFlaredFrontHemline(ByVal FArmDepth As Point2d, ByVal SideHem As Point2d, ByVal FinLength As Double)
        ' Any hemline treatment leaves only seam allowance at the hem; with no treatment, the full
        ' hem width is used.
        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        Dim NewHem As Point2d, SeamLine As Point2d, FSideHem As Point2d
        Select Case giFBodySide
            Case 0
                ' Two points 3 units apart on one Y form a horizontal reference at the
                ' centre-front hem, shifted by the centre-front extension; LocatePtArc derives
                ' NewHem from SideHem, this reference and HemAllowance.
                dpP0.X = 0 : dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = -3 : dpP1.Y = FinLength - udtSetting.CfExtension
                LocatePtArc(SideHem, dpP1, dpP0, HemAllowance, NewHem)
                ' LinePt recomputes NewHem from SideHem, its earlier value, HemAllowance and
                ' −gdRAngle; body side 1 uses the opposite angle signs throughout.
                LinePt(SideHem, NewHem, HemAllowance, -gdRAngle, NewHem)
                ' These Locate and LinePt calls shift both ends of the side seam by SeamAll,
                ' replacing FArmDepth and SideHem with the ends of the seam-allowance line.
                Locate(FArmDepth, SideHem, udtSetting.SeamAll, SeamLine)
                Locate(SideHem, FArmDepth, udtSetting.SeamAll, FSideHem)
                LinePt(FArmDepth, SeamLine, udtSetting.SeamAll, -gdRAngle, FArmDepth)
                LinePt(SideHem, FSideHem, udtSetting.SeamAll, gdRAngle, SideHem)
                ' SeamLine is reused here: it becomes the point HemAllowance along the shifted
                ' side seam from SideHem (the distance is passed negated), where the fold line
                ' meets the side.
                Locate(SideHem, FArmDepth, -HemAllowance, SeamLine)
                DrawHemlineSeam(SideHem, SeamLine)
                ' The curve starts on the same reference moved by −HemAllowance in Y and ends at
                ' NewHem; DrawHemline then joins NewHem to the side point.
                dpP0.X = 0
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = -3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension
                DrawHemlineSeamCurve(dpP0, dpP1, NewHem)
                DrawHemline(NewHem, SeamLine)
            ' Body side 1 points the reference toward +3 and reverses every angle sign, mirroring
            ' side 0; other body-side values draw nothing.
            Case 1
                dpP0.X = 0 : dpP0.Y = FinLength - udtSetting.CfExtension
                dpP1.X = 3 : dpP1.Y = FinLength - udtSetting.CfExtension
                LocatePtArc(SideHem, dpP1, dpP0, HemAllowance, NewHem)
                LinePt(SideHem, NewHem, HemAllowance, gdRAngle, NewHem)
                Locate(FArmDepth, SideHem, udtSetting.SeamAll, SeamLine)
                Locate(SideHem, FArmDepth, udtSetting.SeamAll, FSideHem)
                LinePt(FArmDepth, SeamLine, udtSetting.SeamAll, gdRAngle, FArmDepth)
                LinePt(SideHem, FSideHem, udtSetting.SeamAll, -gdRAngle, SideHem)
                Locate(SideHem, FArmDepth, -HemAllowance, SeamLine)
                DrawHemlineSeam(SideHem, SeamLine)
                dpP0.X = 0
                dpP0.Y = FinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = 3
                dpP1.Y = FinLength - HemAllowance - udtSetting.CfExtension
                DrawHemlineSeamCurve(dpP0, dpP1, NewHem)
                DrawHemline(NewHem, SeamLine)
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of the flared sheath: the centre-back reference sits at X = −gdBodyWidth.
    ''' With gdBodyWidth 20, the reference runs from −20 to −17 for side 0 and from −20 to −23 for
    ''' side 1, and for the same side the angle signs are the reverse of the front's.
    ''' </summary>
    Friend Sub DrawSheathFlaredBackHemline(ByVal BArmDepth As Point2d, ByVal BSideHem As Point2d, ByVal FinLength As Double)
        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        Dim NewHem As Point2d, SeamLine As Point2d, BSideLine As Point2d
        Select Case giBBodySide
            Case 0
                dpP0.X = -gdBodyWidth : dpP0.Y = FinLength - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3) : dpP1.Y = FinLength - udtSetting.CbExtension
                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, NewHem)
                LinePt(BSideHem, NewHem, HemAllowance, gdRAngle, NewHem)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, SeamLine)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, BSideLine)
                LinePt(BArmDepth, SeamLine, udtSetting.SeamAll, gdRAngle, BArmDepth)
                LinePt(BSideHem, BSideLine, udtSetting.SeamAll, -gdRAngle, BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, SeamLine)
                DrawHemlineSeam(BSideHem, SeamLine)
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension
                DrawHemlineSeamCurve(dpP0, dpP1, NewHem)
                DrawHemline(NewHem, SeamLine)
            Case 1
                dpP0.X = -gdBodyWidth : dpP0.Y = FinLength - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3) : dpP1.Y = FinLength - udtSetting.CbExtension
                LocatePtArc(BSideHem, dpP1, dpP0, HemAllowance, NewHem)
                LinePt(BSideHem, NewHem, HemAllowance, -gdRAngle, NewHem)
                Locate(BArmDepth, BSideHem, udtSetting.SeamAll, SeamLine)
                Locate(BSideHem, BArmDepth, udtSetting.SeamAll, BSideLine)
                LinePt(BArmDepth, SeamLine, udtSetting.SeamAll, -gdRAngle, BArmDepth)
                LinePt(BSideHem, BSideLine, udtSetting.SeamAll, gdRAngle, BSideHem)
                Locate(BSideHem, BArmDepth, -HemAllowance, SeamLine)
                DrawHemlineSeam(BSideHem, SeamLine)
                dpP0.X = -gdBodyWidth
                dpP0.Y = FinLength - HemAllowance - udtSetting.CbExtension
                dpP1.X = -(gdBodyWidth + 3)
                dpP1.Y = FinLength - HemAllowance - udtSetting.CbExtension
                DrawHemlineSeamCurve(dpP0, dpP1, NewHem)
                DrawHemline(NewHem, SeamLine)
        End Select
    End Sub
    ''' <summary>
    ''' Draws the hem of a gored front: each seam (centre, side-front and side) is offset by SeamAll
    ''' at its hem and hip ends, and a fold-line end is found HemAllowance along it. Every end is
    ''' snapped to one Y, so the fold line is level.
    ''' </summary>
    Friend Sub DrawFlaredGoredFrontHemline(ByRef CfHem As Point2d, ByRef CenterHip As Point2d, _
                            ByRef SideFrontHip As Point2d, ByRef SideHip As Point2d, ByRef CenterHem As Point2d, _
                            ByRef SideFrontHem As Point2d, ByRef SideHem As Point2d, ByRef FinLength As Double)
        Dim SkirtFrontHipLine As Point2d, SkirtFrontHemLine As Point2d, SkirtCFHemLine As Point2d
        ' Only component flags 1 and 5 choose a layer; any other flag draws on whatever layer is
        ' already active.
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
            Case 5 : gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
        End Select
        ' Only hem shape 1 with no hemline treatment and a train style other than 1 gets the full
        ' hem width; every other case gets seam allowance only.
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll
        ' Offsets the centre seam by SeamAll at its hem end and hip end (with opposite angle
        ' signs), then finds SkirtCFHemLine HemAllowance along that offset line from the hem end.
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, SkirtFrontHemLine)
        LinePt(CenterHem, SkirtFrontHemLine, udtSetting.SeamAll, gdRAngle, SkirtFrontHemLine)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, SkirtFrontHipLine)
        LinePt(CenterHip, SkirtFrontHipLine, udtSetting.SeamAll, -gdRAngle, SkirtFrontHipLine)
        Locate(SkirtFrontHemLine, SkirtFrontHipLine, -HemAllowance, SkirtCFHemLine)
        Select Case giGarmentType
            Case gtSkirt
                ' A two-gore skirt slants the centre-front end: P0 is placed from dpP1 (SeamAll
                ' right of CfHem) along the line toward dpP0 (at X 0, 10 further in Y), and the
                ' slanted edge is drawn only for wrap shape 1.
                If udtStyle.NumGores = 2 Then
                    dpP0.X = 0 : dpP0.Y = CfHem.Y + 10
                    dpP1.X = CfHem.X + udtSetting.SeamAll : dpP1.Y = CfHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0) 'so you can see the shape of the faced pc for 2 gores
                    If udtStyle.SkirtWrapShape = 1 Then DrawHemlineSeam(dpP1, P0)
                Else
                    P0.X = CfHem.X : P0.Y = CfHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CfHem.X : P0.Y = CfHem.Y - HemAllowance
        End Select
        ' Forcing SkirtCFHemLine onto P0's Y keeps the centre fold line level, and the side ends
        ' below reuse this Y.
        SkirtCFHemLine.Y = P0.Y
        ' Wrap shape 1 draws the centre gore's tick and fold line; other wrap shapes leave the
        ' centre gore undrawn, while the side gores below are still drawn.
        If udtStyle.SkirtWrapShape = 1 Then DrawHemlineSeam(SkirtFrontHemLine, SkirtCFHemLine)
        If udtStyle.SkirtWrapShape = 1 Then DrawHemlineSeam(P0, SkirtCFHemLine)
        'Draw Upper Body
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
        End Select
        ' Side-front seam: the same offset and HemAllowance steps with the angle signs reversed
        ' give Int1, whose Y is then forced onto the centre fold line.
        Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, SkirtFrontHemLine)
        LinePt(SideFrontHem, SkirtFrontHemLine, udtSetting.SeamAll, -gdRAngle, SkirtFrontHemLine)
        Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, SkirtFrontHipLine)
        LinePt(SideFrontHip, SkirtFrontHipLine, udtSetting.SeamAll, gdRAngle, SkirtFrontHipLine)
        Locate(SkirtFrontHemLine, SkirtFrontHipLine, -HemAllowance, Int1)
        Int1.Y = SkirtCFHemLine.Y
        DrawHemlineSeam(SkirtFrontHemLine, Int1)
        ' The side seam gives Int2 the same way, and the fold line from Int1 to Int2 is drawn last
        ' on the side layer.
        Locate(SideHem, SideHip, udtSetting.SeamAll, SkirtFrontHemLine)
        LinePt(SideHem, SkirtFrontHemLine, udtSetting.SeamAll, gdRAngle, SkirtFrontHemLine)
        Locate(SideHip, SideHem, udtSetting.SeamAll, SkirtFrontHipLine)
        LinePt(SideHip, SkirtFrontHipLine, udtSetting.SeamAll, -gdRAngle, SkirtFrontHipLine)
        Locate(SkirtFrontHemLine, SkirtFrontHipLine, -HemAllowance, Int2)
        Int2.Y = SkirtCFHemLine.Y
        DrawHemlineSeam(SkirtFrontHemLine, Int2)
        DrawHemlineSeam(Int1, Int2)
    End Sub
    ''' <summary>
    ''' Back counterpart of the gored hem: the centre-back lines are always drawn here, and the
    ''' angle signs are reversed from the front's.
    ''' </summary>
    Friend Sub DrawFlaredGoredBackHemline(ByRef CbHem As Point2d, ByRef CenterHip As Point2d, _
                           ByRef SideBackHip As Point2d, ByRef SideHip As Point2d, ByRef CenterHem As Point2d, _
                           ByRef SideBackHem As Point2d, ByRef SideHem As Point2d, ByRef FinLength As Double)
        Dim SkirtBackHipLine, SkirtBackHemLine, SkirtCBHemLine As Point2d
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
            Case 5 : gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        End Select
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll
        'Draw CB to location in skirt back
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, SkirtBackHemLine)
        LinePt(CenterHem, SkirtBackHemLine, udtSetting.SeamAll, -gdRAngle, SkirtBackHemLine)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, SkirtBackHipLine)
        LinePt(CenterHip, SkirtBackHipLine, udtSetting.SeamAll, gdRAngle, SkirtBackHipLine)
        Locate(SkirtBackHemLine, SkirtBackHipLine, -HemAllowance, SkirtCBHemLine)
        Select Case giGarmentType
            Case gtSkirt
                ' Skirts with two or four gores get the slanted centre-back end, measured toward a
                ' point at X = −gdBodyWidth that lies 10 further in Y, and it is always drawn.
                If udtStyle.NumGores = 2 Or udtStyle.NumGores = 4 Then
                    dpP0.X = -gdBodyWidth : dpP0.Y = CbHem.Y + 10
                    dpP1.X = CbHem.X - udtSetting.SeamAll : dpP1.Y = CbHem.Y
                    Locate(dpP1, dpP0, -HemAllowance, P0)
                    DrawHemlineSeam(dpP1, P0)
                Else
                    P0.X = CbHem.X : P0.Y = CbHem.Y - HemAllowance
                End If
            Case Else
                P0.X = CbHem.X : P0.Y = CbHem.Y - HemAllowance
        End Select
        ' The same levelling as the front: both side ends below take this Y.
        SkirtCBHemLine.Y = P0.Y
        DrawHemlineSeam(SkirtBackHemLine, SkirtCBHemLine)
        DrawHemlineSeam(P0, SkirtCBHemLine)
        'Draw Upper Body
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)
        End Select
        Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, SkirtBackHemLine)
        LinePt(SideBackHem, SkirtBackHemLine, udtSetting.SeamAll, gdRAngle, SkirtBackHemLine)
        Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, SkirtBackHipLine)
        LinePt(SideBackHip, SkirtBackHipLine, udtSetting.SeamAll, -gdRAngle, SkirtBackHipLine)
        Locate(SkirtBackHemLine, SkirtBackHipLine, -HemAllowance, Int1)
        Int1.Y = SkirtCBHemLine.Y
        DrawHemlineSeam(SkirtBackHemLine, Int1)
        Locate(SideHem, SideHip, udtSetting.SeamAll, SkirtBackHemLine)
        LinePt(SideHem, SkirtBackHemLine, udtSetting.SeamAll, -gdRAngle, SkirtBackHemLine)
        Locate(SideHip, SideHem, udtSetting.SeamAll, SkirtBackHipLine)
        LinePt(SideHip, SkirtBackHipLine, udtSetting.SeamAll, gdRAngle, SkirtBackHipLine)
        Locate(SkirtBackHemLine, SkirtBackHipLine, -HemAllowance, Int2)
        Int2.Y = SkirtCBHemLine.Y
        DrawHemlineSeam(SkirtBackHemLine, Int2)
        DrawHemlineSeam(Int1, Int2)
    End Sub
    ''' <summary>
    ''' Draws the hem of a flared princess front in three pieces: centre, middle (between the
    ''' side-front and panel seams) and side. Each piece offsets its seams by SeamAll and finds its
    ''' fold-line ends HemAllowance along them.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelFrontHemline(ByVal CfHem As Point2d, ByVal CenterHip As Point2d, _
                                                   ByVal SideFrontHip As Point2d, ByVal SideHip As Point2d, _
                                                   ByVal PanelHip As Point2d, ByVal CenterHem As Point2d, _
                                                   ByVal SideFrontHem As Point2d, ByVal SideHem As Point2d, _
                                                   ByVal PanelHem As Point2d, ByVal SidePanelHem As Point2d, _
                                                   ByVal FinLength As Double)
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUFront) : gActiveCAD.SetColor(-1, colUFront)
            Case 5 : gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
        End Select
        ' The same hem-depth rule as the gored hems.
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        LinePt(CenterHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        LinePt(CenterHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        ' The centre piece's fold-line end is forced to CfHem.Y − HemAllowance, so it meets the
        ' line from the centre front level.
        Int1.Y = CfHem.Y - HemAllowance
        DrawHemlineSeam(P0, Int1)
        P0.X = CfHem.X : P0.Y = CfHem.Y - HemAllowance
        DrawHemlineSeam(P0, Int1)
        'Draw Upper Body & Princess
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSFront) : gActiveCAD.SetColor(-1, colUSFront)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
        End Select
        ' Middle piece: Int1 on the side-front seam and Int2 on the panel seam keep their own Y
        ' values, so this fold line can slope.
        Locate(SideFrontHem, SideFrontHip, udtSetting.SeamAll, P0)
        LinePt(SideFrontHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Locate(SideFrontHip, SideFrontHem, udtSetting.SeamAll, P1)
        LinePt(SideFrontHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)
        Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(PanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        DrawHemlineSeam(P0, Int2)
        DrawHemlineSeam(Int1, Int2)
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSSFront) : gActiveCAD.SetColor(-1, colUSSFront)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSSFront) : gActiveCAD.SetColor(-1, colLSSFront)
        End Select
        'Draw Princess
        Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(SidePanelHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)
        ' The side end starts from a point SeamAll straight left of SideHem instead of an offset
        ' line. Int2 is first found from P0 and the offset hip point, then its X is set 0.25 left
        ' of P0, and it is re-placed HemAllowance from P0 in that direction before its Y is
        ' snapped to Int1's.
        P0.X = SideHem.X - udtSetting.SeamAll : P0.Y = SideHem.Y
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        Int2.X = P0.X - 0.25 : Locate(P0, Int2, HemAllowance, Int2)
        Int2.Y = Int1.Y
        DrawHemlineSeam(P0, Int2)
        DrawHemlineSeam(Int1, Int2)
    End Sub
    ''' <summary>
    ''' Back counterpart of the flared princess front: the angle signs are reversed, and the middle
    ''' piece's panel end is snapped to Int1's Y.
    ''' </summary>
    Friend Sub DrawFlaredPrincessPanelBackHemline(ByVal CbHem As Point2d, ByVal CenterHip As Point2d, _
                                                   ByVal SideBackHip As Point2d, ByVal SideHip As Point2d, _
                                                   ByVal PanelHip As Point2d, ByVal CenterHem As Point2d, _
                                                   ByVal SideBackHem As Point2d, ByVal SideHem As Point2d, _
                                                   ByVal PanelHem As Point2d, ByVal SidePanelHem As Point2d, _
                                                   ByVal FinLength As Double)
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUBack) : gActiveCAD.SetColor(-1, colUBack)
            Case 5 : gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        End Select
        If udtStyle.HemShape <> 1 Or udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If
        If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll
        Locate(CenterHem, CenterHip, udtSetting.SeamAll, P0)
        LinePt(CenterHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Locate(CenterHip, CenterHem, udtSetting.SeamAll, P1)
        LinePt(CenterHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        Int1.Y = CbHem.Y - HemAllowance
        DrawHemlineSeam(P0, Int1)
        P0.X = CbHem.X : P0.Y = CbHem.Y - HemAllowance
        DrawHemlineSeam(P0, Int1)
        'Draw Upper Body & Princess
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSBack) : gActiveCAD.SetColor(-1, colUSBack)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)
        End Select
        ' Middle piece on the side-back layer: Int1 comes from the side-back seam and Int2 from
        ' the panel seam.
        Locate(SideBackHem, SideBackHip, udtSetting.SeamAll, P0)
        LinePt(SideBackHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(SideBackHip, SideBackHem, udtSetting.SeamAll, P1)
        LinePt(SideBackHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)
        Locate(PanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(PanelHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
        Locate(PanelHip, PanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        Int2.Y = Int1.Y
        DrawHemlineSeam(P0, Int2)
        DrawHemlineSeam(Int1, Int2)
        Select Case giComponentFlag
            Case 1 : gActiveCAD.SetLayer(-1, lyUSSBack) : gActiveCAD.SetColor(-1, colUSSBack)
            Case 5 : gActiveCAD.SetLayer(-1, lyLSSBack) : gActiveCAD.SetColor(-1, colLSSBack)
        End Select
        'Draw Princess
        Locate(SidePanelHem, PanelHip, udtSetting.SeamAll, P0)
        LinePt(SidePanelHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(PanelHip, SidePanelHem, udtSetting.SeamAll, P1)
        LinePt(PanelHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)
        ' Mirror of the front side end: the start point is SeamAll right of SideHem, with a 0.25
        ' step to the right before re-placing and snapping Int2.
        P0.X = SideHem.X + udtSetting.SeamAll : P0.Y = SideHem.Y
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int2)
        Int2.X = P0.X + 0.25 : Locate(P0, Int2, HemAllowance, Int2)
        Int2.Y = Int1.Y
        DrawHemlineSeam(P0, Int2)
        DrawHemlineSeam(Int1, Int2)
    End Sub
    ''' <summary>
    ''' Draws straight lines for a front with a side piece, using the full HemWidth from FinLength
    ''' rather than HemAllowance; the centre piece runs from SidePt to X 0, and the side piece runs
    ''' from SidePt to FSideHip.
    ''' </summary>
    Friend Sub DrawStraightSideFrontHemline(ByRef SidePt As Double, ByRef FSideHip As Point2d, ByRef FinLength As Double)
        Dim FSideHip2 As Double
        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)
        ' Only a Side Placket style changes the shared placket width; other styles leave it as the
        ' previous call set it.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                dPlacketWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
                GoTo DONTHANG
            Case Else
DONTHANG:
        End Select
        dpP0.X = SidePt - udtSetting.SeamAll : dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = SidePt - udtSetting.SeamAll : dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = 0 : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)
        ' Hemline sweep 3 moves FSideHip.X by 1, and because FSideHip is ByRef the caller sees the
        ' new X, while FSideHip2 takes a 0.85 step: from X 8 you get FSideHip.X 9 and FSideHip2
        ' 8.85.
        If udtStyle.HemlineSweep = 3 Then
            FSideHip2 = FSideHip.X + 0.85 : FSideHip.X = FSideHip.X + 1
        Else
            FSideHip2 = FSideHip.X
        End If
        dpP0.X = SidePt + udtSetting.SeamAll : dpP0.Y = FinLength
        dpP1.X = SidePt + udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FSideHip2 : dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt + udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' The side piece's outer seam slants from FSideHip.X − SeamAll at the hem to FSideHip2 −
        ' SeamAll at the fold line (8.375 to 8.225 in the sweep-3 example with SeamAll 0.625), and
        ' the short line after it joins that end to FSideHip2.
        dpP0.X = FSideHip.X - udtSetting.SeamAll : dpP0.Y = FinLength
        dpP1.X = FSideHip2 - udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = FSideHip2 - udtSetting.SeamAll : dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = FSideHip2 : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
    End Sub
    ''' <summary>
    ''' Back counterpart: a centre-back piece from SidePt to X = −gdBodyWidth, skipped for an Inset
    ''' Hem style, and a side piece toward BSideHip on the side layer.
    ''' </summary>
    Friend Sub DrawStraightSideBackHemline(ByRef SidePt As Double, ByRef BSideHip As Point2d, ByRef FinLength As Double)
        Dim BSideHip2 As Double
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        If udtStyleText.LStyle <> "Inset Hem" Then
            dpP0.X = SidePt + udtSetting.SeamAll : dpP0.Y = FinLength
            dpP1.X = SidePt + udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = SidePt + udtSetting.SeamAll : dpP0.Y = FinLength - udtSetting.HemWidth
            dpP1.X = -gdBodyWidth : dpP1.Y = FinLength - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)
        End If
        gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)
        ' Sweep 3 moves BSideHip.X by −1 (visible to the caller, since it is ByRef) and sets
        ' BSideHip2 0.85 in the same direction; for example, −8 becomes −9 and −8.85.
        If udtStyle.HemlineSweep = 3 Then
            BSideHip2 = BSideHip.X - 0.85 : BSideHip.X = BSideHip.X - 1
        Else
            BSideHip2 = BSideHip.X
        End If
        dpP0.X = SidePt - udtSetting.SeamAll : dpP0.Y = FinLength
        dpP1.X = SidePt - udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        dpP0.X = BSideHip2 + udtSetting.SeamAll : dpP0.Y = FinLength - udtSetting.HemWidth
        dpP1.X = SidePt - udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
        ' The outer seam slants from BSideHip.X + SeamAll at the hem to BSideHip2 + SeamAll on the
        ' fold line, which is where the fold line above starts.
        dpP0.X = BSideHip.X + udtSetting.SeamAll : dpP0.Y = FinLength
        dpP1.X = BSideHip2 + udtSetting.SeamAll : dpP1.Y = FinLength - udtSetting.HemWidth
        DrawHemlineSeam(dpP0, dpP1)
    End Sub
    ''' <summary>
    ''' Draws the facing of a faced skirt front waist: a facing line at WaistbandWidth from the
    ''' waist in Y from the centre front to the side, the side edge back up to the waist, and the
    ''' centre lines and legs of the waist darts.
    ''' </summary>
    Friend Sub DrawSkirtFrontFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, _
                                        ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, _
                                        ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, _
                                        ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, _
                                        ByRef LeftBot As Point2d)
        Dim dWaistBandWidth As Double
        dWaistBandWidth = udtSetting.WaistbandWidth
        ' P0 is located from FSideWaist toward LeftBot at the band width, and dpP1 is the band
        ' width to its left on the waist's Y; CalcAngle of the three gives the angle that is
        ' doubled to place P1 from FSideWaist.
        Locate(FSideWaist, LeftBot, dWaistBandWidth, P0)
        dpP1.X = P0.X - dWaistBandWidth : dpP1.Y = FSideWaist.Y
        dAngle = CalcAngle(FSideWaist, P0, dpP1)
        LinePt(FSideWaist, P0, dWaistBandWidth, dAngle * 2, P1)
        ' Overriding P1's Y makes the facing's side corner level with the centre-front facing
        ' line, so the two lines meet.
        P1.Y = CfWaistPt.Y + dWaistBandWidth
        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
        AddLineBP(dpP0, P1)
        AddLineBP(FSideWaist, P1)
        ' The first dart is drawn for any hemline sweep except 2.
        If udtStyle.HemlineSweep <> 2 Then
            'Draw in Center Front Dart
            LocateMid(RDart1, LDart1, P0)
            ' Each dart leg runs from its waist point to the dart's mid X on the facing line, and
            ' the dart's centre line runs from CfWaistPt.Y − LFDartLength to the facing line.
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart1, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart1, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
        End If
        ' The second dart is drawn here only for exactly two darts and an LStyle other than 12;
        ' with three darts, the block below draws it regardless of LStyle.
        If udtStyle.LStyle <> 12 Then 'Gathered Front Waist
            'Draw in Double Width Fronts if two front waist darts
            If udtStyle.NumFWaistDarts = 2 Then
                LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
                DrawDartLeg(RDart2, dpP0)
                dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
                DrawDartLeg(LDart2, dpP0)
                dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
                dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + dWaistBandWidth
                DrawDartLeg(dpP0, dpP1)
            End If
        End If
        'Draw in 3 Waist Darts
        If udtStyle.NumFWaistDarts = 3 Then
            ' With three darts, darts two and three are both drawn whatever LStyle is, using the
            ' same leg and centre-line layout.
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
            'Draw 3rd Dart in center front 
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CfWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the faced waist: it also draws the centre-back edge of the facing, and
    ''' its dart centre lines use LFDartLength as on the front.
    ''' </summary>
    Friend Sub DrawSkirtBackFacedWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, _
                                       ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, _
                                       ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, _
                                       ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, _
                                       ByRef LeftBot As Point2d)
        Dim dWaistBandWidth As Double
        dWaistBandWidth = udtSetting.WaistbandWidth
        Locate(BSideWaist, LeftBot, dWaistBandWidth, P0)
        dpP1.X = P0.X - dWaistBandWidth : dpP1.Y = BSideWaist.Y
        dAngle = CalcAngle(BSideWaist, P0, dpP1)
        LinePt(BSideWaist, P0, dWaistBandWidth, dAngle * 2, P1)
        P1.Y = CbWaistPt.Y + dWaistBandWidth
        ' The back facing line starts at CbWaistPt.X, not at X 0 as on the front.
        dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
        AddLineBP(dpP0, P1)
        AddLineBP(BSideWaist, P1)
        dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
        ' Closure 1 gets a plain line for the facing's centre-back edge; any other closure draws
        ' that edge with DrawCB and, when SeamAll is positive, continues it SeamAll past the
        ' facing line.
        Select Case udtStyle.LClosure
            Case 1 : AddLineBP(dpP0, CbWaistPt)
            Case Else
                DrawCB(dpP0, CbWaistPt)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
                    dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y + dWaistBandWidth + udtSetting.SeamAll
                    DrawCB(dpP0, dpP1)
                End If
        End Select
        ' The same dart rules as the front, with NumBWaistDarts deciding the second and third
        ' darts.
        If udtStyle.HemlineSweep <> 2 Then
            'Draw in Center Back Darts
            LocateMid(RDart1, LDart1, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart1, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart1, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
        End If
        If udtStyle.LStyle <> 12 Then 'Gathered Back Waist
            'Draw in Double Width Backs if two back waist darts
            If udtStyle.NumBWaistDarts = 2 Then
                LocateMid(RDart2, LDart2, P0)
                dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
                DrawDartLeg(RDart2, dpP0)
                dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
                DrawDartLeg(LDart2, dpP0)
                dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LFDartLength
                dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + dWaistBandWidth
                DrawDartLeg(dpP0, dpP1)
            End If
        End If
        'Draw in 3 Waist Darts
        If udtStyle.NumBWaistDarts = 3 Then
            LocateMid(RDart2, LDart2, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart2, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
            'Draw 3rd Dart in center back
            LocateMid(RDart3, LDart3, P0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(RDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(LDart3, dpP0)
            dpP0.X = P0.X : dpP0.Y = CbWaistPt.Y - udtSetting.LFDartLength
            dpP1.X = P0.X : dpP1.Y = CbWaistPt.Y + dWaistBandWidth
            DrawDartLeg(dpP0, dpP1)
        End If
    End Sub
End Module
