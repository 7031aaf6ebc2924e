' Draws a dress bodice pattern into the active CAD drawing by reading the shared style records and
' calling one front routine and usually one back routine. It first resets both body-side counters,
' computes the combination-facing flag, hides the CAD and clears the drawing. It then chooses the
' routines with a nested decision tree: the style text picks the family, ULength picks sheath,
' peplum or dress variants, and the neckline, yoke, panel and dart codes pick the exact pieces.
' Some branches write to udtStyle or udtStyleText (belts, peplum style, strap style) around their
' calls, and those writes outlast this routine. Afterwards it may add a centre back gusset and the
' sloper arm drop. The CAD is shown again only when the interface style is 1 or the program is not
' in release mode.
Option Explicit On

Imports CADEngineCameo.NET
Imports PLUSManaged
Imports DevExpress.XtraEditors

Partial Module modPatterns

    ''' <summary>
    ''' Takes no arguments and returns nothing. Every input comes from module-level state (udtStyle,
    ''' udtStyleText, udtGlobal, modGlobals), and its only result is the geometry left in gActiveCAD
    ''' plus the style fields changed on the way. The branches below call at most one front builder
    ''' and at most one back builder. Some also call a strap or tie routine. Some combinations call
    ''' no piece routine at all.
    ''' </summary>
    Friend Sub DrawDressBodice()

        ' Both body-side counters are set to 0 before any piece routine runs, so each draw starts
        ' from the same value rather than whatever an earlier draw left behind.
        modGlobals.giFBodySide = 0
        modGlobals.giBBodySide = 0
        ' The combination-facing flag is computed once, before any piece is drawn, so every
        ' routine called below runs after it has been set for this draw.
        modGlobals.gbComboFacing = SetCombinationFacing()

        ' The CAD stays hidden while the pieces are built. The closing step makes it visible again
        ' only under a condition, so in release mode with another interface style it remains
        ' hidden after this routine returns.
        modGlobals.gActiveCAD.Visible = False
        ' Clearing first keeps the new pieces from being added on top of the geometry from a
        ' previous draw.
        modGlobals.gActiveCAD.ClearDrawing()

        'draw front block
        If udtStyle.ULength = 0 Then udtStyle.ULength = 1 'for team

        ' By this point a ULength of 0 has already been changed to 1, so it follows every branch
        ' that 1 follows. Style names must match these exact strings. Any other text runs no piece
        ' routine, and only the gusset, sloper and display steps at the end take effect.
        Select Case udtStyleText.UStyle

            ' These three styles share one tree. ULength 1 or 3 uses the Dress routines, 2 uses
            ' the Peplum routines and 4 uses the Sheath routines. Any other length value draws no
            ' pieces in this branch.
            Case "Classic", "Tee Shirt", "Sleeveless"
                Select Case udtStyle.ULength
                    Case 1, 3
                        ' Both belt flags are forced off for these lengths. They are written into
                        ' udtStyle and stay off after the routine ends.
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                        Select Case udtStyle.FNeckline
                            ' Neckline codes 20 and 33 are checked before yokes and panels, so
                            ' they override them. These codes give the cowl front plus a back
                            ' chosen only by BDarts, and FYoke, BYoke, PanelStyle and FDarts are
                            ' never read.
                            Case 20, 33
                                Call DressCowlFront()
                                Select Case udtStyle.BDarts
                                    ' The back dart code maps 1 to 4 onto four princess-style
                                    ' backs. Every other value, including 0, falls to the plain
                                    ' back. The same mapping is repeated in several branches
                                    ' below.
                                    Case 1 : Call DressShoulderPrincessBack()
                                    Case 2 : Call DressArmscyePrincessBack()
                                    Case 3 : Call DressNecklinePrincessBack()
                                    Case 4 : Call DressPrincessPanelBack()
                                    Case Else : Call DressBack()
                                End Select
                            Case Else
                                ' With a front yoke, YokeSeam alone picks the front. A YokeSeam
                                ' outside 1 to 5 draws no front piece, and FDarts and PanelStyle
                                ' are ignored.
                                Select Case udtStyle.FYoke
                                    Case True
                                        Select Case udtStyle.YokeSeam
                                            ' Seam 5 exists only for the front. The back-yoke
                                            ' selection below has no case 5, so with both yokes on
                                            ' and YokeSeam 5, no back is drawn.
                                            Case 5 : Call DressTuxedoYoke()
                                            Case 4 : Call DressNecklineYokeFront()
                                            Case 1 : Call DressChestYokeFront()
                                            Case 2 : Call DressShoulderYokeFront()
                                            Case 3 : Call DressArmscyeYokeFront()
                                        End Select
                                        ' The back for a yoked front also depends on BYoke. When
                                        ' BYoke is set, the back uses the same YokeSeam value as
                                        ' the front. Otherwise the back is chosen from the dart
                                        ' code.
                                        Select Case udtStyle.BYoke
                                            Case True
                                                Select Case udtStyle.YokeSeam
                                                    Case 4 : Call DressNecklineYokeBack()
                                                    Case 1 : Call DressChestYokeBack()
                                                    Case 2 : Call DressShoulderYokeBack()
                                                    Case 3 : Call DressArmscyeYokeBack()
                                                End Select
                                            Case Else
                                                Select Case udtStyle.BDarts
                                                    Case 1 : Call DressShoulderPrincessBack()
                                                    Case 2 : Call DressArmscyePrincessBack()
                                                    Case 3 : Call DressNecklinePrincessBack()
                                                    Case 4 : Call DressPrincessPanelBack()
                                                    Case Else : Call DressBack()
                                                End Select
                                        End Select
                                    ' Without a front yoke, a back yoke still takes precedence
                                    ' over panels. In that case the front comes from FDarts and
                                    ' PanelStyle is not consulted.
                                    Case Else
                                        Select Case udtStyle.BYoke
                                            Case True
                                                ' Front dart codes 8, 9, 12 and 13 select princess
                                                ' variants. Any other code, such as 4 to 7, gives
                                                ' the plain front.
                                                Select Case udtStyle.FDarts
                                                    Case 8 : Call DressShoulderPrincessFront()
                                                    Case 9 : Call DressArmscyePrincessFront()
                                                    Case 12 : Call DressNecklinePrincessFront()
                                                    Case 13 : Call DressPrincessPanelFront()
                                                    Case Else : Call DressFront()
                                                End Select
                                                Select Case udtStyle.YokeSeam
                                                    Case 4 : Call DressNecklineYokeBack()
                                                    Case 1 : Call DressChestYokeBack()
                                                    Case 2 : Call DressShoulderYokeBack()
                                                    Case 3 : Call DressArmscyeYokeBack()
                                                End Select
                                            Case Else
                                                ' A positive PanelStyle replaces the dart-based
                                                ' front, so FDarts is ignored. PanelStyle 1 gives
                                                ' the cross panel. PanelStyle 2 gives the ruched
                                                ' side front when InsetPanel is 2 and the ruched
                                                ' inset front for any other InsetPanel. PanelStyle 3
                                                ' or more draws no front.
                                                If udtStyle.PanelStyle > 0 Then
                                                    Select Case udtStyle.PanelStyle
                                                        Case 1 : Call DressCrossPanelFront()
                                                        Case 2
                                                            Select Case udtStyle.InsetPanel
                                                                Case 2 : Call DressRuchedSideFront()
                                                                Case Else : Call DressRuchedInsetFront()
                                                            End Select
                                                    End Select
                                                Else
                                                    Select Case udtStyle.FDarts
                                                        Case 8 : Call DressShoulderPrincessFront()
                                                        Case 9 : Call DressArmscyePrincessFront()
                                                        Case 12 : Call DressNecklinePrincessFront()
                                                        Case 13 : Call DressPrincessPanelFront()
                                                        Case Else : Call DressFront()
                                                    End Select
                                                End If
                                                ' The empty Then branch means no back is drawn when
                                                ' the ruched side front was chosen. For example,
                                                ' PanelStyle 2 with InsetPanel 2 calls only
                                                ' DressRuchedSideFront. PanelStyle 2 with InsetPanel
                                                ' 1 still gets a back from BDarts.
                                                If udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 2 Then
                                                Else
                                                    Select Case udtStyle.BDarts
                                                        Case 1 : Call DressShoulderPrincessBack()
                                                        Case 2 : Call DressArmscyePrincessBack()
                                                        Case 3 : Call DressNecklinePrincessBack()
                                                        Case 4 : Call DressPrincessPanelBack()
                                                        Case Else : Call DressBack()
                                                    End Select
                                                End If
                                        End Select
                                End Select
                        End Select
                    ' For length 2 the peplum style is blanked and both belts are set on before
                    ' the peplum routines run. Afterwards they are overwritten with "Straight" and
                    ' off. Earlier values are not restored, so after this branch PeplumStyle is
                    ' always "Straight" and both belts are always off. The yoke flags are never
                    ' read here.
                    Case 2
                        udtStyleText.PeplumStyle = ""
                        udtStyle.BeltedFront = True
                        udtStyle.BeltedBack = True
                        'renamed pepslim style
                        Select Case udtStyle.FNeckline
                            Case 20, 33
                                Call PeplumCowlFront()
                            Case Else
                                If udtStyle.PanelStyle > 0 Then
                                    Select Case udtStyle.PanelStyle
                                        Case 1
                                            Call DressCrossPanelFront()
                                        Case 2
                                            ' Unlike the dress branch, this selection handles only
                                            ' InsetPanel 1 and 2, so PanelStyle 2 with any other
                                            ' InsetPanel draws no front piece.
                                            Select Case udtStyle.InsetPanel
                                                Case 2
                                                    Call DressRuchedSideFront()
                                                Case 1
                                                    Call DressRuchedInsetFront()
                                            End Select
                                    End Select
                                Else
                                    Select Case udtStyle.FDarts
                                        ' Dart codes 4 to 7 share one darted peplum front. This
                                        ' range has no case of its own in the dress branch.
                                        Case 4, 5, 6, 7
                                            Call PeplumFrontDarts()
                                        Case 8 : Call PeplumShoulderPrincessFront()
                                        Case 9 : Call PeplumArmscyePrincessFront()
                                        Case 12 : Call PeplumNecklinePrincessFront()
                                        Case 13 : Call PeplumPrincessPanelFront()
                                        Case Else : Call PeplumFront()
                                    End Select
                                End If
                        End Select
                        ' This condition repeats the front selection so the back is skipped only
                        ' when the ruched side front was actually drawn. For example, FNeckline 33
                        ' with PanelStyle 2 and InsetPanel 2 draws the cowl front and still draws
                        ' a back. FNeckline 5 with the same panel values skips the back.
                        If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 33 And udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 2 Then
                        Else
                            ' The back comes only from the dart code, using the same 1-to-4
                            ' mapping as the dress backs.
                            Select Case udtStyle.BDarts
                                Case 1 : Call PeplumShoulderPrincessBack()
                                Case 2 : Call PeplumArmscyePrincessBack()
                                Case 3 : Call PeplumNecklinePrincessBack()
                                Case 4 : Call PeplumPrincessPanelBack()
                                Case Else : Call PeplumBack()
                            End Select
                        End If
                        'renamed pepslim style
                        udtStyleText.PeplumStyle = "Straight"
                        ' Belts are turned off again once both peplum pieces are drawn, so only
                        ' the peplum calls above ran with them set on.
                        udtStyle.BeltedFront = False
                        udtStyle.BeltedBack = False
                    ' In the sheath branch FYoke is tested before the neckline. So a front yoke
                    ' with neckline 20 or 33 gives a yoke front, not the cowl front. This is the
                    ' reverse of the precedence in lengths 1 and 3.
                    Case 4
                        Select Case udtStyle.FYoke
                            Case True
                                ' The front accepts seams 1 to 5, but the back-yoke selection
                                ' below has no case 4 or 5. With both yokes on and YokeSeam 4 or
                                ' 5, no back is drawn.
                                Select Case udtStyle.YokeSeam
                                    Case 5 : Call SheathTuxedoYoke()
                                    Case 4 : Call SheathNecklineYokeFront()
                                    Case 1 : Call SheathChestYokeFront()
                                    Case 2 : Call SheathShoulderYokeFront()
                                    Case 3 : Call SheathArmscyeYokeFront()
                                End Select
                                Select Case udtStyle.BYoke
                                    Case True
                                        Select Case udtStyle.YokeSeam
                                            Case 1 : Call SheathChestYokeBack()
                                            Case 2 : Call SheathShoulderYokeBack()
                                            Case 3 : Call SheathArmscyeYokeBack()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.BDarts
                                            Case 1 : Call SheathShoulderPrincessBack()
                                            Case 2 : Call SheathArmscyePrincessBack()
                                            Case 3 : Call SheathNecklinePrincessBack()
                                            Case 4 : Call SheathPrincessPanelBack()
                                            Case Else
                                                ' Both cases call the same plain sheath back, so
                                                ' FDarts has no effect on the result here.
                                                Select Case udtStyle.FDarts
                                                    Case 1, 2 : Call SheathBack()
                                                    Case Else : Call SheathBack()
                                                End Select
                                        End Select
                                End Select
                            Case Else
                                Select Case udtStyle.FNeckline
                                    Case 20, 33
                                        ' A cowl sheath front takes its back only from BDarts.
                                        ' BYoke and the panel fields are not read on this path.
                                        Call SheathCowlFront()
                                        Select Case udtStyle.BDarts
                                            Case 1 : Call SheathShoulderPrincessBack()
                                            Case 2 : Call SheathArmscyePrincessBack()
                                            Case 3 : Call SheathNecklinePrincessBack()
                                            Case 4 : Call SheathPrincessPanelBack()
                                            Case Else : Call SheathBack()
                                        End Select
                                    Case Else
                                        ' Only InsetPanel 1 and 2 are handled, so PanelStyle 2
                                        ' with any other InsetPanel, or PanelStyle 3 or more,
                                        ' draws no front.
                                        If udtStyle.PanelStyle > 0 Then
                                            Select Case udtStyle.PanelStyle
                                                Case 1 : Call SheathCrossPanelFront()
                                                Case 2
                                                    Select Case udtStyle.InsetPanel
                                                        Case 2 : Call SheathRuchedSideFront()
                                                        Case 1 : Call SheathRuchedInsetFront()
                                                    End Select
                                            End Select
                                        Else
                                            Select Case udtStyle.FDarts
                                                Case 8 : Call SheathShoulderPrincessFront()
                                                Case 9 : Call SheathArmscyePrincessFront()
                                                Case 12 : Call SheathNecklinePrincessFront()
                                                Case 13 : Call SheathPrincessPanelFront()
                                                Case Else : Call SheathFront()
                                            End Select
                                        End If
                                        ' Here BYoke is checked after a panel or dart front, so a
                                        ' panel front can be paired with a yoke back. The
                                        ' ruched-side skip applies only when BYoke is off. For
                                        ' example, PanelStyle 2, InsetPanel 2, BYoke on and
                                        ' YokeSeam 1 draws SheathRuchedSideFront and then
                                        ' SheathChestYokeBack.
                                        Select Case udtStyle.BYoke
                                            Case True
                                                Select Case udtStyle.YokeSeam
                                                    Case 1 : Call SheathChestYokeBack()
                                                    Case 2 : Call SheathShoulderYokeBack()
                                                    Case 3 : Call SheathArmscyeYokeBack()
                                                End Select
                                            Case Else
                                                ' Without a back yoke, the empty Then branch again
                                                ' leaves the ruched side front without a back piece.
                                                If udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 2 Then
                                                Else
                                                    Select Case udtStyle.BDarts
                                                        Case 1 : Call SheathShoulderPrincessBack()
                                                        Case 2 : Call SheathArmscyePrincessBack()
                                                        Case 3 : Call SheathNecklinePrincessBack()
                                                        Case 4 : Call SheathPrincessPanelBack()
                                                        Case Else : Call SheathBack()
                                                    End Select
                                                End If
                                        End Select
                                End Select
                        End Select
                End Select

            ' The wrap style ignores ULength and always uses Dress routines. FDarts 0 gives the
            ' undarted wrap, 9 gives the armscye princess wrap, and every other code gives the
            ' side-dart wrap.
            Case "Wrap Dress"
                Select Case udtStyle.FDarts
                    Case 0 : Call DressWrapNoDartsFront()
                    Case 9 : Call DressWrapArmscyePrincessFront()
                    Case Else : Call DressWrapSideDartFront()
                End Select
                Select Case udtStyle.BDarts
                    Case 1 : Call DressShoulderPrincessBack()
                    Case 2 : Call DressArmscyePrincessBack()
                    Case 3 : Call DressNecklinePrincessBack()
                    Case 4 : Call DressPrincessPanelBack()
                    Case Else : Call DressBack()
                End Select
                ' StrapStyle is written before StraightStraps is called, so the strap routine runs
                ' after it is set to 1. The previous value is overwritten and not restored.
                udtStyle.StrapStyle = 1
                Call StraightStraps()

            ' Tank pieces depend only on ULength. Length 4 gives the sheath front and tank back,
            ' and every other length gives the dress pair. Dart, yoke and panel codes are not
            ' read.
            Case "Tank"
                Select Case udtStyle.ULength
                    Case 4 : Call SheathFront() : Call SheathTankBack()
                    Case Else : Call DressFront() : Call DressTankBack()
                End Select

            ' Only a front routine is called for this style, and no back routine is called in this
            ' branch.
            Case "Ballerina"
                Select Case udtStyle.ULength
                    Case 4 : Call SheathBallerinaFront()
                    Case Else : Call DressBallerinaFront()
                End Select

            ' The front and back always come as a matched pair from the same family: sheath for
            ' length 4, dress for any other length.
            Case "One Shoulder"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathOneShoulderFront()
                        Call SheathOneShoulderBack()
                    Case Else
                        Call DressOneShoulderFront()
                        Call DressOneShoulderBack()
                End Select

            ' Same pairing rule as the one-shoulder style: length 4 gives the sheath pair, and any
            ' other length gives the dress pair.
            Case "Shoulder Cut Out"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathShoulderCutOutFront()
                        Call SheathShoulderCutOutBack()
                    Case Else
                        Call DressShoulderCutOutFront()
                        Call DressShoulderCutOutBack()
                End Select

            ' A single sheath front is drawn whatever ULength holds. No back call is made in this
            ' branch.
            Case "Infinity"
                Call InfinitySheathFront()

            ' Deco pairs its own front with the standard back chosen from BDarts, using the sheath
            ' family for length 4 and the dress family otherwise.
            Case "Deco"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathDecoFront()
                        Select Case udtStyle.BDarts
                            Case 1 : Call SheathShoulderPrincessBack()
                            Case 2 : Call SheathArmscyePrincessBack()
                            Case 3 : Call SheathNecklinePrincessBack()
                            Case 4 : Call SheathPrincessPanelBack()
                            Case Else : Call SheathBack()
                        End Select
                    Case Else
                        Call DressDecoFront()
                        Select Case udtStyle.BDarts
                            Case 1 : Call DressShoulderPrincessBack()
                            Case 2 : Call DressArmscyePrincessBack()
                            Case 3 : Call DressNecklinePrincessBack()
                            Case 4 : Call DressPrincessPanelBack()
                            Case Else : Call DressBack()
                        End Select
                End Select

            ' The twist front always gets the plain back of its family. BDarts is not read.
            Case "Twist"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathTwistTopFront()
                        Call SheathBack()
                    Case Else
                        Call TwistTopFront()
                        Call DressBack()
                End Select

            ' Only length 4 is handled. Every other length leaves this style with no pieces drawn.
            Case "Puzzle"
                Select Case udtStyle.ULength
                    Case 4
                        Call SheathPuzzleFront()
                        Call SheathBack()
                End Select

            Case "Sundress"
                Select Case udtStyle.ULength
                    Case 4
                        ' Either yoke flag is enough to select the yoked front. This branch calls
                        ' no separate back routine.
                        If udtStyle.FYoke Or udtStyle.BYoke Then Call SundressYokedFront() Else Call SundressSheathFront()
                    Case Else
                        If udtStyle.FYoke Or udtStyle.BYoke Then Call DressSundressYokedFront() Else Call DressSundressFront()
                End Select
                ' StrapStyle is set to 2 in every case. StraightStraps is called only when
                ' FNeckline is not 22, so neckline 22 keeps the new strap value but draws no
                ' straps.
                udtStyle.StrapStyle = 2
                If udtStyle.FNeckline <> 22 Then Call StraightStraps()

            ' Halter fronts are chosen from FDarts with no back call. The sheath branch sends
            ' codes 4 to 7 to a darted front, while the dress branch has only the armscye princess
            ' case 9 and sends everything else to the plain halter front.
            Case "Halter"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 4, 5, 6, 7 : Call HalterSheathFrontDarts()
                            Case 9 : Call HalterSheathArmscyePrincessFront()
                            Case Else : Call HalterSheathFront()
                        End Select
                        ' Because And is used, the tie is drawn only when the neckline is neither
                        ' 11 nor 12. The same test is repeated in the dress branch.
                        If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then Call HalterTie()
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 9 : Call DressHalterArmscyePrincessFront()
                            Case Else : Call DressHalterFront()
                        End Select
                        If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then Call HalterTie()
                End Select

            ' Dolman fronts are chosen by FYoke first and then FDarts. The back is chosen
            ' separately by BYoke and then BDarts, so any front may pair with any back. Only dart
            ' code 8 on the front and 1 on the back select princess variants.
            Case "Dolman"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FYoke
                            Case True
                                Select Case udtStyle.FDarts
                                    Case 8 : Call SheathYokedDolmanPrincessFront()
                                    Case Else : Call SheathYokedDolmanFront()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    ' PanelStyle is read only on this path, with no front yoke and
                                    ' FDarts 8. For example, PanelStyle 1 gives the dolman cross
                                    ' panel front, and PanelStyle 0 or 2 gives the shoulder
                                    ' princess front.
                                    Case 8
                                        Select Case udtStyle.PanelStyle
                                            Case 1 : Call SheathDolmanCrossPanelFront()
                                            Case Else : Call SheathDolmanShoulderPrincessFront()
                                        End Select
                                    Case Else : Call SheathDolmanFront()
                                End Select
                        End Select
                        ' The back is chosen independently of the front choice above. For example,
                        ' a yoked front with BYoke off still gets an unyoked dolman back.
                        Select Case udtStyle.BYoke
                            Case True
                                Select Case udtStyle.BDarts
                                    Case 1 : Call SheathYokedDolmanPrincessBack()
                                    Case Else : Call SheathYokedDolmanBack()
                                End Select
                            Case Else
                                Select Case udtStyle.BDarts
                                    Case 1 : Call SheathDolmanShoulderPrincessBack()
                                    Case Else : Call SheathDolmanBack()
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.FYoke
                            Case True
                                Select Case udtStyle.FDarts
                                    Case 8 : Call DressYokedDolmanPrincessFront()
                                    Case Else : Call DressYokedDolmanFront()
                                End Select
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 8
                                        Select Case udtStyle.PanelStyle
                                            Case 1 : Call DressDolmanCrossPanelFront()
                                            Case Else : Call DressDolmanShoulderPrincessFront()
                                        End Select
                                    Case Else : Call DressDolmanFront()
                                End Select
                        End Select
                        ' The dress-length dolman back mirrors the sheath logic: BYoke picks yoked
                        ' or plain, and BDarts 1 picks the shoulder princess variant.
                        Select Case udtStyle.BYoke
                            Case True
                                Select Case udtStyle.BDarts
                                    Case 1 : Call DressYokedDolmanPrincessBack()
                                    Case Else : Call DressYokedDolmanBack()
                                End Select
                            Case Else
                                Select Case udtStyle.BDarts
                                    Case 1 : Call DressDolmanShoulderPrincessBack()
                                    Case Else : Call DressDolmanBack()
                                End Select
                        End Select
                End Select

            ' Only a raglan front is drawn, sheath for length 4 and dress otherwise. No back call
            ' is made here.
            Case "Raglan"
                Select Case udtStyle.ULength
                    Case 4 : Call SheathRaglanFront()
                    Case Else : Call DressRaglanFront()
                End Select

            ' Kimono mirrors the unyoked dolman rules. FDarts 8 with PanelStyle 1 gives the cross
            ' panel front, FDarts 8 otherwise gives the shoulder princess front, and BDarts 1
            ' gives the shoulder princess back.
            Case "Kimono"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 8
                                Select Case udtStyle.PanelStyle
                                    Case 1 : Call SheathKimonoCrossPanelFront()
                                    Case Else : Call SheathKimonoShoulderPrincessFront()
                                End Select
                            Case Else : Call SheathKimonoFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1 : Call SheathKimonoShoulderPrincessBack()
                            Case Else : Call SheathKimonoBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 8
                                Select Case udtStyle.PanelStyle
                                    Case 1 : Call DressKimonoCrossPanelFront()
                                    Case Else : Call DressKimonoShoulderPrincessFront()
                                End Select
                            Case Else : Call DressKimonoFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1 : Call DressKimonoShoulderPrincessBack()
                            Case Else : Call DressKimonoBack()
                        End Select
                End Select

            ' Bandeau fronts and backs each have one princess variant, selected by FDarts 8 and
            ' BDarts 1. Every other code gives the plain piece.
            Case "Bandeau"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 8 : Call SheathBandeauShoulderPrincessFront()
                            Case Else : Call SheathBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1 : Call SheathBandeauShoulderPrincessBack()
                            Case Else : Call SheathBandeauBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 8 : Call DressBandeauShoulderPrincessFront()
                            Case Else : Call DressBandeauFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1 : Call DressBandeauShoulderPrincessBack()
                            Case Else : Call DressBandeauBack()
                        End Select
                End Select

            ' Only FDarts 5 selects the darted strapped front; codes 4, 6 and 7 fall to the plain
            ' front. Only BDarts 2 changes the back. StrapStyle is then set to 1 and straight
            ' straps are drawn for every length.
            Case "Strapped"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 5 : Call StrappedSheathFrontDarts()
                            Case 9 : Call StrappedSheathArmscyePrincessFront()
                            Case Else : Call StrappedSheathFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2 : Call StrappedSheathArmscyePrincessBack()
                            Case Else : Call StrappedSheathBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 5 : Call StrappedDressFrontDarts()
                            Case 9 : Call StrappedDressArmscyePrincessFront()
                            Case Else : Call StrappedDressFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2 : Call StrappedDressArmscyePrincessBack()
                            Case Else : Call StrappedDressBack()
                        End Select
                End Select
                ' As with the wrap style, StrapStyle 1 is written into udtStyle before the strap
                ' routine runs and remains set afterwards.
                udtStyle.StrapStyle = 1
                Call StraightStraps()

            ' Ballet lists lengths 1 to 4 explicitly with no Case Else, so any other ULength, such
            ' as 5, draws no pieces. A length of 0 was already turned into 1 and is handled.
            Case "Ballet"
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        Select Case udtStyle.FDarts
                            Case 9
                                Call DressOffShoulderArmscyePrincessFront()
                            Case Else
                                Call DressOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                Call DressOffShoulderArmscyePrincessBack()
                            Case Else
                                Call DressOffShoulderBack()
                        End Select
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 9
                                Call SheathOffShoulderArmscyePrincessFront()
                            Case Else
                                Call SheathOffShoulderFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 2
                                Call SheathOffShoulderArmscyePrincessBack()
                            Case Else
                                Call SheathOffShoulderBack()
                        End Select
                End Select

            ' In the sheath branch the back selection has no Case Else. BDarts 0 and 5 to 9 give
            ' the plain back, 1 to 4 give princess backs, and any other value, such as 10, draws
            ' no back.
            Case "Criss Cross"
                Select Case udtStyle.ULength
                    Case 4
                        Select Case udtStyle.FDarts
                            Case 0 : Call SheathCrissCrossNoDarts()
                            Case Else : Call SheathCrissCrossFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 0, 5, 6, 7, 8, 9
                                Call SheathBack()
                            Case 1
                                Call SheathShoulderPrincessBack()
                            Case 2
                                Call SheathArmscyePrincessBack()
                            Case 3
                                Call SheathNecklinePrincessBack()
                            Case 4
                                Call SheathPrincessPanelBack()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 0 : Call DressCrissCrossNoDarts()
                            ' FDarts 8 gives the cross panel front only at dress lengths. The
                            ' sheath branch has no case 8 and sends it to SheathCrissCrossFront.
                            Case 8 : Call DressCrossPanelFront()
                            Case Else : Call DressCrissCrossFront()
                        End Select
                        Select Case udtStyle.BDarts
                            Case 1
                                Call DressShoulderPrincessBack()
                            Case 2
                                Call DressArmscyePrincessBack()
                            Case 3
                                Call DressNecklinePrincessBack()
                            Case 4
                                Call DressPrincessPanelBack()
                            Case Else
                                Call DressBack()
                        End Select
                End Select

        End Select

        ' The gusset depends only on BClosure, so it is added after whatever pieces the style
        ' branches drew, including when no piece was drawn.
        If udtStyle.BClosure = 2 Then CenterBackGusset()
        ' The sloper arm drop runs last, after all pieces and the gusset, and before the display
        ' check that may make the CAD visible again.
        If udtGlobal.ShowSloper = True Then Call GetSloperArmDrop()

        ''display CAD
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

    End Sub

End Module
