' Builds the ordered list of sewing step names for the upper part of a garment, writing each name
' into gsStepList at the index held in the shared counter giArrayCounter. FillTopStepsArray first
' resets the list and a few flags. It then adds early construction steps (pleats, center seams,
' kick pleat, whole-segment styles, panels, darts, princess and yoke seams) and may hand off to
' the dress skirt or jumpsuit pants fill routines. After that it takes exactly one branch chosen
' by the upper style name, and finally appends button and detached-train steps. Each branch
' interleaves literal step names with calls to the GetGS helper routines, and literal steps reach
' the list in the order the code reaches them, so a new step must be placed where it should be
' sewn.
Option Explicit On

Partial Module modGSArrays

    ''' <summary>
    ''' Every literal step is added the same way: increment giArrayCounter, then write the name at
    ''' that index. After the sub ends, giArrayCounter is the index of the last filled slot, or -1
    ''' if nothing was written. The arrays are sized once to indices 0 through 100 and are never
    ''' grown here, so a fill that pushes the counter past 100 raises IndexOutOfRangeException.
    ''' </summary>
    Friend Sub FillTopStepsArray()

        ' Both center seam flags are cleared at the start of every fill. Nothing in this sub sets
        ' them again.
        gbGSFCenterSeam = False
        gbGSBCenterSeam = False

        ' Starts at -1 so that the first increment lands on index 0.
        giArrayCounter = -1

        ' ReDim without Preserve discards any list from an earlier fill and leaves 101 empty
        ' slots.
        ReDim gsStepList(100)
        ' The print flags get the same 0 to 100 bounds as the step list so their indices line up,
        ' but this sub does not write to them.
        ReDim gbPrintStepList(100)

        ' Runs before the Mondrian case below, so Mondrian's forced bMakeDarts = True is the value
        ' that stands when the dart step is decided. No call comes between that assignment and the
        ' dart check.
        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        ' gbShirtSleeve is read later only by the Side Placket branches, to decide whether a
        ' sleeve seam step is added.
        gbShirtSleeve = GetGSShirtSleeve()
        sBodiceLength = GetGSBodiceLength()

        'start with some set up first

        gbGSIsSeamHem = False
        ' The seam-hem flag is reset to False on every run. Several style branches raise it again
        ' before their hem work.
        FillPocketArrays()

        'always get these done very first

        If udtStyle.CFBoxPleat = True Or udtStyle.CbBoxPleat = True Then
            ' One pleat step covers either center front or center back box pleats, and also both
            ' at once.
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        ' TrainStyle 1 adds a center seam step here at the very start, while TrainStyle 2 adds a
        ' detached train step at the very end.
        If udtStyle.TrainStyle = 1 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Upper Center Seams"
        End If

        ' Because of the ElseIf, at most one kick pleat step is added. The back condition is only
        ' tested when the front condition fails.
        If udtStyle.UClosure = 0 And udtStyle.FKickPleat = True Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Sheath Kick Pleat"
        ElseIf udtStyle.BClosure = 0 And udtStyle.BKickPleat = True Then
            ' Same step name as the front case; the back closure and back kick pleat flag only
            ' matter when the front test did not match.
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Sheath Kick Pleat"
        End If

        'now get whole segments done all at once

        Select Case udtStyleText.UStyle
            ' These whole-segment styles get their single step before the darts. The same style
            ' name later falls to the Case Else branch of the main style select unless it has its
            ' own case there.
            Case "Asian"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Asian"
            Case "Inset Yoke"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Inset Yoke"
            Case "Mock Wrap"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Mock Wrap"
            Case "Mondrian"
                ' Forcing the flag makes the shared dart step below appear right after this step,
                ' whatever SetUpperDarts produced.
                bMakeDarts = True 'want to get these done early before the cross darts interfere.
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Mondrian"
            Case "Pleated"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pleated Sheath"
        End Select

        ' PanelStyle 2 adds the inset panel step, plus a back neckline finish only when the inset
        ' is on the front. PanelStyle 1 always adds both of its steps. Other values add nothing.
        If udtStyle.PanelStyle = 2 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Inset Panel"
            If udtStyleText.InsetPanel = "Front" Then
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Back Neckline"
            End If
        ElseIf udtStyle.PanelStyle = 1 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Crossed Panel"
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Clean Finish Back Neckline"
        End If
        'get darts done next
        If bMakeDarts Or bBMakeDarts Then
            ' A single dart step is added when either the front or the back dart flag is set,
            ' never one per side.
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Upper Darts"
        End If

        ' Likewise, one princess seam step covers front, back or both.
        If bMakePrincess Or bBMakePrincess Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Princess Seams"
        End If

        'Make a doubleknit look like a woven by seaming the shoulders beforehand
        If udtStyle.FYoke Or _
            udtStyle.BYoke Or _
            udtStyleText.UStyle = "Yoked" Or _
            udtStyleText.UStyle = "Dress Shirt" Then
            ' Any one of the four conditions adds a single yoke seam step. Yoked Swing is a
            ' separate style name with its own step below.
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Yoke Seams"
        End If
        If udtStyleText.UStyle = "Yoked Swing" Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Yoked Swing"
        End If

        ' gbGSWaistSeam is read here, before the Jeans and Peplum branches set it to True further
        ' down. Those assignments therefore cannot trigger these skirt or pants calls within the
        ' same run.
        If gbGSWaistSeam And giGarmentType = gtDress Then FillDressSkirtStepsArray()
        If gbGSWaistSeam And giGarmentType = gtJumpsuit Then FillJumpsuitPantsStepsArray()

        Select Case udtStyleText.UStyle
            ' These four styles skip the generic midriff or waistline step. Ballerina, Criss Cross
            ' and Crossover add the same step inside their own cases, after their shoulder seams;
            ' Infinity does not add it.
            Case "Criss Cross", "Infinity", "Ballerina", "Crossover"
            Case Else
                Select Case giGarmentType
                    Case gtDress, gtJumpsuit
                        ' Example: a dress with ULength 2 gets Sew Midriff. ULength 3 with LStyle
                        ' "Draped" gets nothing. Any ULength outside 1 to 4 also adds nothing.
                        Select Case udtStyle.ULength
                            Case 2
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Midriff"
                            Case 1, 3, 4
                                If udtStyleText.LStyle <> "Draped" Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                                End If
                        End Select
                End Select
        End Select

        ' Main style dispatch: exactly one case runs, and the Case Else branch builds a standard
        ' bodice for any name not listed.
        Select Case udtStyleText.UStyle

            Case "Ballerina"
                ' Closures are fetched for Ballerina only when ProgramFlag is 6. Otherwise the
                ' branch starts straight at the shoulder seams.
                If udtGlobal.ProgramFlag = 6 Then GetGSClosures()
                GetGSShoulderSeams()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Ballerina"
                ' This repeats the generic length rule that was skipped for this style, so the
                ' waistline step comes after the Ballerina step rather than before it.
                Select Case udtStyle.ULength
                    Case 2
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Midriff"
                    Case 1, 3, 4
                        If udtStyleText.LStyle <> "Draped" Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If
                End Select
                GetGSSideseams()
                GetGSSleeves()
                GetGSHem()

            Case "Banded Tank"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Banded Tank"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Armholes"

                GetGSHem()

            Case "Bias Cut Slip"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bias Cut Slip"
                GetGSHem()

            Case "Bra Top"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bra Top"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Make Straps"

            Case "Bib Top"
                ' Unlike most branches, Bib Top writes its own side seam step instead of calling
                ' GetGSSideseams.
                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Sideseams"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Make Straps"
                GetGSHem()

            Case "Bike Shirt"

                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bike Shirt"
                ' Collars are only requested when CollarStyle is above 0. Necklines are requested
                ' regardless.
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()

            Case "Blazer"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Blazer"
                GetGSClosures()
                GetGSNecklines()
                GetGSSleeves()
                ' Lining value 2 adds the classic lining step after the sleeves and before the
                ' hem. Tail Coat and the Case Else branch use the same rule.
                If udtStyle.Lining = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Classic Lining"
                End If
                GetGSHem()

            Case "Bolero"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bolero"
                GetGSSleeves()

            Case "Bolero Vest"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bolero Vest"

            Case "Bustier"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew PMB Bustier"

            Case "Cape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Cape"
                GetGSClosures()
                GetGSNecklines()
                GetGSHem()

            Case "Capelet"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Capelet"
                GetGSClosures()
                GetGSNecklines()
                GetGSHem()

            Case "Classic Vest"
                If udtStyle.UClosure = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Classic Vest"

            Case "Criss Cross"
                GetGSShoulderSeams()
                GetGSNecklines()
                ' Here the length-based step follows shoulder seams and necklines, unlike the
                ' generic placement before this dispatch, which this style was excluded from.
                Select Case udtStyle.ULength
                    Case 2
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Midriff"
                    Case 1, 3, 4
                        If udtStyleText.LStyle <> "Draped" Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If
                End Select
                GetGSSideseams()
                GetGSSleeves()
                GetGSHem()

            ' Both names produce the same single step.
            Case "Cloak", "Evening Cloak"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Evening Cloak"

            Case "Crossover"
                GetGSClosures()
                GetGSShoulderSeams()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Crossover"
                Select Case udtStyle.ULength
                    Case 2
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Midriff"
                    Case 1, 3, 4
                        If udtStyleText.LStyle <> "Draped" Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Bodice Waistline"
                        End If
                End Select
                GetGSSideseams()
                GetGSSleeves()
                GetGSHem()

            Case "Crossover Wrap"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Crossover Wrap"

            Case "Deco"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Deco Top"
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()

            Case "Deco Cape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Deco Cape"

            Case "Dress Shirt"
                giArrayCounter += 1
                ' The center back seam step comes first, ahead of closures.
                gsStepList(giArrayCounter) = "Sew Center Back Seam"
                GetGSClosures()
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSSleeves()
                ' The flag is raised just before GetGSHem is called. Styles that never raise it
                ' keep the False value set at the start of the fill.
                gbGSIsSeamHem = True
                GetGSHem()

            Case "Formal Vest"
                If udtStyle.UClosure = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Formal Vest"

            Case "Hoodie"

                ' Hoodie sets the flag before any of its steps. A sleeve seam step and the sleeve
                ' routine are added only when SleeveStyle is above 0.
                gbGSIsSeamHem = True
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Hoodie"
                If udtStyle.SleeveStyle > 0 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                    GetGSSleeves()
                End If
                GetGSHem()

            Case "Hooded Wrap"
                gbGSIsSeamHem = True
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Hooded Wrap"
                GetGSSleeves()
                GetGSHem()

            Case "Infinity"
                ' FillDressSkirtStepsArray is called here unconditionally, ahead of the Infinity
                ' steps, regardless of gbGSWaistSeam.
                FillDressSkirtStepsArray()
                ' BClosure 1 adds a center back seam. BClosure 2 adds the seam followed by a
                ' gusset. Other values add neither.
                Select Case udtStyle.BClosure
                    Case 1
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Center Back Seam"
                    Case 2
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Center Back Seam"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Gusset"
                End Select
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Infinity"
                GetGSHem()

            Case "Jeans"
                gbGSIsSeamHem = True
                ' The flag is set after the waist-seam checks above have already run, so it only
                ' affects later readers of gbGSWaistSeam.
                gbGSWaistSeam = True
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Jeans Jacket"
                GetGSClosures()
                GetGSSleeves()

            Case "Jumper"
                GetGSClosures()
                GetGSShoulderSeams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSideseams()
                GetGSHem()

            Case "Kimono Robe"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Kimono Robe"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Make Belt"

            Case "Layered Cape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Layered Cape"

            Case "Pinafore Apron"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pinafore Apron"

            Case "Pleated Capelet"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pleated Capelet"

            Case "Petal Capelet"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Petal Capelet"

            Case "Overalls"
                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Overalls"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Jumpsuit Sideseams"
                GetGSHem()

            Case "Peplum"
                gbGSWaistSeam = True
                ' With the Waistband peplum, shoulder seams come first and the peplum step is
                ' added after the side seams. Every other peplum style puts the peplum step first
                ' and gets no shoulder or side seam calls in this branch.
                If udtStyleText.PeplumStyle = "Waistband" Then
                    GetGSShoulderSeams()
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Peplum"
                End If
                GetGSClosures()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                ' Same test as above, so a Waistband peplum gets side seams and then its peplum
                ' step, placed after neckline work and before sleeves.
                If udtStyleText.PeplumStyle = "Waistband" Then
                    GetGSSideseams()
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Peplum"
                End If
                GetGSSleeves()
                Select Case udtStyleText.PeplumStyle
                    ' These four peplum styles get no hem step here. Any other value, including an
                    ' empty one, adds Clean Finish Hem after the sleeves.
                    Case "Waistband", "Split", "Graduated", "Petal"
                    Case Else
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Clean Finish Hem"
                End Select

            Case "Pinafore"
                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pinafore"

            Case "Pinafore Vest"
                If udtStyle.UClosure = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Pinafore Vest"

            'make poncho with buttonholes then bind the neckline
            Case "Poncho", "Square Poncho", "Vee Poncho"
                ' Closures come before the poncho body step, which matches the comment about
                ' buttonholes before the neckline is bound.
                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Poncho"
                If udtStyle.CollarStyle > 0 Then
                    GetGSCollars()
                    ' With a collar, a bound neckline step follows unless CollarStyle is 23. With
                    ' no collar, a clean finish neckline step is added instead.
                    If udtStyle.CollarStyle <> 23 Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Bound Neckline"
                    End If
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Clean Finish Neckline"
                End If

            Case "Puzzle"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Puzzle Top"
                Call GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                Call GetGSNecklines()
                Call GetGSSleeves()
                Call GetGSHem()

            Case "Ribbing Inset"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Ribbing Inset"
                GetGSShoulderSeams()
                GetGSSideseams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                GetGSHem()

            Case "Robe"
                GetGSShoulderSeams()
                GetGSNecklines()
                GetGSSideseams()
                GetGSSleeves()
                GetGSHem()
                ' The belt step is the only Robe step added after the hem.
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Make Belt"

            Case "Shoulder Cut Out"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Shoulder Cut Out"
                GetGSSideseams()
                GetGSSleeves()
                GetGSHem()

            Case "Shoulder Drape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Shoulder Drape"
                GetGSHem()

            Case "Shrug"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Shrug"

            Case "Sports Top"

                GetGSShoulderSeams()
                GetGSSideseams()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Bound Armholes"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

            Case "Strapless"
                GetGSClosures()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Make Straps"
                GetGSSideseams()
                GetGSNecklines()
                GetGSHem()

            Case "Sweatshirt"

                GetGSClosures()
                GetGSShoulderSeams()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSideseams()
                ' This writes into the shared style record itself, not a local copy, so the forced
                ' hemline value and its "Ribbing" text remain in udtStyle after this sub returns.
                udtStyle.HemlineTreatment = 8
                udtStyleText.HemlineTreatment = "Ribbing"
                GetGSHem()

            Case "Swing Cape"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Swing Cape"
                GetGSHem()

            Case "Tail Coat"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Tail Coat"
                GetGSClosures()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                ' Tail Coat never calls GetGSHem, so the lining step, when added, is the last step
                ' of this branch.
                If udtStyle.Lining = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Classic Lining"
                End If

            Case "Tie Front"
                GetGSShoulderSeams()
                GetGSSideseams()
                GetGSClosures()
                If udtStyle.CollarStyle > 0 Then GetGSCollars()
                GetGSNecklines()
                GetGSSleeves()
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Hybrid Hem"

            Case "Tie Top"
                GetGSClosures()
                GetGSSideseams()
                GetGSNecklines()
                GetGSHem()

            Case "Twist"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Twist Top"
                GetGSClosures()
                GetGSSleeves()
                GetGSHem()


            Case "Waistband"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Waistband Top"

            Case "Victorian"
                ' A Victorian dress uses only closures, sleeves and hem. Any other garment type
                ' gets the Victorian step followed by sleeves.
                If giGarmentType = gtDress Then
                    GetGSClosures()
                    GetGSSleeves()
                    GetGSHem()
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Victorian"
                    GetGSSleeves()
                End If

            ' Both style names produce the Yoga Top step.
            Case "Yoga Top", "Wrap Shirt"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoga Top"

            Case "Yoked Shift"
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoked Chemise"
                GetGSHem()

            Case Else

                'all these are standard pieces of a segment
                'set up early for a number of styles

                Select Case udtStyleText.UStyle
                    ' Halter ties are made first, before closures, so the ties exist before the
                    ' bodice is assembled.
                    Case "Halter"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Make Halter Ties"
                End Select
                ' The surplice belt step is added when the front neckline is 13 or when the style
                ' is Wrap Dress. A Wrap Dress also gets a second belt step near the end of this
                ' branch.
                If udtStyle.FNeckline = 13 Or udtStyleText.UStyle = "Wrap Dress" Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Make Surplice Belt"
                End If
                'make the sheath 'go on'
                'first finish the ends of the bodice and skirt here

                GetGSClosures()

                ' Belted is the only style here that gets a step between closures and necklines.
                Select Case udtStyleText.UStyle
                    Case "Belted"
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Belted Sheath"
                End Select

                'get necklines done next

                Select Case udtStyle.FNeckline
                    Case 12, 14, 34, 35, 42

                        ' For these front necklines, the neckline is done first with no shoulder
                        ' seam or collar call. Side Placket then gets its placket step but no
                        ' GetGSSideseams call, while every other style gets side seams.
                        GetGSNecklines() : Select Case udtStyleText.UStyle
                            Case "Side Placket"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sideseam Placket"
                                ' The sleeve seam step needs both a sleeve (SleeveStyle above 0)
                                ' and gbShirtSleeve from the earlier GetGSShirtSleeve call.
                                If udtStyle.SleeveStyle > 0 And gbShirtSleeve = True Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                                End If
                            Case Else
                                GetGSSideseams()
                        End Select
                    Case Else
                        ' For all other front necklines, shoulder seams come first and collars and
                        ' necklines follow. Unlike the branch above, Side Placket falls to the
                        ' later Case Else and also gets GetGSSideseams.
                        GetGSShoulderSeams() : Select Case udtStyleText.UStyle
                            Case "Side Placket"
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Sideseam Placket"
                                If udtStyle.SleeveStyle > 0 And gbShirtSleeve = True Then
                                    giArrayCounter += 1
                                    gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                                End If
                            ' The strap styles get side seams before the straps are made. For that
                            ' reason they are excluded from the second side seam call after the
                            ' neckline, so side seams are added once.
                            Case "Ballet", "Sundress", "Strapped", "Spaghetti Strap"
                                GetGSSideseams()
                                giArrayCounter += 1
                                gsStepList(giArrayCounter) = "Sew Make Straps"
                                Select Case udtStyleText.UStyle
                                    Case "Strapped"
                                        ' Only a Strapped style with sleeves gets a bound neckline
                                        ' step. The other strap styles add nothing more here.
                                        If udtStyle.SleeveStyle > 0 Then
                                            giArrayCounter += 1
                                            gsStepList(giArrayCounter) = "Sew Bound Neckline"
                                        End If
                                    Case Else
                                End Select
                            Case Else
                        End Select

                        ' Collar work is placed after the strap and placket steps and before
                        ' necklines.
                        If udtStyle.CollarStyle > 0 Then GetGSCollars()

                        ' Styles not handled by the strap list get their side seams after the
                        ' neckline. This includes Side Placket and any unlisted name.
                        GetGSNecklines() : Select Case udtStyleText.UStyle
                            Case "Ballet", "Sundress", "Strapped", "Spaghetti Strap"
                            Case Else
                                GetGSSideseams()
                        End Select

                End Select

                GetGSSleeves()

                Select Case udtStyleText.UStyle
                    ' These styles raise the seam-hem flag after sleeves and before GetGSHem,
                    ' which is the last call of this branch.
                    Case "Caftan", "Dress Shirt", "Oversized Shirt", "Crop Top", "Cropped", "Oversized"
                        gbGSIsSeamHem = True
                End Select

                ' The trench coat step follows sleeves and comes before any lining and the hem.
                If udtStyleText.UStyle = "Trench Coat" Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Trench Coat"
                End If

                'add classic lining here
                If udtStyle.Lining = 2 Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Classic Lining"
                End If

                If udtStyleText.UStyle = "Wrap Dress" Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Belt"
                End If

                GetGSHem()

        End Select

        'then do a couple of last steps
        If udtStyle.UClosure = 3 Or _
            udtStyle.UClosure = 4 Or _
            udtStyle.UClosure = 5 Or _
            udtStyle.BClosure = 3 Then
            ' One button step is added if any of the listed front or back closure values is
            ' present, however many match.
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If

        ' The detached train is the last step of every fill, after whichever style branch ran.
        If udtStyle.TrainStyle = 2 Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Detached Train"
        End If

    End Sub

End Module
