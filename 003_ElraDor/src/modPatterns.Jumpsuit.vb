' Builds the full set of jumpsuit and pants pattern pieces on the active CAD drawing from the
' shared style records. DrawJumpsuit first clears and hides the drawing. It then picks a bodice
' from the style name in udtStyleText.UStyle and from udtStyle.ULength, using neckline, yoke,
' panel and dart codes to choose the front and back variants. Next it draws the lower half, chosen
' by ULength, the dart codes and udtStyleText.LStyle, and adds the hem named in PantsHemline,
' optional gussets and the sloper before showing the drawing again. Every choice reads
' module-level state, and a few branches write back into udtStyle and udtStyleText, so those
' changed values outlive the call.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.TextEdit
Imports CADEngineCameo.Core

Partial Module modPatterns
    ''' <summary>
    ''' Takes no arguments and returns nothing: all input comes from the shared style records and
    ''' all output goes onto gActiveCAD. The stages run in a fixed order: reset and hide, bodice,
    ''' pants, hem, gussets, sloper, then show. A UStyle, ULength, LStyle or PantsHemline value that
    ''' matches no case adds no pieces for that stage and raises no error, and the later stages
    ''' still run.
    ''' </summary>
    Friend Sub DrawJumpsuit()

        ' Both body-side counters are reset to 0 before any piece is drawn, so values left from an
        ' earlier pattern do not carry into this one.
        giFBodySide = 0
        giBBodySide = 0

        ' The combination-facing flag is computed once, before any drawing routine below runs, and
        ' kept in the global gbComboFacing.
        gbComboFacing = SetCombinationFacing()
        ' The canvas is hidden and then cleared, so every piece below lands on an empty drawing.
        ' It is shown again only at the very end, and only under the condition tested there.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' The bodice is chosen by matching the style name against the literal strings below. A
        ' name that is not listed draws no bodice, but the pants, hem, gusset and sloper stages
        ' still run.
        Select Case udtStyleText.UStyle
            ' For these three names ULength picks the routine family: 0 uses the Sheath routines,
            ' 1 and 3 the Dress routines, and 2 the Peplum routines. Any other ULength draws no
            ' bodice in this branch.
            Case "Classic", "Tee Shirt", "Sleeveless"
                'draws a basic bodice with a waistline seam
                Select Case udtStyle.ULength
                    ' Lengths 1 and 3 share one path. Both belted flags are forced False here and
                    ' never restored, so they remain False in udtStyle after this call.
                    Case 1, 3
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                        ' Neckline codes 20 and 33 both select the cowl front. That choice
                        ' overrides every yoke, panel and front-dart setting, so only the back is
                        ' still chosen, and by BDarts alone.
                        Select Case udtStyle.FNeckline
                            Case 20, 33
                                DressCowlFront()

                                ' BDarts 1 to 4 pick a princess variant of the back, while 0 or
                                ' any other value falls to the plain DressBack. Exactly one back
                                ' is therefore drawn on the cowl path.
                                Select Case udtStyle.BDarts
                                    Case 1 'shoulder princess
                                        DressShoulderPrincessBack()
                                    Case 2 'armscye princess
                                        DressArmscyePrincessBack()
                                    Case 3 'neckline princess
                                        DressNecklinePrincessBack()
                                    Case 4 'princess panel
                                        DressPrincessPanelBack()
                                    Case Else
                                        DressBack()
                                End Select

                            Case Else
                                ' Without a cowl neckline the front yoke flag is tested first.
                                ' When it is True, a yoke front replaces the dart-based front
                                ' entirely, and FDarts and PanelStyle are not consulted.
                                Select Case udtStyle.FYoke
                                    Case True
                                        ' Each YokeSeam value from 1 to 5 calls its own Sheath
                                        ' front-yoke routine, even on this Dress-length path. A
                                        ' YokeSeam of 0 or above 5 matches no case, so no front
                                        ' piece is added.
                                        Select Case udtStyle.YokeSeam
                                            Case 5
                                                SheathTuxedoYoke()
                                            Case 4
                                                SheathNecklineYokeFront()
                                            Case 1
                                                SheathChestYokeFront()
                                            Case 2
                                                SheathShoulderYokeFront()
                                            Case 3
                                                SheathArmscyeYokeFront()
                                        End Select

                                        ' With both yokes on, the back yoke is keyed by the same
                                        ' YokeSeam as the front, so the two yoke seams always
                                        ' agree. Only 1 to 3 have Dress back yokes, so YokeSeam 4
                                        ' or 5 adds no back from this block.
                                        Select Case udtStyle.BYoke
                                            Case True
                                                Select Case udtStyle.YokeSeam
                                                    Case 1
                                                        DressChestYokeBack()
                                                    Case 2
                                                        DressShoulderYokeBack()
                                                    Case 3
                                                        DressArmscyeYokeBack()
                                                End Select

                                            Case Else
                                                ' Front yoke with no back yoke: the back comes from
                                                ' BDarts exactly as on the other Dress paths, with
                                                ' DressBack for 0 or any unlisted code.
                                                Select Case udtStyle.BDarts
                                                    Case 1 'shoulder princess
                                                        DressShoulderPrincessBack()
                                                    Case 2 'armscye princess
                                                        DressArmscyePrincessBack()
                                                    Case 3 'neckline princess
                                                        DressNecklinePrincessBack()
                                                    Case 4 'princess panel
                                                        DressPrincessPanelBack()
                                                    Case Else

                                                        DressBack()

                                                End Select
                                        End Select

                                    Case Else
                                        ' With no front yoke, the back yoke flag decides two
                                        ' things: whether the back is a yoke, and whether front
                                        ' panels are considered at all.
                                        Select Case udtStyle.BYoke
                                            Case True
                                                ' With only a back yoke, the front comes from FDarts
                                                ' and PanelStyle is ignored. Codes 8, 9, 12 and 13
                                                ' give princess fronts, and every other code,
                                                ' including 0 and 4 to 7, gives DressFront.
                                                Select Case udtStyle.FDarts
                                                    Case 8 'Shoulder Princess Arm
                                                        DressShoulderPrincessFront()
                                                    Case 9 'Armscye Princess
                                                        DressArmscyePrincessFront()
                                                    Case 12 'Neckline Princess
                                                        DressNecklinePrincessFront()
                                                    Case 13 'Princess Panel
                                                        DressPrincessPanelFront()
                                                    Case Else
                                                        DressFront()
                                                End Select

                                                ' The back yoke again follows YokeSeam 1 to 3. Any
                                                ' other value adds no back, even though a front has
                                                ' already been drawn just above.
                                                Select Case udtStyle.YokeSeam
                                                    Case 1
                                                        DressChestYokeBack()
                                                    Case 2
                                                        DressShoulderYokeBack()
                                                    Case 3
                                                        DressArmscyeYokeBack()
                                                End Select

                                            Case Else 'no Front Yoke or Back Yoke

                                                ' A PanelStyle above 0 replaces the dart-based
                                                ' front. A value above 2 matches neither case, so no
                                                ' front is drawn, yet the back below is still drawn.
                                                If udtStyle.PanelStyle > 0 Then
                                                    Select Case udtStyle.PanelStyle
                                                        Case 1 'princess panels

                                                            ' PanelStyle 1 draws the cross-panel front whatever
                                                            ' FDarts holds.
                                                            DressCrossPanelFront()

                                                        Case 2
                                                            ' Under PanelStyle 2, InsetPanel 2 draws the ruched
                                                            ' side front and InsetPanel 1 the ruched inset
                                                            ' front. Any other InsetPanel adds no front.
                                                            Select Case udtStyle.InsetPanel
                                                                Case 2  'inset side
                                                                    DressRuchedSideFront()
                                                                Case 1
                                                                    DressRuchedInsetFront()
                                                            End Select
                                                    End Select

                                                    ' The empty Then branch skips the back only for
                                                    ' PanelStyle 2 with InsetPanel 2. Every other panel
                                                    ' combination falls to the BDarts back below.
                                                    ' Example: PanelStyle 2, InsetPanel 1 and BDarts 0
                                                    ' draw DressRuchedInsetFront and then DressBack.
                                                    If udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 2 Then
                                                    Else
                                                        Select Case udtStyle.BDarts
                                                            Case 1 'shoulder princess
                                                                DressShoulderPrincessBack()
                                                            Case 2 'armscye princess
                                                                DressArmscyePrincessBack()
                                                            Case 3 'neckline princess
                                                                DressNecklinePrincessBack()
                                                            Case 4 'princess panel
                                                                DressPrincessPanelBack()
                                                            Case Else
                                                                DressBack()
                                                        End Select
                                                    End If
                                                Else
                                                    ' With no yokes and no panels, FDarts picks the
                                                    ' front and BDarts picks the back independently, so
                                                    ' any princess front can pair with any princess or
                                                    ' plain back.
                                                    Select Case udtStyle.FDarts
                                                        Case 8 'Shoulder Princess Arm
                                                            DressShoulderPrincessFront()
                                                        Case 9 'Armscye Princess
                                                            DressArmscyePrincessFront()
                                                        Case 12 'Neckline Princess
                                                            DressNecklinePrincessFront()
                                                        Case 13 'Princess Panel
                                                            DressPrincessPanelFront()
                                                        Case Else
                                                            DressFront()
                                                    End Select

                                                    Select Case udtStyle.BDarts
                                                        Case 1 'shoulder princess
                                                            DressShoulderPrincessBack()
                                                        Case 2 'armscye princess
                                                            DressArmscyePrincessBack()
                                                        Case 3 'neckline princess
                                                            DressNecklinePrincessBack()
                                                        Case 4 'princess panel
                                                            DressPrincessPanelBack()
                                                        Case Else
                                                            DressBack()
                                                    End Select
                                                End If

                                        End Select
                                End Select

                        End Select

                    ' Length 2 draws peplum bodice pieces. While the routines in this branch run,
                    ' PeplumStyle is empty and both belted flags are True; all three are
                    ' overwritten again once the back is drawn.
                    Case 2
                        ' Any PeplumStyle set before this call is discarded here. At the end of
                        ' this branch it becomes "Straight", whatever it held before.
                        udtStyleText.PeplumStyle = ""
                        udtStyle.BeltedFront = True
                        udtStyle.BeltedBack = True
                        Select Case udtStyle.FNeckline

                            ' The peplum cowl front ignores panels and front darts. The neckline
                            ' test before the back lets the cowl path through, so a back is always
                            ' added for it.
                            Case 20, 33     'Draped Cowl
                                PeplumCowlFront()

                            Case Else
                                ' PanelStyle 1 and 2 reuse the Dress panel routines here rather
                                ' than Peplum ones. A PanelStyle above 2 matches neither case and
                                ' adds no front.
                                If udtStyle.PanelStyle > 0 Then
                                    Select Case udtStyle.PanelStyle
                                        Case 1 'princess panels
                                            DressCrossPanelFront()
                                        Case 2
                                            ' Unlike the Dress path, any InsetPanel other than 2,
                                            ' not only 1, draws the ruched inset front together
                                            ' with its matching back. Example: InsetPanel 0 gives
                                            ' DressRuchedInsetFront and then DressRuchedInsetBack.
                                            Select Case udtStyle.InsetPanel
                                                Case 2 'ruched tie inset side
                                                    DressRuchedSideFront()
                                                Case Else
                                                    DressRuchedInsetFront()
                                                    DressRuchedInsetBack()
                                            End Select
                                    End Select
                                Else
                                    ' FDarts 4 to 7 all share PeplumFrontDarts, and 8, 9, 12 and
                                    ' 13 pick princess fronts. Anything else gives PeplumFront.
                                    ' Among the classic lengths, only this peplum path treats
                                    ' codes 4 to 7 separately; the Dress and Sheath paths send
                                    ' them to their default front.
                                    Select Case udtStyle.FDarts
                                        Case 4, 5, 6, 7 '4/8/15 added Side Front Waist Dart
                                            PeplumFrontDarts()
                                        Case 8
                                            PeplumShoulderPrincessFront()
                                        Case 9
                                            PeplumArmscyePrincessFront()
                                        Case 12
                                            PeplumNecklinePrincessFront()
                                        Case 13
                                            PeplumPrincessPanelFront()
                                        Case Else
                                            PeplumFront()
                                    End Select
                                End If
                        End Select

                        ' PanelStyle 2 skips this back unless the front is the draped cowl. The inset
                        ' case has already drawn its own back, and the ruched side case draws none.
                        If udtStyle.PanelStyle <> 2 Or udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 33 Then
                            ' BDarts picks the peplum back here. Example: PanelStyle 1 with BDarts
                            ' 3 draws DressCrossPanelFront and then PeplumNecklinePrincessBack.
                            ' Neckline 20 with PanelStyle 2 draws PeplumCowlFront and then a back
                            ' chosen by BDarts.
                            Select Case udtStyle.BDarts
                                Case 1 'shoulder princess
                                    PeplumShoulderPrincessBack()
                                Case 2 'armscye princess
                                    PeplumArmscyePrincessBack()
                                Case 3 'neckline princess
                                    PeplumNecklinePrincessBack()
                                Case 4 'princess panel
                                    PeplumPrincessPanelBack()
                                Case Else
                                    PeplumBack()
                            End Select
                        End If

                        ' After both pieces are drawn, PeplumStyle becomes "Straight" and both
                        ' belted flags become False. These values, not the earlier ones, stay in
                        ' the shared records when the method returns.
                        udtStyleText.PeplumStyle = "Straight"
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False 'not belted in the back

                    ' Length 0 draws the sheath bodice that pairs with pants. Unlike the Dress
                    ' path, the yoke flag is tested before the neckline, so a front yoke overrides
                    ' neckline 20 or 33 here.
                    Case 0
                        Select Case udtStyle.FYoke
                            Case True
                                ' YokeSeam 1 to 5 select the same five front yokes as on the Dress
                                ' path. Any other value adds no front.
                                Select Case udtStyle.YokeSeam
                                    Case 5
                                        SheathTuxedoYoke()
                                    Case 4
                                        SheathNecklineYokeFront()
                                    Case 1
                                        SheathChestYokeFront()
                                    Case 2
                                        SheathShoulderYokeFront()
                                    Case 3
                                        SheathArmscyeYokeFront()
                                End Select

                                ' When the back is yoked, YokeSeam 1 to 4 map to matching back
                                ' yokes. Any other value, including 5 for the tuxedo front, falls
                                ' to SheathArmscyeYokeBack, so this block always draws a back.
                                Select Case udtStyle.BYoke
                                    Case True
                                        Select Case udtStyle.YokeSeam
                                            Case 1 'the bodice has a chest yoke
                                                SheathChestYokeBack()
                                            Case 2
                                                SheathShoulderYokeBack()
                                            Case 3
                                                SheathArmscyeYokeBack()
                                            Case 4
                                                SheathNecklineYokeBack()
                                            Case Else
                                                SheathArmscyeYokeBack()
                                        End Select

                                    Case Else
                                        ' Front yoke with a plain back: BDarts picks one of the
                                        ' four princess backs, or SheathBack by default.
                                        Select Case udtStyle.BDarts
                                            Case 1 'shoulder princess
                                                SheathShoulderPrincessBack()
                                            Case 2 'armscye princess
                                                SheathArmscyePrincessBack()
                                            Case 3 'neckline princess
                                                SheathNecklinePrincessBack()
                                            Case 4 'princess panel
                                                SheathPrincessPanelBack()
                                            Case Else
                                                SheathBack()
                                        End Select
                                End Select

                            Case Else
                                ' With no front yoke, neckline 20 or 33 draws the cowl front with
                                ' a BDarts back. BYoke is ignored on that path.
                                Select Case udtStyle.FNeckline
                                    Case 20, 33 'draped cowl
                                        SheathCowlFront()
                                        Select Case udtStyle.BDarts
                                            Case 1 'shoulder princess
                                                SheathShoulderPrincessBack()
                                            Case 2 'armscye princess
                                                SheathArmscyePrincessBack()
                                            Case 3 'neckline princess
                                                SheathNecklinePrincessBack()
                                            Case 4 'princess panel
                                                SheathPrincessPanelBack()
                                            Case Else
                                                SheathBack()
                                        End Select

                                    Case Else
                                        ' Otherwise FDarts picks the front. The default case
                                        ' covers 0 and the dart codes 4 to 7 alike, all drawing
                                        ' SheathFront.
                                        Select Case udtStyle.FDarts
                                            Case 8 'Shoulder Princess Arm
                                                SheathShoulderPrincessFront()
                                            Case 9 'Armscye Princess
                                                SheathArmscyePrincessFront()
                                            Case 12
                                                SheathNecklinePrincessFront()
                                            Case 13 'Princess Panel
                                                SheathPrincessPanelFront()
                                            Case Else
                                                SheathFront()
                                        End Select

                                        ' With a back yoke only YokeSeam 1 to 3 are handled, with
                                        ' no default as the yoked-front block has, so 4 or 5 adds
                                        ' no back. Without a back yoke, BDarts decides.
                                        Select Case udtStyle.BYoke
                                            Case True
                                                Select Case udtStyle.YokeSeam
                                                    Case 1
                                                        SheathChestYokeBack()
                                                    Case 2
                                                        SheathShoulderYokeBack()
                                                    Case 3
                                                        SheathArmscyeYokeBack()
                                                End Select

                                            Case Else
                                                Select Case udtStyle.BDarts
                                                    Case 1 'shoulder princess
                                                        SheathShoulderPrincessBack()
                                                    Case 2 'armscye princess
                                                        SheathArmscyePrincessBack()
                                                    Case 3 'neckline princess
                                                        SheathNecklinePrincessBack()
                                                    Case 4 'princess panel
                                                        SheathPrincessPanelBack()
                                                    Case Else
                                                        SheathBack()
                                                End Select
                                        End Select
                                End Select
                        End Select
                End Select

            ' Each style from here on picks fixed routines by ULength: 0 selects the sheath
            ' version and other lengths the dress version, unless a case lists lengths itself.
            ' Tank ignores all dart, yoke and panel settings.
            Case "Tank"
                Select Case udtStyle.ULength
                    Case 0
                        SheathFront()
                        SheathTankBack()
                    Case Else
                        DressFront()
                        DressTankBack()
                End Select

            ' Infinity draws a single front for every ULength and adds no back from here.
            Case "Infinity"
                InfinitySheathFront()

            ' Deco uses the Dress front for every ULength, including 0. Its back is picked by
            ' BDarts exactly as on the classic Dress paths.
            Case "Deco"
                DressDecoFront()
                Select Case udtStyle.BDarts
                    Case 1 'shoulder princess
                        DressShoulderPrincessBack()
                    Case 2 'armscye princess
                        DressArmscyePrincessBack()
                    Case 3 'neckline princess
                        DressNecklinePrincessBack()
                    Case 4 'princess panel
                        DressPrincessPanelBack()
                    Case Else
                        DressBack()
                End Select

            ' Twist pairs its front with the plain back of the same family and ignores BDarts and
            ' the yoke flags.
            Case "Twist"
                Select Case udtStyle.ULength
                    Case 0
                        SheathTwistTopFront()
                        SheathBack()
                    Case Else
                        TwistTopFront()
                        DressBack()
                End Select

            ' Puzzle has only a sheath case, so any ULength other than 0 draws no bodice.
            Case "Puzzle"
                Select Case udtStyle.ULength
                    Case 0
                        SheathPuzzleFront()
                        SheathBack()
                End Select

            ' Sundress draws only a front from here. Either yoke flag being True selects the yoked
            ' front, so a back yoke alone still changes the front piece.
            Case "Sundress"
                Select Case udtStyle.ULength
                    Case 0
                        If (udtStyle.FYoke = True) Or (udtStyle.BYoke = True) Then
                            SundressYokedFront()
                        Else
                            SundressSheathFront()
                        End If
                    Case Else
                        If (udtStyle.FYoke = True) Or (udtStyle.BYoke = True) Then
                            DressSundressYokedFront()
                        Else
                            DressSundressFront()
                        End If
                End Select

                ' StrapStyle is overwritten with 2 for every sundress. Straps are then drawn
                ' unless the neckline code is 22, but StrapStyle stays 2 even when they are
                ' skipped.
                udtStyle.StrapStyle = 2
                If udtStyle.FNeckline <> 22 Then Call StraightStraps()

            ' Halter adds the tie unless FNeckline is 11 or 12, and the same test is repeated in
            ' both length branches. Example: FNeckline 5 adds HalterTie, and 11 does not.
            Case "Halter"
                Select Case udtStyle.ULength
                    Case 0
                        ' The sheath halter sends FDarts 4 to 7 to its darted front and 9 to its
                        ' armscye princess front. The dress halter below distinguishes only 9.
                        Select Case udtStyle.FDarts
                            Case 4, 5, 6, 7 '4/8/15 added side front waist dart
                                HalterSheathFrontDarts()
                            Case 9
                                HalterSheathArmscyePrincessFront()
                            Case Else
                                HalterSheathFront()
                        End Select

                        If (udtStyle.FNeckline <> 11) And (udtStyle.FNeckline <> 12) Then
                            HalterTie()
                        End If
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 9
                                DressHalterArmscyePrincessFront()
                            Case Else
                                DressHalterFront()
                        End Select

                        If (udtStyle.FNeckline <> 11) And (udtStyle.FNeckline <> 12) Then
                            HalterTie()
                        End If
                End Select

            ' Dolman chooses front and back from their own yoke flags. Only front code 8 or back
            ' code 1 changes the variant; every other dart code gives the plain dolman piece.
            Case "Dolman"
                Select Case udtStyle.ULength
                    Case 0
                        If udtStyle.FYoke = True Then
                            Select Case udtStyle.FDarts
                                Case 8
                                    SheathYokedDolmanPrincessFront()
                                Case Else
                                    SheathYokedDolmanFront()
                            End Select
                        Else
                            Select Case udtStyle.FDarts
                                Case 8
                                    SheathDolmanShoulderPrincessFront()
                                Case Else
                                    SheathDolmanFront()
                            End Select
                        End If

                        If udtStyle.BYoke = True Then
                            Select Case udtStyle.BDarts
                                Case 1
                                    SheathYokedDolmanPrincessBack()
                                Case Else
                                    SheathYokedDolmanBack()
                            End Select
                        Else
                            Select Case udtStyle.BDarts
                                Case 1
                                    SheathDolmanShoulderPrincessBack()
                                Case Else
                                    SheathDolmanBack()
                            End Select
                        End If
                    Case Else
                        If udtStyle.FYoke = True Then
                            Select Case udtStyle.FDarts
                                Case 8
                                    DressYokedDolmanPrincessFront()
                                Case Else
                                    DressYokedDolmanFront()
                            End Select
                        Else
                            Select Case udtStyle.FDarts
                                Case 8
                                    ' On the unyoked dress-length front, FDarts 8 with PanelStyle
                                    ' 1 gives the cross-panel front, and any other PanelStyle
                                    ' keeps the shoulder princess front. No other dolman branch
                                    ' looks at PanelStyle.
                                    Select Case udtStyle.PanelStyle
                                        Case 1
                                            DressDolmanCrossPanelFront()
                                        Case Else
                                            DressDolmanShoulderPrincessFront()
                                    End Select
                                Case Else
                                    DressDolmanFront()
                            End Select
                        End If

                        If udtStyle.BYoke = True Then
                            Select Case udtStyle.BDarts
                                Case 1
                                    DressYokedDolmanPrincessBack()
                                Case Else
                                    DressYokedDolmanBack()
                            End Select
                        Else
                            Select Case udtStyle.BDarts
                                Case 1
                                    DressDolmanShoulderPrincessBack()
                                Case Else
                                    DressDolmanBack()
                            End Select
                        End If
                End Select

            ' Raglan draws a front only, for either length.
            Case "Raglan"
                Select Case udtStyle.ULength
                    Case 0
                        SheathRaglanFront()
                    Case Else
                        DressRaglanFront()
                End Select

            ' Kimono uses FDarts 8 for a princess front and BDarts 1 for a princess back. At dress
            ' length, FDarts 8 with PanelStyle 1 gives the cross-panel front instead.
            Case "Kimono"
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.FDarts
                            Case 8
                                SheathKimonoShoulderPrincessFront()
                            Case Else
                                SheathKimonoFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1
                                SheathKimonoShoulderPrincessBack()
                            Case Else
                                SheathKimonoBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 8
                                Select Case udtStyle.PanelStyle
                                    Case 1
                                        DressKimonoCrossPanelFront()
                                    Case Else
                                        DressKimonoShoulderPrincessFront()
                                End Select
                            Case Else
                                DressKimonoFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1
                                DressKimonoShoulderPrincessBack()
                            Case Else
                                DressKimonoBack()
                        End Select
                End Select

            ' Bandeau follows the kimono choices, FDarts 8 and BDarts 1, with no panel option.
            Case "Bandeau"
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.FDarts
                            Case 8
                                SheathBandeauShoulderPrincessFront()
                            Case Else
                                SheathBandeauFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1
                                SheathBandeauShoulderPrincessBack()
                            Case Else
                                SheathBandeauBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 8
                                DressBandeauShoulderPrincessFront()
                            Case Else
                                DressBandeauFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1
                                DressBandeauShoulderPrincessBack()
                            Case Else
                                DressBandeauBack()
                        End Select
                End Select

            Case "Strapped"
                Select Case udtStyle.ULength
                    Case 0
                        ' Strapped treats only FDarts 5, not 4, 6 or 7, as the darted front, and 9
                        ' as the armscye princess front. For the back, only BDarts 2 differs from
                        ' the plain back.
                        Select Case udtStyle.FDarts
                            Case 5
                                StrappedSheathFrontDarts()
                            Case 9
                                StrappedSheathArmscyePrincessFront()
                            Case Else
                                StrappedSheathFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 2
                                StrappedSheathArmscyePrincessBack()
                            Case Else
                                StrappedSheathBack()
                        End Select

                    Case Else
                        Select Case udtStyle.FDarts
                            Case 5
                                StrappedDressFrontDarts()
                            Case 9
                                StrappedDressArmscyePrincessFront()
                            Case Else
                                StrappedDressFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 2
                                StrappedDressArmscyePrincessBack()
                            Case Else
                                StrappedDressBack()
                        End Select

                End Select

                ' Unlike Sundress, there is no neckline test: StrapStyle is set to 1 and straight
                ' straps are always drawn, for any length.
                udtStyle.StrapStyle = 1
                StraightStraps()

            ' Ballet uses the dress off-shoulder pieces for lengths 1 to 3 and the sheath pieces
            ' for 0. Any other length draws no bodice, but StrapStyle 2 and the straps below are
            ' still applied.
            Case "Ballet"
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        Select Case udtStyle.FDarts
                            Case 9
                                DressOffShoulderArmscyePrincessFront()
                            Case Else
                                DressOffShoulderFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 2
                                DressOffShoulderArmscyePrincessBack()
                            Case Else
                                DressOffShoulderBack()
                        End Select

                    Case 0
                        Select Case udtStyle.FDarts
                            Case 9
                                SheathOffShoulderArmscyePrincessFront()
                            Case Else
                                SheathOffShoulderFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 2
                                SheathOffShoulderArmscyePrincessBack()
                            Case Else
                                SheathOffShoulderBack()
                        End Select
                End Select

                udtStyle.StrapStyle = 2
                StraightStraps()

            Case "Criss Cross"

                ' Criss Cross gives FDarts 0 the no-dart front. At dress length, 8 gives the
                ' cross-panel front. Every other code gives the darted criss-cross front.
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.FDarts
                            Case 0
                                SheathCrissCrossNoDarts()
                            Case Else
                                SheathCrissCrossFront()
                        End Select

                        ' The sheath back lists its codes explicitly: 0 and 5 to 9 give SheathBack
                        ' and 1 to 4 the princess backs. A BDarts outside 0 to 9 adds no back,
                        ' whereas the dress back below uses a default case.
                        Select Case udtStyle.BDarts
                            Case 0, 5, 6, 7, 8, 9
                                SheathBack()
                            Case 1
                                SheathShoulderPrincessBack()
                            Case 2
                                SheathArmscyePrincessBack()
                            Case 3
                                SheathNecklinePrincessBack()
                            Case 4
                                SheathPrincessPanelBack()
                        End Select

                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0
                                DressCrissCrossNoDarts()
                            Case 8
                                DressCrossPanelFront()
                            Case Else
                                DressCrissCrossFront()
                        End Select

                        Select Case udtStyle.BDarts
                            Case 1
                                DressShoulderPrincessBack()
                            Case 2
                                DressArmscyePrincessBack()
                            Case 3
                                DressNecklinePrincessBack()
                            Case 4
                                DressPrincessPanelBack()
                            Case Else
                                DressBack()
                        End Select
                End Select

        End Select

        ' The second stage draws the lower half. At length 0 the dart codes can choose
        ' princess-seam pants before LStyle is looked at; every other length goes by LStyle alone.
        Select Case udtStyle.ULength
            Case 0
                'pants styles have a fitted bodice with waistline darts
                If udtStyle.FDarts > 7 Or udtStyle.BDarts > 0 Then

                    ' A front code above 7 means a princess front and a back code above 0 a
                    ' princess back, and the three branches cover every mix. Example: FDarts 9,
                    ' BDarts 0 gives PrincessSeamPantFront and SlacksBack. FDarts 5, BDarts 2
                    ' gives SlacksFront and PrincessSeamPantBack. FDarts 12, BDarts 1 gives both
                    ' princess pieces.
                    If udtStyle.FDarts > 7 And udtStyle.BDarts = 0 Then  'princess seam pants in the front front and straight pant seam in back
                        PrincessSeamPantFront()
                        SlacksBack()
                    ElseIf udtStyle.FDarts < 8 And udtStyle.BDarts > 0 Then  'princess seam pants in the back back and straight pant seam in front
                        SlacksFront()
                        PrincessSeamPantBack()
                    Else  'princess seam pants in the front and back
                        PrincessSeamPantFront()
                        PrincessSeamPantBack()
                    End If

                Else
                    ' With no princess codes, LStyle picks the pants. This list has no "Princess",
                    ' "12 Gore", "Ruched", "Contoured" or "Side Panel", so those names draw no
                    ' pants at length 0.
                    Select Case udtStyleText.LStyle
                        Case "Classic"  'straight pants
                            SlacksFront()
                            SlacksBack()
                        Case "Chevron"
                            ChevronSlacksFront()
                            ChevronSlacksBack()
                        Case "Tiered"
                            TieredSlacksFront()
                            TieredSlacksBack()
                        Case "Puzzle"
                            PuzzleSlacksFront()
                            PuzzleSlacksBack()
                        Case "Briefs"
                            BriefsFront()
                            BriefsBack()
                        ' Bike Pants draws the slacks front and back plus a bike shorts front.
                        ' Here the shorts are drawn between the two slacks pieces, while the other
                        ' length branch draws them last.
                        Case "Bike Pants"
                            SlacksFront()
                            BikeShortsFront()
                            SlacksBack()
                        Case "Booty Shorts"
                            BootyShortsFront()
                            BootyShortsBack()
                    End Select
                End If

            Case Else 'Jumpsuits have a fitted bodice with no waistline darts
                ' At these lengths the dart codes play no part. LStyle alone picks the pants, and
                ' an unlisted LStyle draws none.
                Select Case udtStyleText.LStyle
                    Case "Classic"  'straight pants
                        SlacksFront()
                        SlacksBack()

                    Case "Princess"
                        PrincessSeamPantFront()
                        PrincessSeamPantBack()

                    Case "12 Gore"
                        TwelveGorePantFront()
                        TwelveGorePantBack()

                    ' "Ruched" draws the same twelve-gore front and back as "12 Gore".
                    Case "Ruched"
                        TwelveGorePantFront()
                        TwelveGorePantBack()

                    Case "Contoured"
                        ContourPantFront()
                        ContourPantBack()

                    Case "Chevron"
                        ChevronSlacksFront()
                        ChevronSlacksBack()

                    Case "Side Panel"
                        SidePanelSlacksFront()
                        SidePanelSlacksBack()

                    Case "Tiered"
                        TieredSlacksFront()
                        TieredSlacksBack()

                    Case "Puzzle"
                        PuzzleSlacksFront()
                        PuzzleSlacksBack()

                    Case "Briefs"
                        BriefsFront()
                        BriefsBack()
                    Case "Bike Pants"
                        SlacksFront()
                        SlacksBack()
                        BikeShortsFront()
                    Case "Booty Shorts"
                        BootyShortsFront()
                        BootyShortsBack()
                End Select
        End Select

        ' The hem stage is chosen by the PantsHemline name, and an unlisted or empty name adds
        ' nothing. Flounce, Ruffles, Handkerchief and Pleats all pass the same shared
        ' udtSetting.RuffleWidth.
        Select Case udtStyleText.PantsHemline
            Case "Band"
                DrawPantHemBand()
            Case "Godets"
                ' GodetStyle 1 to 3 pick the godet shape. Any other value adds no godet even
                ' though "Godets" was chosen.
                Select Case udtStyle.GodetStyle
                    Case 1
                        TriangleGodet()
                    Case 2
                        SemiCircleGodet()
                    Case 3
                        CircularGodet()
                End Select
            Case "Flounce"
                CircularRuffles(udtSetting.RuffleWidth)
            Case "Ruffles"
                StraightRuffles(udtSetting.RuffleWidth)
            Case "Scallops"
                ScallopedTemplate()
            Case "Points"
                PointedTemplate()
            Case "Handkerchief"
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case "Ribbing"
                PantRibbingHem()
            Case "Pleats"
                KnifePleatedHem(udtSetting.RuffleWidth)

        End Select

        ' The pant gusset depends only on its own flag, whatever bodice or pants style was drawn
        ' above.
        If udtStyle.PantGusset Then
            PantGusset()
        End If

        ' BClosure 2 adds the center back gusset, and every other closure code adds none.
        If udtStyle.BClosure = 2 Then 'zipper in back
            CenterBackGusset()
        End If

        'if ShowSloper is selected then draw the sloper
        If udtGlobal.ShowSloper = True Then
            ' When the sloper is shown, only the front pants sloper is drawn. GetSloperArmDrop is
            ' called immediately before it, and the two calls stay in that order.
            GetSloperArmDrop()
            PantsSloperFront()
        End If

        ' The canvas is made visible again when InterfaceStyle is 1 or when not in release mode.
        ' In release mode with any other interface style, it is still hidden from the start of
        ' this method when it returns.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If

    End Sub

End Module
