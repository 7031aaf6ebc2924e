Partial Module modSetNavigationItems

    ''' <summary>
    ''' Advances gsCurrentNav to the next jumpsuit design step that applies. Each Case lists the
    ''' later steps in a fixed order and takes the first one whose flag or test is true. The order
    ''' of the ElseIf chains is therefore the step order, and a new step must be added in position
    ''' to every Case that can come before it. Example: at "Hemline Treatment" with PantLenOption
    ''' not set, the result is "Integrated Pocket", Next turns off, Draft turns on, and "Integrated
    ''' Pocket" is stored in gsPreviousNav and giNavigation(giNavFlag).
    ''' </summary>
    Friend Sub GetJumpsuitCurrentNavItem()

        ' The whole step choice and the history write sit in one Try, so any exception raised
        ' while picking or recording the next step goes to GeneralError and does not reach the
        ' caller. The Sub returns nothing, so callers read the outcome from gsCurrentNav,
        ' gsPreviousNav, giNavigation and the two nav buttons.
        Try
            ' The Case is picked from the step being left. Inside any Case, gsCurrentNav still
            ' equals that Case's label until a branch assigns the new step, and the Raglan tests
            ' below compare against that label.
            Select Case gsCurrentNav
                Case "Style"
                    ' Dolman and Kimono go to their underarm step and skip every other test on
                    ' this path. All other styles fall to the chain below.
                    Select Case udtStyleText.UStyle
                        ' Both names lead to the same underarm step. From there the "Kimono/Dolman
                        ' Underarm Style" case takes over, and its Dolman/Kimono test sends the
                        ' design to Sleeve Length once its bodice flags are used up.
                        Case "Dolman", "Kimono"
                            gsCurrentNav = "Kimono/Dolman Underarm Style"

                        ' Example: UStyle "Raglan" with Yoke, ULength, PanelStyle and every dart,
                        ' neckline, closure and WaistFit flag unset gives "Raglan Sleeve Style".
                        ' The same style with Yoke set gives "Yokes", and the Raglan test is not
                        ' reached on that call.
                        Case Else
                            If udtCount.Yoke Then
                                ' Yoke is tested first, so a design with yokes visits Yokes before
                                ' Bodice Length or Panel Style. The Yokes case then decides
                                ' whether Yoke Seam is inserted.
                                gsCurrentNav = "Yokes"

                            ElseIf udtCount.ULength Then
                                ' ULength comes before PanelStyle. When udtStyle.ULength is 2, the
                                ' Bodice Length case goes to Midriff Style, whose chain starts at
                                ' Front Darts, so Panel Style is not offered on that route.
                                gsCurrentNav = "Bodice Length"

                            ElseIf udtCount.PanelStyle Then
                                ' This branch is taken only when ULength is unset. Otherwise Panel
                                ' Style can still come later, from the Bodice Length case, so it
                                ' is offered at most once per walk.
                                gsCurrentNav = "Panel Style"

                            ElseIf udtCount.FDarts Then
                                gsCurrentNav = "Front Darts"

                            ElseIf udtCount.BDarts Then
                                gsCurrentNav = "Back Darts"

                            ElseIf udtCount.NumFTorsoDarts Then
                                gsCurrentNav = "Number Front Torso Darts"

                            ElseIf udtCount.NumBTorsoDarts Then
                                gsCurrentNav = "Number Back Torso Darts"

                            ElseIf udtCount.FNeck Then
                                gsCurrentNav = "Front Neckline"

                            ElseIf udtCount.BNeck Then
                                gsCurrentNav = "Back Neckline"

                            ElseIf udtCount.UClosure Then
                                gsCurrentNav = "Front Closure"

                            ElseIf udtCount.BClosure Then
                                gsCurrentNav = "Back Closure"

                            ElseIf udtCount.WaistFit Then
                                gsCurrentNav = "Waist Fit"

                            ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                                ' gsCurrentNav still holds "Style" here, and "Raglan" differs from
                                ' "Warm Up", so this branch is taken exactly when UStyle is
                                ' "Raglan". It sits after WaistFit, so every bodice step is
                                ' offered before the raglan sleeve.
                                gsCurrentNav = "Raglan Sleeve Style"

                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                                gsCurrentNav = "Sleeve Length"

                            ElseIf udtCount.SleeveStyle Then
                                ' A Raglan design never reaches this test from this chain, because
                                ' the Raglan branch above catches it first. For other styles,
                                ' SleeveStyle decides whether the sleeve steps start here.
                                gsCurrentNav = "Sleeve Style"

                            ElseIf udtCount.CollarStyle Then
                                gsCurrentNav = "Collar Style"

                            ElseIf udtCount.LStyle Then
                                ' Pant Style is tested before the leg, hem and length flags. When
                                ' LStyle is set, those later pant steps are left to the Pant Style
                                ' case on the next call.
                                gsCurrentNav = "Pant Style"

                            ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                                ' The Palazzo test skips Pant Leg Style for that pant style even
                                ' when PantLegStyle is set, and the chain falls through to
                                ' PantsHemline.
                                gsCurrentNav = "Pant Leg Style"

                            ElseIf udtCount.PantsHemline Then
                                gsCurrentNav = "Hemline Treatment"

                            ElseIf udtCount.PantLenOption Then
                                gsCurrentNav = "Pant Length"

                            Else
                                ' This is reached only when every test above fails. Example: a
                                ' non-Raglan style with no bodice, sleeve, collar or pant flags
                                ' set ends here straight after Style.
                                gsCurrentNav = "Integrated Pocket"
                                ' Only terminal branches touch the buttons, and nothing in this
                                ' routine sets navNext.Enabled back to True. Keep these three
                                ' lines together in every terminal branch if the last step
                                ' changes.
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' After Panel Style the chain runs through the closure, Waist Fit, sleeve, collar
                ' and pant steps before Integrated Pocket.
                Case "Panel Style"
                    ' Only a PanelStyle value of 2 inserts the Inset Panel Style step. Any other
                    ' value continues with the darts.
                    If udtStyle.PanelStyle = 2 Then
                        ' Example: PanelStyle 2 gives Inset Panel Style even when FDarts is set,
                        ' while PanelStyle 1 with FDarts set gives Front Darts. The test reads
                        ' udtStyle.PanelStyle, not the udtCount.PanelStyle flag that led to this
                        ' step.
                        gsCurrentNav = "Inset Panel Style"

                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        ' gsCurrentNav is "Panel Style" at this point, so only UStyle being
                        ' "Raglan" decides this branch, as it does in the Style chain.
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        ' A Dolman or Kimono design can reach Panel Style through Bodice Length.
                        ' This test then sends it straight to Sleeve Length and passes over Sleeve
                        ' Style.
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' After the inset step the chain starts at Back Darts, so Front Darts is not
                ' offered on this route. Like Panel Style, it runs on to the pant steps.
                Case "Inset Panel Style"
                    ' Example: BDarts unset with NumFTorsoDarts set gives Number Front Torso
                    ' Darts. The later tests keep the Style chain's order.
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtCount.SleeveStyle Then
                        ' No Dolman/Kimono test comes before this one. A Dolman or Kimono design
                        ' that reaches Inset Panel Style therefore goes to Sleeve Style when
                        ' SleeveStyle is set, not to Sleeve Length.
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    Else
                        ' This Else follows the LStyle test directly, so PantLegStyle,
                        ' PantsHemline and PantLenOption are not consulted here. With LStyle
                        ' unset, the walk ends at Integrated Pocket.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' This case has no Else, and neither do the others that end at Pant Style. When
                ' none of their flags is set, gsCurrentNav keeps its old value, navNext and
                ' navDraft are left as they are, and the same step is written to the history
                ' again.
                Case "Yokes"
                    ' Either yoke being set adds the Yoke Seam step before Bodice Length.
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        ' FYoke and BYoke are joined with Or, so either one or both give a single
                        ' Yoke Seam step. Both are read from udtStyle, not from the udtCount flags
                        ' used elsewhere.
                        gsCurrentNav = "Yoke Seam"

                    ElseIf udtCount.ULength Then
                        ' With neither yoke set, the chain continues as it would from Style, minus
                        ' the Yokes test itself.
                        gsCurrentNav = "Bodice Length"

                    ElseIf udtCount.PanelStyle Then
                        gsCurrentNav = "Panel Style"

                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtCount.SleeveStyle Then
                        ' This chain has no Raglan or Dolman/Kimono test. Only non-Dolman styles
                        ' reach Yokes, so a Raglan design coming through here gets Sleeve Style
                        ' when SleeveStyle is set, or moves on to Collar Style or Pant Style.
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' Panel Style is not in this chain, so it is never offered after Yoke Seam.
                Case "Yoke Seam"
                    ' ULength is tested first again, so a yoked design still visits Bodice Length
                    ' after Yoke Seam. From Bodice Length, Panel Style can still be offered.
                    If udtCount.ULength Then
                        gsCurrentNav = "Bodice Length"

                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' Like the darts, neckline, closure and Waist Fit cases, this chain has a
                ' Dolman/Kimono test for Sleeve Length.
                Case "Kimono/Dolman Underarm Style"
                    ' Only Dolman and Kimono reach this step, and Yokes is not offered on this
                    ' route. Panel Style can still appear, but only through Bodice Length.
                    If udtCount.ULength Then
                        gsCurrentNav = "Bodice Length"

                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        ' On this route UStyle is Dolman or Kimono, unless it has changed since
                        ' Style. This branch is therefore taken as soon as every bodice flag above
                        ' is unset, so Sleeve Style is passed over.
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Bodice Length"
                    ' Only a ULength value of 2 adds the Midriff Style step. Other values go on to
                    ' Panel Style and the darts.
                    If udtStyle.ULength = 2 Then
                        ' Example: ULength 2 gives Midriff Style, and ULength 1 with PanelStyle
                        ' set gives Panel Style. The value read is udtStyle.ULength, while the
                        ' earlier cases used udtCount.ULength to arrive here.
                        gsCurrentNav = "Midriff Style"

                    ElseIf udtCount.PanelStyle Then
                        gsCurrentNav = "Panel Style"

                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtCount.SleeveStyle Then
                        ' Like the Yokes chain, this one has no Raglan or Dolman/Kimono test. A
                        ' Raglan, Dolman or Kimono design passing through Bodice Length goes to
                        ' Sleeve Style when SleeveStyle is set.
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' Midriff Style and Belt Style share one onward sequence, starting at Front Darts.
                Case "Midriff Style", "Belt Style"
                    ' No branch in this routine assigns "Belt Style". That label matches here only
                    ' when gsCurrentNav already holds it on entry. Its route then goes to the
                    ' darts, as Midriff Style's does.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"

                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' Front Darts ends with an Else, so it always moves on. Back Darts and the
                ' torso-dart, neckline and closure cases stop at Pant Style and have no Else.
                Case "Front Darts"
                    ' From BDarts onward, this chain has the same order as the Style chain,
                    ' including the Raglan and Dolman/Kimono tests and the pant tests.
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"

                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        ' Because this chain runs on through the pant flags, a design with no
                        ' further flags ends here rather than staying on Front Darts.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                Case "Back Darts"
                    ' Each dart, neckline and closure case tests only the steps after its own, in
                    ' the Style chain's order, so no earlier step is offered again.
                    If udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"

                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        ' gsCurrentNav is "Back Darts" here, so only UStyle being "Raglan" decides
                        ' this branch.
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Number Front Torso Darts"
                    ' Example: NumBTorsoDarts unset, FNeck unset and BNeck set gives Back
                    ' Neckline.
                    If udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"

                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Number Back Torso Darts"
                    ' Example: a Dolman design with every neckline, closure and WaistFit flag
                    ' unset gets Sleeve Length next, through the Dolman/Kimono test below.
                    If udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"

                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If


                Case "Front Neckline"
                    ' Example: BNeck unset with UClosure set gives Front Closure.
                    If udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"

                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If


                Case "Back Neckline"
                    ' Example: UClosure and BClosure unset with WaistFit set gives Waist Fit. With
                    ' WaistFit unset as well, a Raglan design gets Raglan Sleeve Style.
                    If udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"

                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If


                Case "Front Closure"
                    ' Example: BClosure unset, WaistFit unset and UStyle "Kimono" give Sleeve
                    ' Length, ahead of any SleeveStyle flag.
                    If udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"

                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If


                Case "Back Closure"
                    ' The Raglan test comes before the Dolman/Kimono and SleeveStyle tests, so a
                    ' Raglan design leaving Back Closure with WaistFit unset gets Raglan Sleeve
                    ' Style even when SleeveStyle is set.
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"

                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If


                ' From Waist Fit the chain runs through the sleeve, collar and pant steps and ends
                ' with an Else, so this step always advances.
                Case "Waist Fit"
                    ' The Raglan test is first here, so every Raglan design leaving Waist Fit gets
                    ' Raglan Sleeve Style. Dolman and Kimono get Sleeve Length, and other styles
                    ' fall through to SleeveStyle.
                    If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"

                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If


                ' Unlike the bodice cases, the sleeve cases also test the roll, shawl and lapel
                ' flags when CollarStyle is not set. Those steps can therefore follow a sleeve
                ' step without Collar Style coming first.
                Case "Sleeve Style"
                    ' SleeveLenOption is tested first, so Sleeve Length follows Sleeve Style only
                    ' when that flag is set. Otherwise the underarm seam, hemline shape, cuff and
                    ' placket flags are tried in turn.
                    If udtCount.SleeveLenOption Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveSeam Then
                        gsCurrentNav = "Sleeve Underarm Seam"

                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"

                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"

                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        ' Example: with every sleeve flag and CollarStyle unset, CollarRollType
                        ' set gives Collar Roll Type straight from Sleeve Style.
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        ' If LStyle is also unset, no branch is taken. PantLegStyle, PantsHemline
                        ' and PantLenOption are not consulted in this case.
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Raglan Sleeve Style"
                    ' The Raglan step uses the same chain as Sleeve Style, so after it the walk
                    ' goes on exactly as it would after an ordinary sleeve step.
                    If udtCount.SleeveLenOption Then
                        gsCurrentNav = "Sleeve Length"

                    ElseIf udtCount.SleeveSeam Then
                        gsCurrentNav = "Sleeve Underarm Seam"

                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"

                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"

                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' Sleeve Length is reached either from a sleeve style step with SleeveLenOption
                ' set, or directly for Dolman and Kimono from the darts, neckline, closure and
                ' Waist Fit cases.
                Case "Sleeve Length"
                    ' SleeveLenOption is not tested again, because this is the step it leads to.
                    ' The chain starts at the underarm seam.
                    If udtCount.SleeveSeam Then
                        gsCurrentNav = "Sleeve Underarm Seam"

                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"

                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"

                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Sleeve Underarm Seam"
                    ' Example: SleeveHemShape unset, SleeveCuff unset and SleevePlacket set gives
                    ' Sleeve Placket.
                    If udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"

                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"

                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Sleeve Hemline Shape"
                    ' Each later sleeve case drops the tests for the steps before it, so the
                    ' sleeve steps are offered in the order length, seam, hemline, cuff, placket.
                    If udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"

                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"

                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                Case "Sleeve Placket"
                    ' CollarStyle is tested before the roll, shawl and lapel flags. When it is
                    ' set, those flags are left to the Collar Style case on the next call.
                    If udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"

                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    End If

                ' From Collar Style onward every case ends with an Else, so each of these steps
                ' always advances, at the latest to Integrated Pocket.
                Case "Collar Style"
                    ' The collar sub-steps come in the order roll, shawl, lapel. Once one is
                    ' chosen, the next call starts from that step's own case.
                    If udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"

                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                Case "Collar Roll Type"
                    ' Collar Roll Type goes to Shawl Collar Style before Lapel Style, and both of
                    ' those lead to the same shared case below.
                    If udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"

                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"

                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                ' Shawl Collar Style and Lapel Style share one onward sequence, starting at Pant
                ' Style.
                Case "Shawl Collar Style", "Lapel Style"
                    ' Example: after Lapel Style with LStyle unset, PantLegStyle set and LStyle
                    ' text other than "Palazzo", the next step is Pant Leg Style.
                    If udtCount.LStyle Then
                        gsCurrentNav = "Pant Style"

                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                ' Example: with LStyle "Palazzo", PantLegStyle and PantLenOption set and
                ' PantsHemline not set, the next step is Pant Length.
                Case "Pant Style"
                    If udtCount.PantLegStyle And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"

                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                Case "Pant Leg Style"
                    ' The Palazzo test guards only the move into Pant Leg Style. From here only
                    ' PantsHemline and PantLenOption are tried.
                    If udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"

                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                Case "Hemline Treatment"
                    ' PantLenOption alone decides between Pant Length and the end of the walk.
                    If udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"

                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If

                ' Pant Length is the last optional step and always moves to Integrated Pocket.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Any step name not listed above ends the walk at Integrated Pocket, including one
                ' spelled differently from these literals, because steps are matched by exact
                ' string.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True

            End Select
            ' This runs after every branch, so gsPreviousNav and the history slot always get the
            ' step just chosen, even when it did not change. If this write throws, gsCurrentNav
            ' and the nav buttons have already been updated when GeneralError is called.
            gsPreviousNav = gsCurrentNav
            ' giNavFlag is read but never changed here, so the slot written is whichever one
            ' giNavFlag already points to.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch excep As Exception
            ' Reflection supplies this method's name for the error report. The exception is not
            ' rethrown here, so the caller continues with whatever gsCurrentNav holds at that
            ' point.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' After GeneralError returns, the Sub ends normally. If the exception came before the
            ' history assignments, gsPreviousNav and the giNavigation slot keep their earlier
            ' values and can differ from gsCurrentNav.
            GeneralError(sProcName, excep)
        End Try

    End Sub

End Module
