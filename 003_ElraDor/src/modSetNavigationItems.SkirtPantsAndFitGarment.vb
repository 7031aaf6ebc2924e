''' <summary>
''' Moves a step-by-step navigation forward by one step for skirts, trousers and fitted garments.
''' Each routine reads the step name in gsCurrentNav and replaces it with the next step whose
''' udtCount flag is set, testing the candidates in a fixed order. Some branches also read the
''' chosen values in udtStyle and udtStyleText, so a choice made on one step can add or skip a later
''' step. On reaching its last step, a routine turns navNext off and navDraft on, and nothing here
''' turns them back. Each routine then copies the new step into gsPreviousNav and into giNavigation
''' at giNavFlag, and passes any exception to GeneralError.
''' </summary>
Module modSetNavigationItems
    ''' <summary>
    ''' Skirt sequence: the common chain is Waist Fit, Waistline, Closure, Hemline Sweep, Hem Shape,
    ''' Hemline Treatment, Integrated Pocket, Train Style, Pleats, ending at Skirt Length. Each
    ''' listed case tests only the steps after its own, so from those cases the step only moves
    ''' forward.
    ''' </summary>
    Friend Sub GetSkirtCurrentNavItem()
        Try

            Select Case gsCurrentNav
                Case "Style"
                    ' On the Style step the chosen style name can select a style-specific page
                    ' first. For example, LStyle "Gored" gives "Number of Gores", and the next
                    ' call falls to the Case Else at the end and resumes at the first flagged
                    ' common step.
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            gsCurrentNav = "Number of Gores"
                        Case "Yoked"
                            gsCurrentNav = "Skirt Yoke Style"
                        Case "Tiered"
                            gsCurrentNav = "Number of Tiers"
                        Case "Chevron"
                            gsCurrentNav = "Number of Chevrons"
                        Case "Flounced"
                            gsCurrentNav = "Number of Flounces"
                        Case "Inset Hem"
                            gsCurrentNav = "Inset Hem Style"
                        ' A Wrap style leads to Wrap Shape, whose own case resumes at Hemline
                        ' Sweep, so Waist Fit, Waistline and Closure are not offered on this path.
                        Case "Wrap"
                            gsCurrentNav = "Wrap Shape"
                        Case Else
                            ' The first flagged step in this order wins. For example, with only
                            ' WaistFit and LClosure flagged, this call gives Waist Fit and the
                            ' next call gives Closure.
                            If udtCount.WaistFit Then
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtCount.LWaist Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.LClosure Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.HemlineSweep Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.HemShape Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.LPocket Then
                                gsCurrentNav = "Integrated Pocket"
                            ElseIf udtCount.TrainStyle Then
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats Then
                                gsCurrentNav = "Pleats"
                            Else
                                ' With no flag set the sequence ends at once: Skirt Length is the
                                ' last page, so Next is switched off and drafting is enabled.
                                gsCurrentNav = "Skirt Length"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Each case below repeats the tail of the same chain, starting after its own step.
                ' A new step therefore needs its test inserted, at the same position, in every
                ' case that comes before it.
                Case "Waist Fit"
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Waistline"
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Closure"
                    ' The selected closure value decides here, not a flag. udtStyle.LClosure = 4
                    ' sends the skirt to Wrap Shape whatever the udtCount flags hold, so Wrap
                    ' Shape can be reached by way of Closure as well as from Style.
                    If udtStyle.LClosure = 4 Then
                        gsCurrentNav = "Wrap Shape"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Wrap Shape the chain resumes at Hemline Sweep, whichever of the two routes
                ' led here.
                Case "Wrap Shape"
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Sweep"
                    If udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hem Shape"
                    If udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Treatment"
                    If udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' In the skirt chain Integrated Pocket is followed by Train Style and Pleats,
                ' whereas for trousers it is the final page.
                Case "Integrated Pocket"
                    If udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Train Style"
                    ' Train Waist is offered only when the chosen train style value is above zero.
                    ' With a value of 0, the chain goes on to the Pleats test as if no train were
                    ' picked.
                    If udtStyle.TrainStyle > 0 Then
                        gsCurrentNav = "Train Waist"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Train Waist"
                    ' Train Waist has no flag of its own; only Pleats remains to test before the
                    ' last page.
                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pleats"
                    ' Pleats is the last optional step, so Skirt Length follows without any test.
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                Case "Skirt Length"
                    ' A further call while on Skirt Length keeps it there and applies the button
                    ' states again, so repeated calls cannot run past the end.
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any step not listed above, including the style-specific steps such as Number of
                ' Gores, restarts the common chain. This chain includes the Train Style and
                ' Pleats checks before ending at Skirt Length.
                Case Else
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
            End Select

            ' Both gsPreviousNav and the history slot receive the step just reached, not the one
            ' being left. giNavFlag is not changed here, so the caller chooses the slot. An index
            ' outside giNavigation raises an exception that the Catch below reports, after
            ' gsPreviousNav has already been updated.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' The title is this routine's own name, read through reflection, so the identical
            ' Catch blocks each report their own routine. The exception is not rethrown, and the
            ' caller carries on with whatever gsCurrentNav holds at that point.
            Dim sErrorTitle As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sErrorTitle, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Trouser sequence: Waist Fit, Waistline, Closure, Pant Leg Style, Hemline Treatment, Skort
    ''' Panel, Pant Length, ending at Integrated Pocket. Unlike the skirt, Style has no
    ''' style-specific pages. Integrated Pocket has no case of its own, so a call made while on it
    ''' falls to Case Else and restarts from the first flagged step.
    ''' </summary>
    Friend Sub GetPantsCurrentNavItem()
        Try
            Select Case gsCurrentNav
                Case "Style"
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtStyle.PantsHemline = 3 Then
                        ' Godets have no page of their own, so the chain goes on as from
                        ' Hemline Treatment.
                        If udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                            gsCurrentNav = "Skort Panel"
                        ElseIf udtCount.PantLenOption Then
                            gsCurrentNav = "Pant Length"
                        Else
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        ' Integrated Pocket is the last trouser page, so reaching it disables Next
                        ' and enables drafting.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Waist Fit"
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtStyle.PantsHemline = 3 Then
                        ' Godets have no page of their own, so the chain goes on as from
                        ' Hemline Treatment.
                        If udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                            gsCurrentNav = "Skort Panel"
                        ElseIf udtCount.PantLenOption Then
                            gsCurrentNav = "Pant Length"
                        Else
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Waistline onward the cases have no PantsHemline = 3 branch. An unflagged
                ' hemline goes straight on to the Skort Panel test.
                Case "Waistline"
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Closure"
                    If udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pant Leg Style"
                    If udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Treatment"
                    If udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Skort Panel"
                    If udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pant Length"
                    ' Integrated Pocket is the only step after Pant Length, so it follows without
                    ' any test.
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any unlisted step restarts the trouser chain from Waist Fit, without the
                ' PantsHemline = 3 test.
                Case Else
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Palazzo" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 1 Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
            End Select
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sErrorTitle As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sErrorTitle, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fitted garments have one step after Style: Front Darts when that flag is set, otherwise
    ''' Waist Fit. Either choice ends the sequence by disabling Next. If neither flag is set, the
    ''' Style case changes nothing, gsCurrentNav stays "Style" and the buttons keep their earlier
    ''' state.
    ''' </summary>
    Friend Sub GetFitGarmentCurrentNavItem()
        Try

            Select Case gsCurrentNav
                Case "Style"
                    ' Front Darts is tested first, so a garment with both flags set never reaches
                    ' Waist Fit through this routine.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Any step other than Style, including Front Darts and Waist Fit, sends the user
                ' back to Style. The buttons are still set as for the last page.
                Case Else
                    gsCurrentNav = "Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            ' The history again records the step just reached. When the Style case changed
            ' nothing, "Style" is written once more into the slot at giNavFlag.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            Dim sErrorTitle As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sErrorTitle, ex)
        End Try
    End Sub
End Module
