''' <summary>
''' Builds the ordered list of sewing-step names for a garment by appending to the shared gsStepList
''' at the shared giArrayCounter index. Each routine covers one area, such as closures, collars,
''' necklines, seams, sleeves, waistlines or hems. It chooses its step names by reading the global
''' style records (numeric codes in udtStyle, text in udtStyleText), udtSetting, giGarmentType and
''' several global flags. The final step order is the order in which the routines are called:
''' SetGSLowerClosures fixes that order for the lower-garment routines, and no other routine here
''' calls another. Some routines depend on each other: GetGSHem appends the zipper step that
''' GetGSClosures skips for zipper type 3, and GetGSHem sets gbGSIsSeamHem, which it and later calls
''' then read.
''' </summary>
Module modGSNavigation

    Dim sImageName As String = ""
    ReadOnly sColSpan As String = "3"
    Dim sStepTitle As String = ""

    ''' <summary>
    ''' Appends the closure steps for the upper garment. Jeans styles, matched on the exact
    ''' upper-style text, get jacket steps in a fixed order: waistband or collar, then zipper or
    ''' neckline, then a front-opening step. Every other style branches first on the program flag.
    ''' It then appends extra center-seam, gusset and placket steps from independent checks, and
    ''' none of them looks at what is already in the list.
    ''' </summary>
    Friend Sub GetGSClosures()

        If udtStyleText.UStyle = "Jeans" Then
            ' Closure code 2 places the collar between the waistband and zipper steps. Every other
            ' code puts the collar first and may follow it with a neckline step.
            Select Case udtStyle.UClosure
                Case 2
                    ' Each append advances the shared counter first and then writes, so the
                    ' counter always holds the index of the last step written. The same two-line
                    ' pattern repeats throughout the module and must keep this order. Nothing here
                    ' checks the index against the list's size.
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Jeans Jacket Waistband for Zipper"

                    ' Collar code 0 adds no collar step, and code 23 is left out here as well;
                    ' GetGSCollars turns code 23 into "Sew Bound Neckline" instead.
                    If udtStyle.CollarStyle > 0 And udtStyle.CollarStyle <> 23 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Collar"
                    End If

                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Jeans Jacket Zipper"
                Case Else
                    If udtStyle.CollarStyle > 0 And udtStyle.CollarStyle <> 23 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Collar"
                    End If 'collar style

                    ' These six collar codes get no neckline step. GetGSNecklines skips the same
                    ' six codes, so a change to one list usually belongs in the other. A collar
                    ' band also suppresses the step.
                    Select Case udtStyle.CollarStyle
                        Case 9, 11, 23, 24, 29, 38
                        Case Else
                            If Not udtStyle.CollarBand Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Neckline"
                            End If
                    End Select
            End Select

            ' This runs after the first Select for every jeans style, so closure codes 5 and 8 get
            ' the jacket waistband after any collar and neckline steps. Code 2 is not listed, so
            ' its earlier waistband step is not repeated.
            Select Case udtStyle.UClosure
                Case 3, 4, 5, 8
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Jacket Waistband"
                Case 17
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Front Opening"

            End Select
        Else
            ' Program flag 6 takes the pants path; any other flag takes the bodice path.
            Select Case udtGlobal.ProgramFlag
                Case 6          'pants
                    ' Closure codes 1 and 2 get the center seams ahead of the zipper unless the
                    ' zipper type is 2 or 3. For example, UClosure 1 with ZipperType 1 yields "Sew
                    ' Upper Center Seams", an optional "Sew Inseam Placket", then "Sew Insert
                    ' Zipper". With ZipperType 2 only the zipper step is added.
                    If udtStyle.UClosure = 2 Or udtStyle.UClosure = 1 Then
                        If udtSetting.ZipperType <> 2 And udtSetting.ZipperType <> 3 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Upper Center Seams"

                            ' Small patterns add the inseam placket between the center seams and
                            ' the zipper.
                            If gbSmallPatterns Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Inseam Placket"
                            End If

                        End If
                    End If
                    ' For codes 1 and 2 the zipper step is added whatever the zipper type, after
                    ' any center-seam steps above.
                    If udtStyle.UClosure = 2 Or udtStyle.UClosure = 1 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Insert Zipper"
                    End If

                    ' A jumpsuit without a code 1 or 2 closure still gets center seams, placed
                    ' where the zipper would have gone. A jumpsuit with code 1 or 2 and zipper
                    ' type 2 or 3 gets no center-seam step from this branch.
                    If giGarmentType = gtJumpsuit Then
                        If Not udtStyle.UClosure = 2 And Not udtStyle.UClosure = 1 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Upper Center Seams"

                            If gbSmallPatterns Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Inseam Placket"
                            End If
                        End If
                    End If

                Case Else       'bodice
                    ' The bodice path tests upper closure code 2 or back closure code 1, and
                    ' either one triggers the same seam and zipper steps.
                    If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
                        If udtSetting.ZipperType <> 2 And udtSetting.ZipperType <> 3 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                        End If
                    End If


                    ' Hemline treatments 0 and 6 always get the zipper here. Any other treatment
                    ' skips it for zipper type 3, and GetGSHem appends it after the hem steps
                    ' instead, but only when the garment type is not pants or jumpsuit.
                    Select Case udtStyle.HemlineTreatment
                        Case 0, 6
                            If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Insert Zipper"
                            End If
                        Case Else

                            If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
                                ' Zipper type 3 is the only type held back here; every other type
                                ' gets the zipper at this point.
                                If udtSetting.ZipperType <> 3 Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                                End If
                            End If
                    End Select

                    ' This mirrors the pants rule: a jumpsuit whose closures fail both tests gets
                    ' center seams after the zipper position.
                    If giGarmentType = gtJumpsuit Then
                        If Not udtStyle.UClosure = 2 And Not udtStyle.BClosure = 1 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                        End If
                    End If
            End Select 'program flag

            ' The checks from here to the end run for every non-jeans style, whatever the program
            ' flag, and each one appends on its own. For example, back style 2 with UClosure 2 and
            ' ZipperType 1 on the bodice path produces "Sew Upper Center Seams" twice.
            If udtStyle.CbBackStyle = 2 Then
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Upper Center Seams"
            End If

            ' Back closure code 2 gives a neck gusset and code 5 a center placket. ElseIf makes
            ' them exclusive, and other codes add nothing.
            If udtStyle.BClosure = 2 Then
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Neck Gusset"
            ElseIf udtStyle.BClosure = 5 Then
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Center Placket"
            End If

            ' Front necklines 15 and 40 add center seams only when the upper closure is 0 or 6.
            Select Case udtStyle.FNeckline
                Case 15, 40
                    Select Case udtStyle.UClosure
                        Case 0, 6
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                    End Select
            End Select

            ' Back neckline 14 adds center seams only for program flag 4 with back closure 0. Back
            ' neckline 35 needs back closure 0 and any front neckline except 40.
            Select Case udtStyle.BNeckline
                Case 14
                    Select Case udtGlobal.ProgramFlag
                        Case 4
                            Select Case udtStyle.BClosure
                                Case 0
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                            End Select
                    End Select

                Case 35
                    ' When the front neckline is 40, back neckline 35 adds nothing. For that pair,
                    ' the center-seam step can only come from the front-neckline check above, that
                    ' is, when UClosure is 0 or 6.
                    If udtStyle.FNeckline <> 40 Then
                        Select Case udtStyle.BClosure
                            Case 0
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Upper Center Seams"
                        End Select
                    End If
            End Select

            ' For non-jeans styles the front-opening steps come last. Codes 5, 8 and 17 each add
            ' one step, and other codes add none.
            Select Case udtStyle.UClosure
                Case 8
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Hidden Placket"
                Case 5
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Button Placket"
                Case 17
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Front Opening"

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Orders the lower-garment waistline, closure and hem steps by calling the three Get routines
    ''' in a sequence that depends on the closure. Only closure code 6 and the final Case Else call
    ''' GetGSHem. Wrap skirts and closure codes 3 and 4 get no hem step through this routine.
    ''' </summary>
    Friend Sub SetGSLowerClosures()

        ' VB gives And precedence over Or, so this reads as (skirt And wrap lower style) Or
        ' wrap-front closure text. A "Wrap Front" closure therefore takes this path for any
        ' garment type. SkirtWrapShape 1 puts the waistline before the wrap steps; any other shape
        ' puts it after.
        If giGarmentType = gtSkirt And udtStyleText.LStyle = "Wrap" Or udtStyleText.LClosure = "Wrap Front" Then
            If udtStyle.SkirtWrapShape = 1 Then
                Call GetGSWaistlines()
                Call GetGSLowerClosures()
            Else
                Call GetGSLowerClosures()
                Call GetGSWaistlines()
            End If
            ' Exit Sub keeps the numeric closure Select below from adding a second waistline and
            ' closure pass.
            Exit Sub
        End If

        ' This Select uses the numeric closure code, while the steps added by GetGSLowerClosures
        ' depend on the closure text in udtStyleText.
        Select Case udtStyle.LClosure
            Case 3
                Call GetGSWaistlines()
                Call GetGSLowerClosures()
            Case 4
                If udtStyle.SkirtWrapShape = 1 Then
                    Call GetGSWaistlines()
                    Call GetGSLowerClosures()
                Else
                    Call GetGSLowerClosures()
                    Call GetGSWaistlines()
                End If
            Case 6

                ' With zipper type 2, this zipper step comes ahead of every other lower step.
                ' GetGSLowerClosures drops its own zipper step for type 2 only in its "Side
                ' Zipper"/"Side Seam" branch; its front and back zipper branches still add one.
                If udtSetting.ZipperType = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If

                Call GetGSLowerClosures()
                Call GetGSWaistlines()
                Call GetGSHem()
            ' Closure codes other than 3, 4 and 6 add no closure steps here, only the waistline
            ' and then the hem.
            Case Else
                Call GetGSWaistlines()
                Call GetGSHem()
        End Select

    End Sub

    ''' <summary>
    ''' Appends the skirt closure steps, chosen by the closure text. A "Wrap" lower style overrides
    ''' the closure text and always gives the wrap-front step. Closure texts not listed add nothing.
    ''' </summary>
    Friend Sub GetGSLowerClosures()

        If udtStyleText.LStyle = "Wrap" Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Skirt Wrap Front"
        Else
            Select Case udtStyleText.LClosure

                ' Both button texts give the same step.
                Case "Button Front", "Button/Snap Front"
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Skirt Button Front"

                Case "Wrap Front"
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Skirt Wrap Front"

                ' Circle and handkerchief skirts never get the center-front seam step; other
                ' styles get it unless the zipper type is 2. The placket and zipper steps follow
                ' in every case, so the zipper is always the last step of this branch.
                Case "Front Zipper", "Center Front"
                    Select Case udtStyleText.LStyle
                        Case "Circle", "Handkerchief"

                        Case Else
                            If udtSetting.ZipperType <> 2 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Skirt Center Front Seam"
                            End If
                    End Select

                    ' The inseam placket sits between the seam and the zipper, and is added only
                    ' for small patterns.
                    If gbSmallPatterns Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Inseam Placket"
                    End If

                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"


                Case "Back Zipper", "Center Back"
                    Select Case udtStyleText.LStyle
                        Case "Circle", "Handkerchief"

                        Case "Yoked"
                            ' A yoked skirt with a pleated yoke gets no center-back seam; any
                            ' other yoke behaves like the Case Else below.
                            If udtStyleText.LYoke <> "Pleated" Then
                                If udtSetting.ZipperType <> 2 Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Skirt Center Back Seam"
                                End If
                            End If
                        Case Else
                            If udtSetting.ZipperType <> 2 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Skirt Center Back Seam"
                            End If

                    End Select


                    If gbSmallPatterns Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Inseam Placket"
                    End If

                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"

                Case "Side Zipper", "Side Seam"
                    ' An inset-hem skirt with side-panel pleats gets no steps here. GetGSSideseams
                    ' appends "Sew Inset Panel Skirt" for dresses with the same two values.
                    If udtStyleText.LStyle = "Inset Hem" And udtStyleText.InsetPleats = "Side Panel" Then

                    Else
                        ' Unlike the front and back branches, zipper type 2 here suppresses both
                        ' the placket and the zipper step, not just a seam. SetGSLowerClosures
                        ' adds the zipper step itself for closure code 6 with zipper type 2.
                        If udtSetting.ZipperType <> 2 Then


                            If gbSmallPatterns Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Inseam Placket"
                            End If

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        End If
                    End If


                ' "Zipper Fly" and "Fly Front" both map to the same fly step.
                Case "Zipper Fly"
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper Fly"

                Case "Fly Front"
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper Fly"

                ' The button fly is the only branch in this routine that also adds the buttons
                ' step.
                Case "Button Fly"
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Button Fly"

                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Buttons and Buttonholes"

            End Select  'lclosure

        End If  'wrap

    End Sub

    ''' <summary>
    ''' Appends pant closure steps from the lower-style and closure texts. Styles in the first list
    ''' add nothing, and briefs get only the zipper or fly step. Every other style gets "Sew Pant
    ''' Center Seams" before its closure step. Closure texts not listed add nothing.
    ''' </summary>
    Friend Sub GetGSPantClosures()
        Select Case udtStyleText.LStyle
            Case "Dojo Pants", "Leggings", "Pajamas", "Tights", "Wrap Pants"

            Case "Briefs"
                Select Case udtStyleText.LClosure
                    ' Briefs get no center-seam step for any closure.
                    Case "Front Zipper", "Back Zipper", "Side Zipper", "Center Back", "Center Front", "Side Seam"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Insert Zipper"
                    Case "Zipper Fly", "Fly Front"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Insert Zipper Fly"
                    Case "Button Fly"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Insert Button Fly"
                End Select

            Case Else
                Select Case udtStyleText.LClosure
                    Case "Front Zipper", "Back Zipper", "Center Back", "Center Front"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Pant Center Seams"

                        If gbSmallPatterns Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Inseam Placket"
                        End If

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Insert Zipper"

                    ' Side gusset and side button closures, like "No Closure", get only the center
                    ' seams.
                    Case "Side Gusset", "Side Button"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Pant Center Seams"

                    Case "Side Zipper", "Side Seam"
                        ' Both tests must pass, so culottes, or any style with box-pleat darts,
                        ' get no step. This routine adds no zipper step for side closures on any
                        ' pant style.
                        If udtStyleText.LStyle <> "Culottes" And udtStyleText.LDarts <> "Box Pleats" Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Pant Center Seams"
                        End If

                    Case "Zipper Fly", "Fly Front", "Button Fly"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Pant Center Seams"
                        ' This re-tests the closure text to choose the zipper fly or button fly
                        ' step after the shared center-seam step.
                        Select Case udtStyleText.LClosure
                            Case "Zipper Fly", "Fly Front"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Insert Zipper Fly"
                            Case "Button Fly"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Insert Button Fly"
                        End Select

                    Case "No Closure"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Pant Center Seams"

                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Appends the collar steps. Activewear uses the no-facing collar steps and other garment types
    ''' use "Sew Collar"; collar code 23 gives a bound neckline in both. Collar code 0 is not
    ''' special-cased, so on activewear it falls to the closure test and elsewhere it gets "Sew
    ''' Collar".
    ''' </summary>
    Friend Sub GetGSCollars()

        Select Case modGlobals.giGarmentType
            Case gtActivewear
                Select Case udtStyle.CollarStyle
                    Case 23
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Bound Neckline"

                    Case 3, 5, 9, 10, 16, 17, 29, 37, 38, 39
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew No Facing Collar"

                    Case Else
                        ' On activewear, closure codes 5 and 8 get the collar without its binding;
                        ' every other closure adds the binding after the collar.
                        Select Case udtStyle.UClosure
                            Case 5, 8
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew No Facing Collar"
                            Case Else


                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew No Facing Collar"

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew No Facing Collar Binding"
                        End Select

                End Select

            Case Else

                Select Case udtStyle.CollarStyle
                    Case 26, 27, 28    'band collars

                    Case 23
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Bound Neckline"

                    Case 12, 22
                        ' Collar codes 12 and 22 add the binding only for closures 5 and 8, the
                        ' reverse of the activewear rule above.
                        Select Case udtStyle.UClosure
                            Case 5, 8
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Collar"

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Collar Binding"

                            Case Else


                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Collar"

                        End Select


                    Case Else
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Collar"

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Appends the hem steps. Pants and jumpsuits choose from the pants hemline code and the
    ''' seam-hem flag. All other garment types check the lower style, then the hemline treatment,
    ''' then the hem shape, and may finish with a zipper step. The routine reads gbGSIsSeamHem and
    ''' can set it, but never clears it.
    ''' </summary>
    Friend Sub GetGSHem()

        Select Case modGlobals.giGarmentType
            Case gtJumpsuit, gtPants
                Select Case udtStyleText.LStyle
                    ' Running shorts get no hem step.
                    Case "Running Shorts"

                    Case "Leggings", "Tights", "Pajamas"

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Tights Hem"

                    Case Else

                        ' A pants hemline code above 0 adds the treatment step, and code 3 also
                        ' adds the clean finish. Code 0 or below uses the seam-hem flag to choose
                        ' between a clean-finish and a folded hem.
                        If udtStyle.PantsHemline > 0 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                            If udtStyle.PantsHemline = 3 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                            End If

                        Else
                            If gbGSIsSeamHem Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                            Else
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Folded Hem"

                            End If
                        End If

                End Select

            Case Else       'shirt, dress, jacket

                Select Case udtStyleText.LStyle
                    ' Bubble styles leave early: dresses add the bubble-skirt step and other
                    ' garment types add nothing. Because of the early exits, bubble and sarong
                    ' styles never reach the zipper step at the end.
                    Case "Bubble"
                        If giGarmentType = gtDress Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bubble Skirt"

                        End If
                        Exit Sub
                    Case "Sarong"
                        Exit Sub

                    Case "Scarf Hem"

                        ' This sets the shared flag before the hem-shape checks below read it, so
                        ' a scarf hem with hem shape 1 gets a clean-finish hem. The flag stays
                        ' True after this call and also affects later calls, including the pants
                        ' branch.
                        gbGSIsSeamHem = True

                    Case Else

                End Select

                ' Hemline treatment 11 takes priority and adds only the footies step. It still
                ' counts as a treatment other than 0 and 6 in the zipper check at the end.
                If udtStyle.HemlineTreatment = 11 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Footies"
                Else

                    ' Any other treatment above 0 replaces the hem-shape steps with the treatment
                    ' step, plus a clean finish for treatment 6.
                    If udtStyle.HemlineTreatment > 0 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        If udtStyle.HemlineTreatment = 6 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                    Else


                        ' The hem shape is used only when no treatment is set. Shape 10 adds two
                        ' steps; shapes 5 and 8 and any unlisted code add none.
                        Select Case udtStyle.HemShape
                            Case 10
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Fishtail Hem"

                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                            Case 2
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                            Case 11
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Hem Round Front"
                            Case 100
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Hem Round Side"
                            Case 3, 4, 7
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Hem Weskit"
                            Case 6
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                            Case 9
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Hem VFront and VBack"
                            Case 1
                                ' For hem shape 1 the lower style decides. Tiered, flounced and
                                ' eight-panel styles add nothing, and yoked styles follow the yoke
                                ' text. The other listed styles always get a clean-finish hem, and
                                ' unlisted styles use the seam-hem flag. For example, a "Panel"
                                ' style gives "Sew Clean Finish Hem" even when gbGSIsSeamHem is
                                ' False.
                                Select Case udtStyleText.LStyle
                                    Case "Tiered", "Flounced", "Eight Panel", "Yoked", "Chevron", "Handkerchief", "Circle", "Panel", "Slinky"
                                        Select Case udtStyleText.LStyle
                                            Case "Tiered", "Flounced", "Eight Panel"

                                            Case "Yoked"
                                                Select Case udtStyleText.LYoke
                                                    Case "Circle", "Handkerchief"
                                                        giArrayCounter += 1
                                                        gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                                                    Case Else
                                                        giArrayCounter += 1
                                                        gsStepList(giArrayCounter) = "Sew Folded Hem"

                                                End Select
                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                                        End Select
                                    Case Else
                                        If gbGSIsSeamHem Then
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                                        Else

                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Folded Hem"
                                        End If
                                End Select
                            Case 5

                            Case 8

                        End Select
                    End If
                End If
                ' This is the counterpart of the zipper-type-3 skip in GetGSClosures (hemline
                ' treatments other than 0 and 6): that zipper step comes after the hem steps.
                If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
                    ' Example: HemlineTreatment 2, BClosure 1 and ZipperType 3 append "Sew Insert
                    ' Zipper" after "Sew Hemline Treatment". With ZipperType 1 the zipper comes
                    ' instead from the bodice path of GetGSClosures.
                    If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
                        If udtSetting.ZipperType = 3 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        End If
                    End If
                End If


        End Select


    End Sub

    ''' <summary>
    ''' Appends the neckline finish step, at most one per call. Panel style 1, and panel style 2
    ''' with a front inset panel, add nothing. Otherwise the step depends on the upper style,
    ''' garment type, collar code and closure code.
    ''' </summary>
    Friend Sub GetGSNecklines()


        Select Case udtStyle.PanelStyle
            Case 1
                Exit Sub
            Case 2
                If udtStyleText.InsetPanel = "Front" Then
                    Exit Sub
                End If
        End Select


        Select Case udtStyleText.UStyle

            Case "Bandeau", "Scarf Wrap"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"

            Case Else
                Select Case modGlobals.giGarmentType
                    Case gtActivewear
                        ' Activewear gets a clean-finish neckline only when it has no collar; its
                        ' collar steps come from GetGSCollars.
                        If udtStyle.CollarStyle = 0 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                        End If

                    Case Else

                        ' Closure code 5 with no collar band and a collar code below 1 gives a
                        ' clean-finish neckline. Any other combination with code 5 falls to the
                        ' Else and is then stopped by the closure test below, so code 5 never gets
                        ' "Sew Neckline".
                        If udtStyle.UClosure = 5 And Not udtStyle.CollarBand And udtStyle.CollarStyle < 1 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"

                        Else
                            Select Case udtStyle.CollarStyle
                                Case 9, 11, 23, 24, 29, 38

                                Case Else
                                    ' Closures 5 and 8 get no neckline step here.
                                    If udtStyle.UClosure <> 5 And udtStyle.UClosure <> 8 Then


                                        Select Case udtStyleText.UStyle

                                            ' When the upper-style text is empty, the sleeve code
                                            ' decides: above 0 gives a bound neckline, otherwise a
                                            ' plain neckline.
                                            Case ""
                                                If udtStyle.SleeveStyle > 0 Then
                                                    giArrayCounter += 1
                                                    gsStepList(giArrayCounter) = "Sew Bound Neckline"
                                                Else
                                                    giArrayCounter += 1
                                                    gsStepList(giArrayCounter) = "Sew Neckline"
                                                End If

                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Neckline"
                                        End Select


                                    End If

                            End Select

                        End If

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Appends the side-seam step, then optional casing, side-zipper and inset-panel steps. The
    ''' listed upper styles, panel shirts, front dart code 10 and draped dresses add nothing at all,
    ''' because the early Exit Sub also skips the casing and zipper checks.
    ''' </summary>
    Friend Sub GetGSSideseams()


        Select Case udtStyleText.UStyle

            Case "Diamond Insets", "Kimono Yoke with Pleats", "Oversized Kimono", "Princess Pleats", "Square Hemline Top", "Teardrop Insets"

            Case Else

                If udtStyleText.UStyle = "Panel Shirt" Or udtStyle.FDarts = 10 Then Exit Sub
                If giGarmentType = gtDress And udtStyleText.LStyle = "Draped" Then Exit Sub
                ' With a shirt sleeve, "Sew Sleeve Seam" is added instead of "Sew Sideseams".
                ' GetGSSleeves adds the same step for jeans styles with shirt sleeves, so if both
                ' routines run for such a style the step appears twice.
                If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"

                Else
                    Select Case udtStyleText.UStyle
                        Case "Dolman", "Kimono", "Warm Up"
                            ' Kimono style 2 replaces the side-seam step with the dolman gusset.
                            If udtStyle.KimonoStyle = 2 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Dolman Gusset"
                            Else
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sideseams"
                            End If

                        Case Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Sideseams"

                    End Select


                End If

                If udtStyle.Casing Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Waist Casing"
                End If

                ' Upper closure code 6 puts the placket and zipper right after the side seams and
                ' casing.
                If udtStyle.UClosure = 6 Then
                    If gbSmallPatterns Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Inseam Placket"
                    End If

                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If

                ' This is the counterpart of the empty inset-hem side-panel branch in
                ' GetGSLowerClosures: the panel skirt step is added here, for dresses only.
                If giGarmentType = gtDress And udtStyleText.LStyle = "Inset Hem" Then
                    If udtStyleText.InsetPleats = "Side Panel" Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Inset Panel Skirt"
                    End If
                End If

        End Select


    End Sub

    ''' <summary>
    ''' Appends the sleeve or armhole finish steps, and adds nothing when combo facing is set.
    ''' Sleeveless upper styles add nothing, and jeans styles go by the shirt-sleeve flag. All other
    ''' styles go by the sleeve code, where 0 gives finished armholes.
    ''' </summary>
    Friend Sub GetGSSleeves()
        If modGlobals.gbComboFacing Then Exit Sub

        Select Case udtStyleText.UStyle
            Case "Ballet", "Bandeau", "Halter", "Sundress", "Spaghetti Strap", "Strapless", "Strapped"

            Case "Jeans"
                ' Jeans with a shirt sleeve get the seam step and an optional cuff step, and a
                ' non-shirt sleeve gets "Sew Sleeves". Sleeve code 0 or below gets nothing.
                If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                    If udtStyle.SleeveCuff > 0 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Sleeve Cuffs"
                    End If
                Else
                    If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = False Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Sleeves"
                    End If
                End If

            Case Else

                Select Case udtStyle.SleeveStyle
                    Case 0
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Clean Finish Armholes"
                    ' Sleeve codes 21, 22, 23, 24 and 27 add no step.
                    Case 21, 22, 23, 24, 27

                    Case 43
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Bound Armholes"

                    Case 1
                        ' Sleeve code 1 gives bound armholes for front necklines 8, 20 and 33, and
                        ' full sleeves otherwise.
                        Select Case udtStyle.FNeckline
                            Case 8, 20, 33
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Bound Armholes"
                            Case Else
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sleeves"

                        End Select


                    Case Else
                        ' Shirt sleeves here add only the cuff step, when a cuff is set; their
                        ' seam step comes from GetGSSideseams. A negative sleeve code also reaches
                        ' this Case Else and gets "Sew Sleeves" when the shirt-sleeve flag is
                        ' False, or nothing when it is True.
                        If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                            If udtStyle.SleeveCuff > 0 Then
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sleeve Cuffs"
                            End If


                        Else
                            If modGlobals.gbShirtSleeve = False Then
                                Select Case udtStyle.SleeveStyle
                                    Case 16
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Sleeves - No Vent"

                                    Case Else


                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Sleeves"
                                End Select

                            End If
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Appends the shoulder or raglan seam step, at most one per call, and adds nothing for draped
    ''' dresses. Garment type 14 and activewear have their own branches, and activewear checks the
    ''' bodice-style text before the upper style.
    ''' </summary>
    Friend Sub GetGSShoulderSeams()

        If giGarmentType = gtDress And udtStyleText.LStyle = "Draped" Then Exit Sub

        Select Case giGarmentType
            ' Garment type 14 is matched as a literal, not a named constant. On this branch a
            ' leotard gets shoulder seams only with a shirt sleeve, and every other upper style
            ' always gets them.
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                        End If

                    Case Else
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                End Select

            Case gtActivewear
                Select Case udtStyleText.BodiceStyle
                    ' Strap-style bodices add no step.
                    Case "Bandeau", "Halter", "Spaghetti Strap"

                    Case "Raglan", "Peasant", "Warm Up"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Raglan Seams"

                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Leotard"
                                If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                                End If
                            Case Else
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                        End Select

                End Select

            Case Else

                Select Case udtStyleText.UStyle

                    ' These upper styles, like the strap styles on the next case, add no shoulder
                    ' step.
                    Case "Kimono Yoke with Pleats", "Oversized Kimono", "Princess Pleats", "Square Hemline Top"

                    Case "Ballet", "Bandeau", "Halter", "Off Shoulder", "Spaghetti Strap", "Strapped", "Strapless",
                            "Sundress", "Skirted Leotard"

                    Case "Raglan", "Peasant", "Warm Up"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Raglan Seams"

                    Case "Leotard"
                        If udtStyle.SleeveStyle > 0 And modGlobals.gbShirtSleeve = True Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Shoulder Seams"

                        End If
                    Case Else
                        ' Front necklines 22 and 33 add no shoulder seam step.
                        If udtStyle.FNeckline <> 22 And udtStyle.FNeckline <> 33 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Shoulder Seams"
                        End If

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Appends the waist steps: an optional lining, then belt loops and the waist finish, in an
    ''' order that depends on garment type. Infants always get an elastic waist, and pants choose by
    ''' lower style and then waist code. Every other garment type chooses by waist code and then
    ''' closure text. Paper-bag, sarong and slash-waist styles add nothing at all.
    ''' </summary>
    Friend Sub GetGSWaistlines()

        Select Case udtStyleText.LStyle
            Case "Paper Bag", "Sarong", "Slash Waist"

            Case Else
                ' Lining code 2 is added before any waist step.
                If udtStyle.Lining = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Lining"

                End If

                ' For garment types other than 6 and 13, waist codes 2, 11 and 13 add belt loops
                ' after the waistband below.
                If udtStyle.BeltLoops And Not (giGarmentType <> gtPants And giGarmentType <> gtInfants And (udtStyle.LWaist = 2 Or udtStyle.LWaist = 11 Or udtStyle.LWaist = 13)) Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Belt Loops"
                End If


                Select Case giGarmentType
                    ' Infants get the elastic waist for any waist code and lower style.
                    Case gtInfants
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Elastic Waist"

                    Case gtPants
                        Select Case udtStyleText.LStyle

                            ' These lower-style matches take priority over the waist code, and
                            ' wrap and dojo pants add no waist step.
                            Case "Stretch Yoke", "Yoga Pants"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Waist Yokes"


                            Case "Wrap Pants"

                            Case "Dojo Pants"

                            Case "Sailor"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sailor Pants Waist Facing"


                            Case Else


                                ' Pants with waist code 3, or any unlisted code, get no waist
                                ' step.
                                Select Case udtStyle.LWaist

                                    Case 2, 11, 13
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Waistband"


                                    Case 4, 5, 7

                                        Select Case udtStyleText.LClosure
                                            Case "Button Front", "Button/Snap Front"
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Button Waist Facing"

                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Waist Facing"


                                        End Select


                                    Case 1
                                        Select Case udtStyleText.LStyle
                                            Case "Leggings", "Tights", "Pajamas"

                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Leggings Waist"

                                            Case "Stretch Yoke"
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Waist Yokes"

                                            Case "Running Shorts"
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Knit Elastic Waistband"

                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Elastic Waist"

                                        End Select

                                    Case 6
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Ribbing Waist"

                                    Case 10, 12
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Elastic Back"

                                    Case 15
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Faced Elastic Waist"

                                End Select
                        End Select

                    Case Else


                        ' For other garment types, each listed waist code adds one step. Codes 2,
                        ' 11 and 13 may also add belt loops after it, and unlisted codes add
                        ' nothing.
                        Select Case udtStyle.LWaist

                            Case 2, 11, 13

                                Select Case udtStyleText.LClosure
                                    Case "Button Front", "Button/Snap Front"
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Button Front Waistband"
                                    Case "Wrap Front"
                                        ' The wrap shape text "Straight" gets the button-front
                                        ' waistband; any other text gets the plain waistband.
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case "Straight"
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Button Front Waistband"
                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Waistband"
                                        End Select

                                    Case Else

                                        ' When the closure text is not a button or wrap front, a
                                        ' "Wrap" lower style still uses the wrap-shape test, and
                                        ' an asymmetrical style gets a facing instead of a band.
                                        Select Case udtStyleText.LStyle
                                            Case "Wrap"
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case "Straight"
                                                        giArrayCounter += 1
                                                        gsStepList(giArrayCounter) = "Sew Button Front Waistband"
                                                    Case Else
                                                        giArrayCounter += 1
                                                        gsStepList(giArrayCounter) = "Sew Waistband"
                                                End Select
                                            Case "Asymmetrical"
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Waist Facing"
                                            Case Else
                                                giArrayCounter += 1
                                                gsStepList(giArrayCounter) = "Sew Waistband"

                                        End Select

                                End Select
                                ' Belt loops follow the waistband here. The earlier check skipped
                                ' them for these waist codes on non-pants garments, so they are
                                ' added only once.
                                If udtStyle.BeltLoops = True Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Belt Loops"
                                End If


                            Case 5, 7
                                Select Case udtStyleText.LClosure
                                    ' Here "Wrap Front" gets the button facing directly, without
                                    ' the wrap-shape test used for waistbands.
                                    Case "Button Front", "Wrap Front", "Button/Snap Front"
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Button Waist Facing"

                                    Case Else
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Waist Facing"
                                End Select

                            Case 1
                                ' For waist code 1, pull-on styles get an elastic or button-front
                                ' waistband according to the closure. Other styles get a knit,
                                ' yoke or plain elastic waist according to the lower style.
                                If udtStyleText.LStyle = "Pull On" Then

                                    Select Case udtStyleText.LClosure
                                        Case "Button Front", "Button/Snap Front"
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Button Front Waistband"

                                        Case "Wrap Front"
                                            Select Case udtStyleText.SkirtWrapShape
                                                Case "Straight"
                                                    giArrayCounter += 1
                                                    gsStepList(giArrayCounter) = "Sew Button Front Waistband"

                                                Case Else
                                                    giArrayCounter += 1
                                                    gsStepList(giArrayCounter) = "Sew Elastic Waistband"

                                            End Select

                                        Case Else
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Elastic Waistband"
                                    End Select

                                Else
                                    Select Case udtStyleText.LStyle
                                        Case "Circle", "Handkerchief"
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Knit Elastic Waistband"

                                        Case "Stretch Yoke"
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Waist Yokes"

                                        Case Else
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Elastic Waist"
                                    End Select
                                End If

                            Case 10, 12
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Elastic Front Or Back"
                            Case 3
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Drawstring Waist"

                            Case 6
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Ribbing Waist"


                            ' Waist code 4 follows the same closure rule as codes 5 and 7 above.
                            Case 4
                                Select Case udtStyleText.LClosure
                                    Case "Button Front", "Wrap Front", "Button/Snap Front"
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Button Waist Facing"

                                    Case Else
                                        giArrayCounter += 1
                                        gsStepList(giArrayCounter) = "Sew Waist Facing"
                                End Select

                            Case 15
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Faced Elastic Waist"

                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Appends closure steps for toddler styles. A dress shirt first gets a button placket; because
    ''' it matches no named style below, it then also takes the Case Else closure rules. Zipper type
    ''' 2 always reduces a zipper closure to the zipper step alone, and other types add a center
    ''' seam before it.
    ''' </summary>
    Friend Sub GetGSToddlerClosures()

        If udtStyleText.UStyle = "Dress Shirt" Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Button Placket"
        End If

        Select Case udtStyleText.UStyle
            Case "Sundress"
                Select Case udtStyle.UClosure
                    ' For sundresses, closure codes 3 and 100 give a placket. Code 2 pairs the
                    ' zipper with a center-front seam and code 1 with a center-back seam, and
                    ' other codes add nothing.
                    Case 3, 100
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Button Placket"
                    Case 2

                        If udtSetting.ZipperType = 2 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Toddler Center Front Seam"

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        End If

                    Case 1

                        If udtSetting.ZipperType = 2 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Toddler Center Back Seam"

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        End If

                End Select

            Case "Sleeper", "Jumpsuit", "Playsuit"
                Select Case udtStyle.UClosure
                    ' One-piece styles always get center seams, unless a code 1 or 2 closure uses
                    ' zipper type 2. Example: UClosure 3 gives "Sew Toddler Center Seams" and then
                    ' "Sew Button Placket", while UClosure 0 gives the seams alone.
                    Case 1, 2

                        If udtSetting.ZipperType = 2 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Toddler Center Seams"

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        End If

                    Case 3, 100
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Toddler Center Seams"

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Button Placket"
                    Case Else
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Toddler Center Seams"

                End Select

            Case Else
                ' Other toddler styles handle only closures 1 and 2; unlike sundresses, codes 3
                ' and 100 add no placket here.
                Select Case udtStyle.UClosure
                    Case 2
                        If udtSetting.ZipperType = 2 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Toddler Center Front Seam"

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        End If

                    Case 1
                        If udtSetting.ZipperType = 2 Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Toddler Center Back Seam"

                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Insert Zipper"

                        End If

                End Select


        End Select

    End Sub

End Module
