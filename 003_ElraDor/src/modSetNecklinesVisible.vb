Module modSetNecklinesVisible

    ''' <summary>
    ''' Holds the position returned by GetGalleryItemIndex for the current style value. It is shared
    ''' by every method, but each one reads it only on the line right after setting it, so its value
    ''' between calls carries nothing.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Working gallery group shared by all methods. The New instance is replaced before any use,
    ''' because each method first assigns group 0 of galleryStyle or galleryOptions2.
    ''' SetShawlCollarNotchesEnabled leaves it pointing at galleryOptions2, which does not affect
    ''' the other methods only because each of them reassigns it at its start.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Read-only and False, so every SetGalleryItemVisible call in this module hides its item.
    ''' Nothing in this module makes a gallery item visible again, and an item hidden by one pass
    ''' stays hidden for the rest of that method.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False

    ''' <summary>
    ''' Sets the udtCount flags that say whether an option group near the neck has choices, going by
    ''' the front neckline. The four collar sub-option flags are cleared first, so front neckline 12
    ''' is the only value that can turn any of them on. The listed necklines clear further flags,
    ''' and only the Else branch asks GetOptionCount for fresh values. Any flag a branch does not
    ''' assign keeps whatever it held before the call.
    ''' </summary>
    Friend Sub SetNeckComponentCounts()

        '*** turn all counts off ***
        udtCount.CollarStyleline = False
        udtCount.CollarRollType = False
        udtCount.CollarShawlType = False
        udtCount.CollarLapelStyle = False

        ' Example: FNeckline 31 clears only BNeck, so UClosure, BClosure, CollarStyle and
        ' SleeveStyle keep their earlier values. FNeckline 3 matches no listed case, falls to Case
        ' Else, and has all five of those flags refreshed.
        Select Case udtStyle.FNeckline

            ' Fronts 22 and 23 are the only necklines here that clear SleeveStyle. They leave both
            ' closure flags as they were.
            Case 22, 23
                udtCount.BNeck = False
                udtCount.CollarStyle = False
                udtCount.SleeveStyle = False

            ' Fronts 31 and 43 clear only BNeck. The collar flag is left untouched, so a collar
            ' count from an earlier call survives.
            Case 31, 43
                udtCount.BNeck = False

            ' These nine fronts rule out both the back neck option and a collar.
            ' SetCollarStylesVisible also clears the CollarStyle flag for fronts 5, 7, 8, 26 and
            ' 27.
            Case 5, 7, 8, 15, 26,
                 27, 34, 35, 42

                udtCount.BNeck = False
                udtCount.CollarStyle = False

            ' Front 12 is the one branch that writes to udtStyle as well as udtCount. It fixes the
            ' collar code at 27, the same value SetDesignerFrontNeckStyles and
            ' SetCollarStylesVisible give this front. It then sets the roll and shawl sub-option
            ' flags that were cleared above, which makes 12 the only front for which they end
            ' True.
            Case 12
                udtCount.BNeck = False
                udtCount.BClosure = False
                udtCount.CollarStyle = False
                udtStyle.CollarStyle = 27
                udtCount.CollarRollType = True
                udtCount.CollarShawlType = True

            ' Front 30 clears both closure flags but leaves BNeck and CollarStyle as they were.
            ' SetDesignerFrontNeckStyles gives this front a fixed diagonal closure, 11.
            Case 30
                udtCount.UClosure = False
                udtCount.BClosure = False

            ' Fronts 13, 14 and 29 clear all four of UClosure, BClosure, BNeck and CollarStyle.
            ' SetDesignerFrontNeckStyles gives these fronts fixed front closures: 12, 13 and 10
            ' respectively.
            Case 13, 14, 29
                udtCount.UClosure = False
                udtCount.BClosure = False
                udtCount.BNeck = False
                udtCount.CollarStyle = False

            Case Else
                ' A back neckline of 2, 3, 5 or 6 rules out a collar without querying
                ' GetOptionCount. Any other back neckline takes the CollarStyle count. Example:
                ' back 5 clears the flag, and back 1 asks GetOptionCount.
                Select Case udtStyle.BNeckline
                    Case 2, 3, 5, 6
                        udtCount.CollarStyle = False

                    Case Else
                        udtCount.CollarStyle = GetOptionCount("CollarStyle")

                End Select
                ' These four flags are refreshed only in this branch. A later call that lands in
                ' one of the specific cases above therefore never turns a flag back on that an
                ' earlier call cleared.
                udtCount.UClosure = GetOptionCount("UClosure")
                udtCount.BClosure = GetOptionCount("BClosure")
                udtCount.BNeck = GetOptionCount("BNeck")
                udtCount.SleeveStyle = GetOptionCount("SleeveStyle")

        End Select
    End Sub

    ''' <summary>
    ''' Brings the back neckline, collar, darts and closures in line with the chosen front neckline,
    ''' writing both udtStyle codes and udtStyleText labels. The steps run in a fixed order: guarded
    ''' back-neckline pairing, unguarded clearing of some back necklines and the collar, the dart
    ''' reset, per-neckline assignments, then two passes that undo a special front closure left over
    ''' from a different neckline. Several steps clear a value and a later step sets it again, so
    ''' reordering them changes the result. There is no Try here, so an error from
    ''' ResetFrontClosureOption reaches the caller.
    ''' </summary>
    Friend Sub SetDesignerFrontNeckStyles()
        '****************************************************
        ' set new front neck depth as necessary
        '****************************************************
        If gbLoadStyle = False Then
            If udtStyle.FNeckline = 31 Then
                udtStyle.BNeckline = 17
            End If
        End If
        ' Runs after the forcing above, so a front of 31 passes untouched. Any other front with
        ' back 17 drops to Jewel, code 1 with its label. Example: front 5 with back 17 ends as
        ' back 1 "Jewel".
        If gbLoadStyle = False Then
            If udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 31 Then
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            End If
        End If
        ' Same force-then-undo pair for front 60 with back 43. Front 60 gets back 43, and back 43
        ' with any other front becomes Jewel.
        If gbLoadStyle = False Then
            If udtStyle.FNeckline = 60 Then
                udtStyle.BNeckline = 43
            End If
        End If
        If gbLoadStyle = False Then
            If udtStyle.BNeckline = 43 And udtStyle.FNeckline <> 60 Then
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            End If
        End If
        ' Same pair for front 22 with back 16. Because each forcing step comes before its undo
        ' step, the undo test never fires for the front that set the value.
        If gbLoadStyle = False Then
            If udtStyle.FNeckline = 22 Then
                udtStyle.BNeckline = 16
            End If
        End If
        If gbLoadStyle = False Then
            If udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22 Then
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            End If
        End If
        ' Unlike the pairing checks, this runs during loading too. Back necklines 4, 10, 11 and 13
        ' are cleared on every call. The Select on FNeckline further down is the only place in
        ' this method that sets them again, pairing 4 with fronts 17 and 4, 10 with 7, 11 with 15
        ' and 13 with 23. Example: front 7 with back 10 goes to 1 here and back to 10 below.
        Select Case udtStyle.BNeckline
            Case 4, 10, 11, 13

                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
        End Select
        ' The collar is cleared on every call, loading included. Assigning False stores the same
        ' value as the 0 used for no collar elsewhere. Only front 12 sets a collar again below, 27
        ' "Shawl".
        udtStyle.CollarStyle = False
        udtStyleText.CollarStyle = "No Collar"
        ' Outside loading, dart style 6 survives this check only with fronts 1 and 2. Fronts 24
        ' and 25 set it again below, so the net rule is fronts 1, 2, 24 or 25. Example: front 24
        ' with darts 6 is reset to 1 "Side" and then set to 6 "Neckline" again; front 9 with darts
        ' 6 ends as 1 "Side".
        If gbLoadStyle = False Then
            If udtStyle.FDarts = 6 Then
                If udtStyle.FNeckline <> 1 And udtStyle.FNeckline <> 2 Then
                    udtStyle.FDarts = 1
                    udtStyleText.FDarts = "Side"
                End If
            End If
        End If
        ' Assignments made for each front neckline, applied whether or not a style is loading.
        ' Fronts 60 and 31 repeat the back-neckline forcing from above without the gbLoadStyle
        ' guard, so a loaded style with either front still ends with back 43 or 17. Necklines not
        ' listed change nothing here.
        Select Case udtStyle.FNeckline
            Case 60
                udtStyle.BNeckline = 43
            Case 31
                udtStyle.BNeckline = 17
            ' Front 29 gets vee front closure 10 for both UClosure and LClosure. The consistency
            ' passes at the end keep UClosure 10 only with this front.
            Case 29
                udtStyle.UClosure = 10
                udtStyle.LClosure = 10
                udtStyleText.UClosure = "Vee Front"
                udtStyleText.LClosure = "Vee Front"

            ' Fronts 30 and 43 share diagonal closure 11. The passes at the end accept UClosure 11
            ' only with one of these two fronts.
            Case 30, 43
                udtStyle.UClosure = 11
                udtStyle.LClosure = 11
                udtStyleText.UClosure = "Diagonal"
                udtStyleText.LClosure = "Diagonal"

            ' Back 4, cleared unconditionally above, is restored for fronts 17 and 4 here; no
            ' other front sets it. The label is not rewritten in this block.
            Case 17
                udtStyle.BNeckline = 4

            Case 4
                udtStyle.BNeckline = 4

            ' Back 11 for front 15, and back 10 for front 7 in the next branch, restore values
            ' that the unconditional clear above removed.
            Case 15
                udtStyle.BNeckline = 11

            Case 7
                udtStyle.BNeckline = 10

            ' Front 12 takes the shawl collar. When UClosure is 0, 5 or 8 it also gets single
            ' breasted closure 3; any other UClosure is kept. The back closure is cleared.
            ' Example: UClosure 5 becomes 3 "Single Breasted"; UClosure 2 stays 2.
            Case 12
                udtStyle.CollarStyle = 27
                udtStyleText.CollarStyle = "Shawl"
                Select Case udtStyle.UClosure
                    Case 0, 5, 8
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            ' Front 13 sets surplice closure 12 for UClosure and LClosure and clears the back
            ' closure. Front 14 in the next branch does the same with band closure 13.
            Case 13
                udtStyle.UClosure = 12
                udtStyleText.UClosure = "Surplice"
                udtStyle.LClosure = 12
                udtStyleText.LClosure = "Surplice"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 14
                udtStyle.UClosure = 13
                udtStyleText.UClosure = "Band"
                udtStyle.LClosure = 13
                udtStyleText.LClosure = "Band"

                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            ' Fronts 34, 35 and 42 clear only the back closure; the front closures are left as
            ' chosen.
            Case 34, 35, 42
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"

            ' Back 16 for front 22 repeats the guarded pairing above without the guard. Back 13
            ' for front 23, in the next branch, restores a value that was cleared above.
            Case 22
                udtStyle.BNeckline = 16

            Case 23
                udtStyle.BNeckline = 13

            ' Fronts 8 and 20 move the closure to the back: no front closure, and back zipper 1
            ' for BClosure. LClosure is not touched here. SetFrontClosuresVisible leaves item 0
            ' visible for front 8, so this value can still be checked there.
            Case 8, 20
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"

            ' Fronts 24 and 25 are the only ones that set dart style 6, "Neckline". They do so
            ' after the dart reset above has already run, so the reset cannot undo it.
            Case 24, 25
                udtStyle.FDarts = 6
                udtStyleText.FDarts = "Neckline"

        End Select

        ' First consistency pass. Each special front closure (12 surplice, 11 diagonal, 10 vee
        ' front, 13 band) is valid only with the front neckline that sets it above. When the front
        ' has changed, ResetFrontClosureOption is called. Example: UClosure 12 with front 1
        ' triggers the call; with front 13 it does not.
        Select Case udtStyle.UClosure
            Case 12
                ' Front 13 is the only neckline that assigns surplice closure 12 above, so any
                ' other front calls the reset here.
                If udtStyle.FNeckline <> 13 Then
                    ResetFrontClosureOption()
                End If
            Case 11
                ' Both diagonal fronts, 30 and 43, must be excluded. Example: UClosure 11 with
                ' front 43 is kept, and with front 29 it is reset.
                If udtStyle.FNeckline <> 30 And udtStyle.FNeckline <> 43 Then
                    ResetFrontClosureOption()
                End If
            Case 10
                If udtStyle.FNeckline <> 29 Then
                    ResetFrontClosureOption()
                End If
            Case 13
                If udtStyle.FNeckline <> 14 Then
                    ResetFrontClosureOption()
                End If
        End Select
        ' Second pass with the same four conditions. It reads UClosure again after
        ' ResetFrontClosureOption, so a branch acts only if UClosure still holds the special
        ' value. A dress then gets no front closure and back zipper 1 for BClosure and LClosure.
        ' Any other garment type gets single breasted 3 for UClosure and LClosure and no back
        ' closure.
        Select Case udtStyle.UClosure

            Case 13
                If udtStyle.FNeckline <> 14 Then

                    ' Example: a garment other than a dress with UClosure 13 and front 9, if the
                    ' reset left 13 in place, ends with UClosure 3, LClosure 3 and BClosure 0,
                    ' each with its label.
                    Select Case giGarmentType
                        Case gtDress
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Single Breasted"
                    End Select

                End If
            ' Same outcome for surplice closure 12 when the front is no longer 13.
            Case 12
                If udtStyle.FNeckline <> 13 Then
                    Select Case giGarmentType
                        Case gtDress
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
            ' Same outcome for vee front closure 10 away from front 29.
            Case 10
                If udtStyle.FNeckline <> 29 Then
                    Select Case giGarmentType
                        Case gtDress
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
            ' Same outcome for diagonal closure 11 when the front is neither 30 nor 43.
            Case 11
                If udtStyle.FNeckline <> 30 And udtStyle.FNeckline <> 43 Then

                    Select Case giGarmentType
                        Case gtDress
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Hides front neckline items in passes keyed on garment style text, dart style, front yoke
    ''' seam, garment type, panel and licence, then checks the item for the current FNeckline. Some
    ''' passes also reset FNeckline to 1 "Jewel" and call ChangeDesignerFrontNeckDepth when it falls
    ''' in the set they hide; in the garment-style pass only Sleeveless and Tee Shirt/Sweatshirt do
    ''' so. The method also clears the BNeck and UClosure count flags for some necklines. An
    ''' exception goes to GeneralError, leaving earlier hides and changes in place and skipping the
    ''' check.
    ''' </summary>
    Friend Sub SetFrontNecklinesVisible()

        Try

            ' set gallery items visible
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            ' Garment-style pass. Items are named by number, and several branches and later passes
            ' hide the same numbers. Because each call only hides, repeats have no further effect.
            Select Case udtStyleText.UStyle
                Case "Sleeveless"
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    ' When the current front is one of the two just hidden, it is moved to Jewel.
                    ' ChangeDesignerFrontNeckDepth runs right after, so it sees the new value.
                    ' Example: a Sleeveless style with front 22 ends with front 1.
                    Select Case udtStyle.FNeckline
                        Case 22, 23
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select
                Case "Tee Shirt", "Sweatshirt"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    ' Same reset for the four fronts hidden for tee shirts and sweatshirts: 7, 15,
                    ' 22 and 23.
                    Select Case udtStyle.FNeckline
                        Case 7, 15, 22, 23
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select
                ' From here through "Strapped", the branches only hide items. A current front
                ' among them is not changed in this pass, though the dart or panel passes below
                ' may still move it.
                Case "Puzzle"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                ' "Tank" hides fronts 20, 33, 22, 23, 24 and 25. "Dolman" and "Kimono" further
                ' down hide the same list without 33.
                Case "Tank"
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Peplum"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                Case "Ribbing Inset"
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                ' "Sundress" hides the "Puzzle" list without 3 and 22, plus fronts 1, 4 and 31.
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                ' Same as the "Tank" list minus front 33.
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                ' "Strapped" hides the "Sundress" list without 2, 4, 5, 6 and 17, but adds 22.
                Case "Strapped"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
            End Select
            ' Fronts 22, 23, 34, 35, 31, 8 and 60 rule out the BNeck option. The flag is only
            ' cleared here, never set, so an earlier True is turned off and an earlier False
            ' stays.
            Select Case udtStyle.FNeckline
                Case 22, 23, 34, 35, 31, 8, 60

                    udtCount.BNeck = False
            End Select

            ' A back yoke clears BNeck whatever the front neckline.
            If udtStyle.BYoke Then
                udtCount.BNeck = False
            End If
            ' These fronts clear the UClosure count flag. SetNeckComponentCounts clears it for 13,
            ' 14, 29 and 30 as well; 11, 12 and 60 are cleared only here.
            Select Case udtStyle.FNeckline
                Case 11, 12, 13, 14, 29, 30, 60
                    udtCount.UClosure = False
            End Select

            ' A ULength of 3 with front 13 or 14 hides items 13 and 14. FNeckline itself is left
            ' unchanged in this step.
            If udtStyle.ULength = 3 Then
                Select Case udtStyle.FNeckline
                    Case 13, 14
                        ' turn off pocket levels
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                End Select
            End If

            ' Dart style pass. Each branch hides the fronts that do not go with that dart style
            ' and moves a current front in its reset list to Jewel, calling
            ' ChangeDesignerFrontNeckDepth afterwards. Example: darts 5 with front 24 hides 24,
            ' sets front 1 "Jewel", then calls ChangeDesignerFrontNeckDepth. Dart values not
            ' listed hide nothing.
            Select Case udtStyle.FDarts
                ' Darts 4 hide eleven fronts, and the reset list below names exactly the same
                ' eleven.
                Case 4
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19, 20, 22, 23, 24, 25, 33
                            ''***  set to jewel  ***
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select

                ' Darts 5 hide six fronts (8, 19, 20, 33, 24 and 25) and reset the same six.
                Case 5

                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)

                    Select Case udtStyle.FNeckline
                        Case 8, 19, 20, 24, 25, 33
                            ''***  set to jewel  ***
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()

                    End Select

                ' Darts 9 and 10 hide the darts 5 set with 29 in place of 33, and reset the same
                ' six.
                Case 9, 10
                    'darts set 2-3"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 8, 19, 20, 24, 25, 29
                            ''***  set to jewel  ***
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select
                ' Darts 8 and 13 hide the darts 4 set plus 29, and reset the same twelve fronts.
                Case 8, 13
                    'darts off
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19, 20, 22, 23, 24, 25, 29, 33
                            ''***  set to jewel  ***
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select
                ' Darts 6 keep only fronts 1 and 2 as the current choice. Any other front, whether
                ' or not its item is hidden in this branch, is moved to Jewel. Example: front 3
                ' becomes 1.
                Case 6
                    'darts set 10-12" (0) selected
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    ' The empty Case for 1 and 2 keeps those fronts; every other value goes to
                    ' Jewel.
                    Select Case udtStyle.FNeckline
                        Case 1, 2

                        Case Else
                            ''***  set to jewel  ***
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                            ChangeDesignerFrontNeckDepth()
                    End Select
                ' Darts 7 with front 24 or 25 hide nothing. Otherwise a long list is hidden, and
                ' only fronts 1, 2, 3, 5, 6, 22 and 23 are kept as the current choice, the rest
                ' going to Jewel. Example: darts 7 with front 19 becomes front 1.
                Case 7
                    If udtStyle.FNeckline = 24 Or udtStyle.FNeckline = 25 Then
                    Else
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                        Select Case udtStyle.FNeckline
                            Case 1, 2, 3, 5, 6, 22, 23
                            Case Else
                                ''***  set to jewel  ***
                                udtStyle.FNeckline = 1
                                udtStyleText.FNeckline = "Jewel"
                                ChangeDesignerFrontNeckDepth()
                        End Select
                    End If
            End Select

            ' Front yoke pass. The yoke seam value picks which fronts to hide, and FNeckline is
            ' not reset here. Seams 1, 2, 3 and 5 each hide a fixed list; any other seam value,
            ' and a garment without a front yoke, hide nothing.
            If udtStyle.FYoke Then

                Select Case udtStyle.YokeSeam
                    ' Seam 5 hides the shortest of the four lists. Seams 1 and 2 add fronts 2, 5
                    ' and 16 to it, and seam 2 also adds 6.
                    Case 5
                        'only turn off style(s) with full back
                        SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    Case 2
                        SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    Case 1
                        SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                End Select
            End If

            ' Jumpsuits hide fronts 13, 8 and 20 whatever the other passes did. FNeckline is left
            ' as is.
            If giGarmentType = gtJumpsuit Then
                'can't have pockets
                SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                SetGalleryItemVisible(GalleryGrp, 20, bVisible)
            End If

            ' Only PanelStyle 2 together with InsetPanel 2 acts here; any other panel combination
            ' hides nothing.
            Select Case udtStyle.PanelStyle
                Case 2
                    'Seamed Inset at front
                    Select Case udtStyle.InsetPanel
                        Case 2
                            '*** turn off pockets ***
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                            ' Fronts in the reset list go to Jewel. The Case labels from 21 to 32
                            ' match but do nothing, keeping those fronts as chosen. Example: front
                            ' 29 becomes 1, and front 28 stays 28.
                            Select Case udtStyle.FNeckline
                                Case 8, 19, 20, 22, 23, 24, 25, 29, 33
                                    '***  set to jewel  ***
                                    udtStyle.FNeckline = 1
                                    udtStyleText.FNeckline = "Jewel"
                                    ChangeDesignerFrontNeckDepth()

                                Case 21    'Seamed Inset at front
                                Case 26    'Collar w/ Pocket
                                Case 27    'Collar w/ Serged Edge
                                Case 28    'Zipper Front
                                Case 30    'Collar w/ Neck Facing
                                Case 31    'Bound Neckline
                                Case 32    'Neckline with Facing
                            End Select
                    End Select
            End Select

            ' Without the licence checked through IsLicensed, every item from 40 to 60 is hidden,
            ' whatever the garment style.
            If Not IsLicensed("PMB010-B") Then
                '** set buttonhole and button and grade seams visible ***
                SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                SetGalleryItemVisible(GalleryGrp, 51, bVisible) 'Invisible Zipper
                SetGalleryItemVisible(GalleryGrp, 50, bVisible)
                SetGalleryItemVisible(GalleryGrp, 52, bVisible)
                SetGalleryItemVisible(GalleryGrp, 40, bVisible)

                SetGalleryItemVisible(GalleryGrp, 53, bVisible)
                SetGalleryItemVisible(GalleryGrp, 54, bVisible)
                SetGalleryItemVisible(GalleryGrp, 55, bVisible)
                SetGalleryItemVisible(GalleryGrp, 56, bVisible)
                SetGalleryItemVisible(GalleryGrp, 57, bVisible)
                SetGalleryItemVisible(GalleryGrp, 58, bVisible)
                SetGalleryItemVisible(GalleryGrp, 59, bVisible) 'Gusset
                SetGalleryItemVisible(GalleryGrp, 60, bVisible)
            Else
                '*** set appropriate styles visible ***
                Select Case udtStyleText.UStyle
                    ' With the licence, only some garment styles hide part of that range. Example:
                    ' "Raglan" hides 40 to 60 except 47, "Halter" hides only 42 and 60, and styles
                    ' not listed hide none of them here.
                    Case "Pinafore Vest", "Classic Vest"
                        SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 60, bVisible)

                    Case "Halter"
                        SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 60, bVisible)

                    Case "Ribbing Inset"
                        SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 40, bVisible)

                    Case "Tie Front"
                        SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 60, bVisible)

                    ' These five styles hide the whole 40 to 60 block except item 47.
                    Case "Raglan", "Sundress", "Strapped", "Ballet", "Puzzle"
                        SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 51, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 50, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 52, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 40, bVisible)

                        SetGalleryItemVisible(GalleryGrp, 53, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 54, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 55, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 56, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 57, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 58, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 59, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 60, bVisible)
                End Select
            End If

            '***  set front neckline  ***
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            ' Must come after every pass that may have moved FNeckline to Jewel, so the checked
            ' item matches the stored value. GetGalleryItemIndex supplies the position used to
            ' index Items, and whether that item was hidden above is not tested before it is
            ' checked.
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' This Catch does not rethrow. The exception goes to GeneralError with this method's
            ' name, and any hides and style changes made before the failure remain.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides back neckline items by garment style, licence and back yoke, then checks the item for
    ''' the current BNeckline. BNeckline itself is never changed here; the pairing rules live in
    ''' SetDesignerFrontNeckStyles. The group is assigned before the Try, so a failure on that line
    ''' is not routed to GeneralError.
    ''' </summary>
    Friend Sub SetBackNecklinesVisible()

        ' set gallery items visible
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try

            ' "Strapped" hides the same block as "Raglan" (18 to 41, plus 44 and 45) and also
            ' items 1, 3, 5, 7 and 14. Other garment styles hide nothing in this pass.
            Select Case udtStyleText.UStyle
                Case "Strapped"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
            End Select

            ' Without the licence, the same block of 18 to 41, 44 and 45 is hidden. For "Raglan"
            ' and "Strapped" this repeats hides made above.
            If Not IsLicensed("PMB010-B") Then
                'set styles visible = false
                SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                SetGalleryItemVisible(GalleryGrp, 45, bVisible)

            End If

            ' A back yoke hides back neckline 4, one of the back necklines that
            ' SetDesignerFrontNeckStyles clears unless the front is 17 or 4.
            If udtStyle.BYoke Then
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)

            End If

            ' Checks the current back neckline after all hides; BNeckline is used as stored.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides front closure items by garment style, front neckline and garment type, then checks the
    ''' item for the current UClosure. It reads FNeckline and UClosure as SetDesignerFrontNeckStyles
    ''' left them and changes neither. As in the back neckline method, the group is assigned before
    ''' the Try.
    ''' </summary>
    Friend Sub SetFrontClosuresVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try

            Select Case udtStyleText.UStyle
                ' Five strap and halter-type styles hide items 5 and 8. "Bandeau" hides only 17,
                ' which jumpsuits also hide further down.
                Case "Sundress", "Tie Top", "Halter", "Strapped", "Ballet"
                    'turn off front buttons
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                Case "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)

            End Select

            '****************************************************
            ' set closure styles if cowl style is set on
            '****************************************************
            'Closure styles: No Closure		                        = 0
            '                Pullover (Cowl Neckline)	            = 1
            '                Single Breasted Vest (Cowl Neckline)	= 2

            Select Case udtStyle.FNeckline
                ' Every front neckline listed in this Select hides closure item 5. The groups
                ' differ in which of 0, 2, 3, 4 and 8 they hide as well, and fronts not listed
                ' hide nothing.
                Case 3, 5, 7, 15, 16, 17, 19, 20, 26, 27, 28, 33 ' vest front necklines  
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 34, 42
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 54
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                ' This front list is the same one SetCollarStylesVisible uses to hide pockets and
                ' other collars.
                Case 9, 10, 18, 45, 50, 51, 52, 56, 59
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                ' Fronts 11 and 12 hide closures 0 and 5. For front 12,
                ' SetDesignerFrontNeckStyles, when it has run first, has already moved UClosure 0,
                ' 5 or 8 to 3, so the item checked below is not one of these two.
                Case 11, 12
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 24, 25 ' vest front necklines  
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                ' Front 8 hides 2, 3, 4 and 5 but not 0, matching the UClosure 0 that
                ' SetDesignerFrontNeckStyles gives this front.
                Case 8 ' v front neckline          
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select

            If giGarmentType = gtJumpsuit Then
                SetGalleryItemVisible(GalleryGrp, 17, bVisible)
            End If

            'set appropriate radio buttons ON/OFF
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            ' Checks the UClosure item after all hides; UClosure is used as stored.
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides back closure items 2 and 4 under several conditions, clears a back closure of 2 or 4,
    ''' and checks the item for the resulting BClosure. Here the group assignment is inside the Try,
    ''' so every failure in this method goes to GeneralError.
    ''' </summary>
    Friend Sub SetBackClosuresVisible()

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)
            Select Case udtStyleText.UStyle
                ' Six garment styles hide both 2 and 4.
                Case "Sundress", "Halter", "Strapless", "Strapped", "Ballet", "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            ' Any back neckline other than Jewel (1) also hides 2 and 4. Example: back 17, paired
            ' with front 31, hides both.
            If udtStyle.BNeckline <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End If

            ' A back yoke, or an inset panel (PanelStyle 2) with InsetPanel 1, hides item 4 only.
            If udtStyle.BYoke Then
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End If

            If udtStyle.PanelStyle > 0 Then
                If udtStyle.PanelStyle = 2 Then 'inset
                    If udtStyle.InsetPanel = 1 Then 'none
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If
                End If
            End If

            'V-Closure 2, ZipperClosure4 not valid for back
            If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Then
                ' The reset happens whatever was hidden above, so a BClosure of 2 or 4 never
                ' reaches the check. Example: BClosure 4 becomes 0 "No Closure" and the item for 0
                ' is checked.
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            End If

            'set appropriate radio buttons ON/OFF
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
            ' Runs after the reset, so the checked item matches the stored BClosure.
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables items 1, 2 and 3 of the galleryOptions2 group only when ShawlType is 3, and disables
    ''' them for any other value. It works on enabled state, not visibility, and has no Try, so an
    ''' error reaches the caller. It leaves the shared GalleryGrp pointing at galleryOptions2, which
    ''' the other methods replace before use.
    ''' </summary>
    Friend Sub SetShawlCollarNotchesEnabled()

        Dim bEnabled As Boolean = False
        ' Example: ShawlType 3 enables all three items, and ShawlType 0 or 2 disables them. Every
        ' call writes all three, so no earlier state carries over.
        If udtStyle.ShawlType = 3 Then
            bEnabled = True
        Else
            bEnabled = False
        End If
        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 2, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 3, bEnabled)

    End Sub

    ''' <summary>
    ''' Hides collar gallery items in passes keyed on front neckline, garment type, garment style
    ''' text, front closure, back closure and front yoke. The neckline pass can also change the
    ''' style record: it clears the CollarStyle count flag for some fronts, sets the binding or
    ''' shawl collar for fronts 31 and 12, and drops collars that fronts 1 and 30 cannot use. Unlike
    ''' the other Set*Visible methods, it checks no item at the end. Errors go to GeneralError.
    ''' </summary>
    Friend Sub SetCollarStylesVisible()

        Try

            'set gallery items visible
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            Select Case udtStyle.FNeckline
                ' These fronts clear the CollarStyle count flag and hide nothing. Assigning 0 has
                ' the same effect as the False used in SetNeckComponentCounts, which clears the
                ' flag for all eight of these fronts too.
                Case 5, 7, 8, 13, 14, 26, 27, 29
                    'turn off collar (= 0)
                    udtCount.CollarStyle = 0

                ' Front 31 forces back 17 and collar 23 "Binding" without the gbLoadStyle guard
                ' used in SetDesignerFrontNeckStyles, then hides most collars. Item 23 is not in
                ' the list, so the forced collar stays visible.
                Case 31
                    udtStyle.BNeckline = 17
                    udtStyle.CollarStyle = 23
                    udtStyleText.CollarStyle = "Binding"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                ' Fronts 24 and 25 hide a long list but, unlike front 31, leave CollarStyle
                ' unchanged even when its item is hidden.
                Case 24, 25
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                ' For fronts 1 and 30, a selected collar in the list below is dropped to 0 "No
                ' Collar". Example: collar 20 becomes 0, and collar 23 is kept.
                Case 1, 30

                    '*** turn off all options except Flat and Elasticized ***'
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                    Select Case udtStyle.CollarStyle
                        Case 18, 19, 20, 21, 22, 24, 25, 26, 27, 28, 33, 34
                            udtStyle.CollarStyle = 0
                            udtStyleText.CollarStyle = "No Collar"
                    End Select

                ' Fronts 28 and 60 hide collars only; the selected collar is not changed.
                Case 28, 60
                    '*** turn off some collars ***'
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)


                ' Fronts 3 and 16: in this branch collar 33 is hidden unless UClosure is 2, and
                ' collar 31 is hidden for UClosure 2, 3, 4, 5, 8 or 12. Example: UClosure 2 hides
                ' 31 but not 33, and UClosure 0 hides 33 but not 31.
                Case 3, 16

                    If udtStyle.UClosure <> 2 Then
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    End If
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)

                    Select Case udtStyle.UClosure

                        Case 2, 3, 4, 5, 8, 12
                            SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    End Select

                ' Front 2 hides nearly all collars. For "Ballet" it also hides 23, 38, 29, 7, 24
                ' and 3.
                Case 2
                    '*** turn off all options except  straps matching ***'
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    Select Case udtStyleText.UStyle
                        Case "Ballet"
                            SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select

                ' Front 4 hides a long fixed list, and the selected collar is not changed even if
                ' its item is hidden.
                Case 4

                    '*** turn off all options except Cowl ***'
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                ' Front 6 differs from front 4 only by hiding 34 and leaving 25 visible in this
                ' branch.
                Case 6

                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                ' This front list matches the one in SetFrontClosuresVisible that hides closures
                ' 4, 5 and 8; here it hides pockets and most late-numbered collars.
                Case 9, 10, 18, 45, 50, 51, 52, 56, 59

                    '*** turn off some pockets ***'
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'hip pocket
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                ' Front 11 differs from front 12 by hiding 27 instead of 26, and it hides 28 only
                ' for "Raglan".
                Case 11

                    '*** turn off some options ***'
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    End If

                Case 12

                    '*** turn off all options except  straps matching ***'
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    ' Front 12 leaves collar 27 visible and sets CollarStyle to 27, the same shawl
                    ' code that SetDesignerFrontNeckStyles and SetNeckComponentCounts use for this
                    ' front. udtStyleText is not updated here.
                    udtStyle.CollarStyle = 27 'SHAWL

            End Select

            ' Jumpsuits hide collars 11, 38 and 9 whatever the front neckline.
            If giGarmentType = gtJumpsuit Then
                '--- set men's vest pockets to false ---
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            End If

            ' Five garment styles share one long hide list. "Wrap Dress" hides a similar list that
            ' leaves 1, 2, 4, 6 and 21 alone but adds 12 and 23.
            Select Case udtStyleText.UStyle

                Case "Criss Cross", "One Shoulder", "Shoulder Drape", "Ballerina", "Bandeau"

                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                Case "Wrap Dress"

                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
            End Select

            ' Front closure pass. Each listed UClosure value hides the collars that do not go with
            ' it; values not listed hide nothing here. Closure 11 is the only value in this pass
            ' that hides collar 50.
            Select Case udtStyle.UClosure
                Case 11
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 50, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                Case 5, 8
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Case 4
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 49, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Case 3
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Case 2
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            ' Collar 50 stays visible in this step only with UClosure 3 or 4. For any other front
            ' closure it is hidden, and with no back closure (BClosure 0) collars 5 and 48 go too.
            ' Example: UClosure 2 with BClosure 0 hides 50, 5 and 48, while UClosure 3 hides none
            ' of them.
            If udtStyle.UClosure <> 3 And udtStyle.UClosure <> 4 Then
                SetGalleryItemVisible(GalleryGrp, 50, bVisible)
                If udtStyle.BClosure = 0 Then
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)
                End If

            End If

            ' Any back closure hides collars 16, 10 and 17.
            If udtStyle.BClosure <> 0 Then
                SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                SetGalleryItemVisible(GalleryGrp, 17, bVisible)
            End If

            ' UClosure 0 and UClosure 6 are treated alike here and in the test below; both hide 42
            ' and 32.
            Select Case udtStyle.UClosure
                Case 0, 6 'none
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
            End Select

            ' Back closure 3 hides collar 23.
            If udtStyle.BClosure = 3 Then
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)

            End If

            ' Jumpsuits, or garments with a front closure other than 0 or 6 together with any back
            ' closure, hide 9, 11, 38, 3 and 20. Example: UClosure 3 with BClosure 1 hides them,
            ' while UClosure 6 with BClosure 1 does not, unless the garment is a jumpsuit.
            If giGarmentType = gtJumpsuit Or
                (udtStyle.UClosure <> 0 And
                 udtStyle.UClosure <> 6 And
                 udtStyle.BClosure <> 0) Then

                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 20, bVisible)
            End If
            ' A front yoke hides 11, 38 and 3, three of the five hidden in the step above.
            If udtStyle.FYoke Then
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End If

        Catch ex As Exception
            ' As in the other methods, hides and style changes made before an error stay in
            ' effect.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
