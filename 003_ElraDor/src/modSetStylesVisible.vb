''' <summary>
''' Narrows the choices shown in the style ribbon galleries to those that fit the garment being
''' designed, and resets stored selections that are no longer allowed. SetStylesVisible and
''' SetJumpsuitStylesVisible dispatch on the current navigation page in gsCurrentNav, while the
''' other methods handle bodice length, dress skirt styles and waist pleat enabling directly. All of
''' them read and write the shared udtStyle (numeric codes) and udtStyleText (display names)
''' together, so each reset changes both. Gallery items are only hidden here, never re-shown, and
''' the module-level GalleryGrp and iIndex carry the group and item position between steps and
''' between calls.
''' </summary>
Module modSetStylesVisible

#Region "Routine Level Variables"

    ''' <summary>
    ''' Fixed at False, so every call that passes it hides the named gallery item; the literal False
    ''' used in the train rules has the same effect.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False
    ''' <summary>
    ''' Scratch item position from GetGalleryItemIndex, reused by each branch right before it checks
    ''' that item.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Group that the gallery calls act on; each branch reassigns it from galleryOptions1 or
    ''' galleryStyle before use, except the IntegratedPocket branches, which work on whatever group
    ''' an earlier call left here.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

#End Region

    ''' <summary>
    ''' Applies the visibility rules for the page named in gsCurrentNav; a page name matched by no
    ''' Case leaves the galleries as they are after SetGarmentArmType.
    ''' </summary>
    Friend Sub SetStylesVisible()
        '*************************************************************************************
        'Rev History
        'Date-    7/28/17
        '***************************************************************************************

#Region "Variables"

#End Region

        Try

            ' Runs first so that every branch below sees whatever garment arm state it sets.
            SetGarmentArmType()

            Select Case gsCurrentNav

                Case "Front Darts"
                    ' Dart, neckline, closure, sleeve and collar pages each hand off to a helper
                    ' that reads the same shared style state.
                    SetFrontDartsVisible()

                Case "Back Darts"
                    SetBackDartsVisible()

                Case "Number Front Torso Darts"
                    ' The three rules below add up rather than replace each other: with ULength 2
                    ' and FDarts 13, items 2, 3 and 4 are hidden by the length rule and item 1 by
                    ' the vertical-panel rule, so of items 0 to 4 only 0 stays.
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    Select Case udtStyle.ULength
                        Case 2, 3 'waist, high hip
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                    ' Both sides are plain comparisons, so And evaluating both changes nothing; an
                    ' inset panel on any panel style hides the same items as a waist or high hip
                    ' length.
                    If udtStyle.PanelStyle > 0 And udtStyle.InsetPanel = 1 Then
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If

                    If udtStyle.FDarts = 13 Then
                        'Cut on vertical panel
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If

                Case "Number Back Torso Darts"
                    ' Same rules as the front page, but the vertical-panel case is keyed on BDarts
                    ' 4 instead of FDarts 13.
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    Select Case udtStyle.ULength
                        Case 2, 3 'waist, high hip
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                    If udtStyle.PanelStyle > 0 And udtStyle.InsetPanel = 1 Then
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If

                    If udtStyle.BDarts = 4 Then
                        'Cut on vertical panel
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If


                Case "Front Neckline"
                    SetFrontNecklinesVisible()

                Case "Back Neckline"
                    SetBackNecklinesVisible()

                Case "Front Closure"
                    SetFrontClosuresVisible()

                Case "Back Closure"
                    SetBackClosuresVisible()

                Case "SleeveStyle"
                    SetSleeveStylesVisible()

                Case "CollarStyle"
                    SetCollarStylesVisible()

                Case "Panel Style"
                    ' Only Dolman and Kimono lose item 2; every other upper style keeps the full
                    ' group.
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    Select Case udtStyleText.UStyle
                        Case "Dolman", "Kimono"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'oversized
                        Case Else


                    End Select

                Case "Pleats"
                    ' Garment types not listed here leave the pleat options untouched.
                    Select Case giGarmentType
                        Case gtDress
                            SetDressSkirtPleatOptionsVisible()
                        Case gtTop, gtJacket, gtSheath
                            SetUpperPleatOptionsVisible()

                    End Select

                Case "Hemline Sweep"
                    ' Item 3 is dropped for any top and for a Wrap Dress; if that removed sweep is
                    ' the stored choice it falls back to 1, "Straight", and the matching item is
                    ' checked so the gallery shows a valid selection. Example: a top with
                    ' HemlineSweep 3 ends with HemlineSweep 1 and the Straight item checked.
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    Select Case giGarmentType
                        Case gtTop

                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            If udtStyle.HemlineSweep = 3 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                GalleryGrp.Items.Item(iIndex).Checked = True
                            End If
                    End Select

                    ' Checked independently of the garment type above, so a Wrap Dress that is
                    ' also a top runs the same reset twice with the same outcome.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            If udtStyle.HemlineSweep = 3 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                GalleryGrp.Items.Item(iIndex).Checked = True
                            End If
                    End Select


                Case "Hemline Treatment"
                    ' Each matching condition calls the gathered hem helper on its own, so a
                    ' gathered peplum with a gathered lower style calls it twice.
                    If udtStyleText.UStyle = "Peplum" And udtStyleText.PeplumStyle = "Gathered" Then
                        SetGatheredSkirtHemTreatmentsVisible()
                    End If

                    If udtStyleText.LStyle = "Gathered" Then
                        SetGatheredSkirtHemTreatmentsVisible()
                    End If

                    If udtStyleText.LStyle = "Yoked" And udtStyleText.LYoke = "Gathered" Then
                        SetGatheredSkirtHemTreatmentsVisible()
                    End If

                Case "Hem Shape"
                    ' Dress uses the skirt hem shapes; every other garment type falls to the upper
                    ' hem shapes.
                    Select Case giGarmentType
                        Case gtDress
                            SetDressSkirtHemShapeVisible()
                        Case Else
                            SetUpperHemShapeVisible()
                    End Select

                Case "Bodice Length"
                    ' Jumpsuits lose item 4 and dresses item 0; Raglan and Criss Cross also lose
                    ' items 2 and 3. Unlike SetBodiceLengthOptionsVisible, this branch neither
                    ' resets ULength nor checks an item.
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    If giGarmentType = gtJumpsuit Then SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    If giGarmentType = gtDress Then SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Select Case udtStyleText.UStyle
                        Case "Raglan", "Criss Cross"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                        Case Else

                    End Select

                Case "Pant Style"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    ' With ULength 0 items 8 to 11 are hidden and any LStyle above 7 returns to 1,
                    ' "Classic"; for example LStyle 9 becomes 1. Other lengths leave the group and
                    ' LStyle alone.
                    Select Case udtStyle.ULength
                        Case 0 'slacks
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Granny
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'salt & pepper
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'tube
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'tube
                            If udtStyle.LStyle > 7 Then
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                            End If
                    End Select

                Case "Train Style"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    ' Item 1 is the train option here; the dress path hands the whole decision to
                    ' SetTrainsCutOn, while for other garments the listed upper styles drop it.
                    Select Case giGarmentType
                        Case gtDress
                            SetTrainsCutOn()
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Scarf Hem", "Yoga Top", "Sweatshirt", "Wrap Dress", "Peplum", "One Shoulder", "Criss Cross", "Side Placket", "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "Mock Wrap"
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'remove train options in case style has changed from a gown to something else
                            End Select
                    End Select

                    ' These three rules run after the branch above for every garment, dresses
                    ' included, so a back dart code of 4, any hem shape other than 1, or a sweep
                    ' of 2 each remove item 1 after whatever SetTrainsCutOn did.
                    If udtStyle.BDarts = 4 Then
                        SetGalleryItemVisible(GalleryGrp, 1, False) 'no train for cutaway
                    End If

                    If udtStyle.HemShape <> 1 Then
                        SetGalleryItemVisible(GalleryGrp, 1, False) 'no train except for straight
                    End If

                    If udtStyle.HemlineSweep = 2 Then
                        'no train style with circular
                        SetGalleryItemVisible(GalleryGrp, 1, False)
                    End If

                    ' A Cut On train that this page hides reverts to 0, "No Train"; any other
                    ' train choice stays, and its item is checked.
                    If udtStyle.TrainStyle = 1 And Not GalleryGrp.Items.Item(GetGalleryItemIndex(GalleryGrp, 1)).Visible Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                    End If
                    ' Checking the item for the final TrainStyle keeps the gallery selection in
                    ' step with the stored value, including after the revert above.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainStyle)
                    GalleryGrp.Items.Item(iIndex).Checked = True

                Case "IntegratedPocket"
                    ' GalleryGrp is not reassigned on this page, so LPocket is looked up and
                    ' checked in the group from the most recent branch or call that set it.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items.Item(iIndex).Checked = True

            End Select

        Catch ex As Exception
            ' Errors are caught and passed to GeneralError with this method's name from
            ' reflection, so a failure in one rule stops the remaining rules for that page but
            ' does not reach the caller.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Jumpsuit counterpart of SetStylesVisible: the same dispatch on gsCurrentNav with jumpsuit
    ''' dart helpers, no vertical-panel rule on the torso dart pages, and extra pant leg and pant
    ''' length pages.
    ''' </summary>
    Friend Sub SetJumpsuitStylesVisible()
        '*************************************************************************************
        'Rev History
        'Date-    6/26/19
        'Date-    7/21/17
        '***************************************************************************************

#Region "Variables"

#End Region

        Try

            SetGarmentArmType()

            Select Case gsCurrentNav

                Case "Front Darts"
                    SetJumpsuitFrontDartsVisible()

                Case "Back Darts"
                    SetJumpsuitBackDartsVisible()

                Case "Number Front Torso Darts"
                    ' Same length and inset-panel rules as the general version; FDarts 13 and
                    ' BDarts 4 have no effect on these pages here.
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    Select Case udtStyle.ULength
                        Case 2, 3 'waist, high hip
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                    If udtStyle.PanelStyle > 0 And udtStyle.InsetPanel = 1 Then
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If

                Case "Number Back Torso Darts"
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    Select Case udtStyle.ULength
                        Case 2, 3 'waist, high hip
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                    If udtStyle.PanelStyle > 0 And udtStyle.InsetPanel = 1 Then
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End If

                Case "Front Neckline"
                    SetFrontNecklinesVisible()

                Case "Back Neckline"
                    SetBackNecklinesVisible()

                Case "Front Closure"
                    SetFrontClosuresVisible()

                Case "Back Closure"
                    SetBackClosuresVisible()

                Case "SleeveStyle"
                    SetSleeveStylesVisible()

                Case "CollarStyle"
                    SetCollarStylesVisible()

                Case "Pant Style"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    ' Hides the same items 8 to 11 for slacks length as the general version, but
                    ' leaves LStyle as it is.
                    Select Case udtStyle.ULength
                        Case 0 'slacks
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Granny
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'salt & pepper
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'tube
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'tube
                    End Select

                Case "Pant Leg Style"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    ' Each pant leg style code hides its own set of items: 11 hides 5, 9 hides 3
                    ' and 5, 5 hides 2 and 4; other codes hide nothing.
                    Select Case udtStyle.LStyle
                        Case 11
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        Case 9
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        Case 5
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                Case "Pant Length"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
                    ' Leg styles 3, 5 and 6 lose items 1 to 3. Whatever the leg style, entering
                    ' this page sets PantLenOption to 5, "Pant", overwriting any earlier choice.
                    Select Case udtStyle.LStyle
                        Case 3, 5, 6
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"

                Case "IntegratedPocket"
                    ' As in SetStylesVisible, relies on GalleryGrp having been set by an earlier
                    ' branch or call.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items.Item(iIndex).Checked = True

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides bodice lengths that do not suit the garment or upper style, resets a stored length
    ''' that the style cannot use, and checks the gallery item for the final ULength. It has no Try
    ''' block, so an exception here goes to the caller.
    ''' </summary>
    Friend Sub SetBodiceLengthOptionsVisible()
        '**************************************************************************
        'Rev History
        'Date-6/9/16
        'Date-9/26/15

        '**************************************************************************

        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
        If giGarmentType = gtJumpsuit Then SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        If giGarmentType = gtDress Then SetGalleryItemVisible(GalleryGrp, 0, bVisible)
        Select Case udtStyleText.UStyle
            ' Criss Cross, Ballerina and Twist lose items 2 and 3, and a stored ULength of 2 or 3
            ' drops to 1, "Waist Length"; for example Twist with ULength 3 ends at 1 and that item
            ' is checked below.
            Case "Criss Cross", "Ballerina", "Twist"
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'waist length
                Select Case udtStyle.ULength
                    Case 2, 3  'low hip, high hip
                        udtStyle.ULength = 1
                        udtStyleText.ULength = "Waist Length"
                End Select
            Case Else

        End Select

        ' Reassigns the same group, then hides item 0 for jumpsuits; only Deco moves a stored
        ' ULength 0 up to 1.
        If giGarmentType = gtJumpsuit Then
            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
            SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'slacks
            Select Case udtStyleText.UStyle
                Case "Deco"
                    If udtStyle.ULength = 0 Then
                        'No slacks
                        udtStyle.ULength = 1
                        udtStyleText.ULength = "Waist Length"
                    End If
            End Select
        End If

        ' Runs on every path, so the checked item always follows ULength after any reset above.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.ULength)
        GalleryGrp.Items.Item(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Hides lower skirt and pant styles that do not fit the dress length (ULength) and closure
    ''' (UClosure), then resets LStyle to 1, "Classic", whenever the stored style is among the codes
    ''' just hidden. Lengths other than 1 to 4 change nothing.
    ''' </summary>
    Friend Sub SetDressSkirtStylesVisible()
        '***************************************************************************************
        'Rev History
        'Date-7/28/16
        'Date-10/21/15
        'Date-8/27/15
        'Date-7/29/15
        'Date-7/28/15
        'Date-7/18/15
        'Date-7/18/15

        'Set allowable skirt styles based on skirt length type and closure.
        '***************************************************************************************

#Region "Variables"

#End Region

        Try

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

            ' For waist and hip lengths the rules stack: closures 2 to 5 hide items 7, 8, 11, 16,
            ' 18, 19 and 20; closures 3 to 5 also hide 13; a Wrap Dress then hides every item from
            ' 2 to 21 except 5. Example: closure 4 with LStyle 13 loses item 13 and LStyle resets
            ' to 1.
            Select Case udtStyle.ULength
                Case 1, 2 'Waist and hip length
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 5
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Cargo
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'salt & pepper
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'depp kick pleat
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'shorts
                            SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'leggings

                            SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'slacks
                            SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'slacks
                            Select Case udtStyle.LStyle
                                Case 7, 8, 11, 16, 18, 19, 20
                                    udtStyle.LStyle = 1
                                    udtStyleText.LStyle = "Classic"
                            End Select
                    End Select

                    Select Case udtStyle.UClosure
                        Case 3, 4, 5
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Uneven
                            If udtStyle.LStyle = 13 Then
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                            End If

                    End Select

                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Box
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'inverted box
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'oversized

                            SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'pleats - diamond
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'cargo
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'salt & pepper
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'tube
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'tube pleats - Trumpet
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'deep kick
                            SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'chimney
                            SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'pencil
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'uneven
                            SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'dirndl
                            SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'flared
                            SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'side drape
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'shorts
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'slacks
                            SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'leggings
                            SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'culottes
                            ' The reset list matches the items hidden just above, code for code,
                            ' so LStyle 0, 1 and 5 are left as they are.
                            Select Case udtStyle.LStyle
                                Case 2, 3, 4, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21
                                    udtStyle.LStyle = 1
                                    udtStyleText.LStyle = "Classic"
                            End Select

                    End Select

                ' Floor length drops Box (item 2) first, then applies the same closure rules as
                ' waist and hip lengths; the Wrap Dress rule does not apply here.
                Case 3 'floor length
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Box
                    Select Case udtStyle.LStyle
                        Case 2
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                    End Select

                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 5
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Cargo
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'salt & pepper
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'depp kick pleat
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'shorts
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'slacks
                            SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'leggings
                            SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'slacks
                            Select Case udtStyle.LStyle
                                Case 7, 8, 11, 16, 18, 19, 20
                                    udtStyle.LStyle = 1
                                    udtStyleText.LStyle = "Classic"
                            End Select
                    End Select

                    Select Case udtStyle.UClosure
                        Case 3, 4, 5
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Uneven
                            If udtStyle.LStyle = 13 Then
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                            End If

                    End Select
                ' Midi ignores closure and style and hides a fixed set, resetting any LStyle among
                ' them; items 0, 1, 3, 4, 5, 14 and 15 stay.
                Case 4 'midi
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Box
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'pleats - diamond
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'cargo
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'salt & pepper
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'tube
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'tube pleats - Trumpet
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'deep kick
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'chimney
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'uneven
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'slacks
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'side drape
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'shorts
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'slacks
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'leggings
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'culottes
                    Select Case udtStyle.LStyle
                        Case 2, 6, 7, 8, 9, 10, 11, 12, 13, 16, 17, 18, 19, 20, 21
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                    End Select

            End Select

        Catch ex As Exception
            ' As in the dispatch methods, an exception is reported through GeneralError rather
            ' than passed on.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Enables front waist pleats from the front dart style and torso dart count;
    ''' SetWaistPleatsEnabled is called exactly once on every path.
    ''' </summary>
    Friend Sub SetFrontWaistPleatsEnabled()
        '*******************************************************************************
        'Rev History
        'Date-8/23/23
        'Date-7/18/15
        'Date-7/11/15 Added option to disable plaets if only 1 dart 11/28/36 only 0

        '*******************************************************************************

        Select Case udtStyle.FDarts
            ' These dart styles turn pleats off whatever the dart count.
            Case 3, 10, 11, 13 'side no dart, molded, plain shoulder and waist dart, cut on vertical panel
                SetWaistPleatsEnabled(False) 'waist pleats always off for these options
            ' These need at least two torso darts: NumFTorsoDarts 1 gives False, 2 gives True.
            Case 8, 9, 12 'woven multiple 2, 3, wrap
                If udtStyle.NumFTorsoDarts > 1 Then SetWaistPleatsEnabled(True) Else SetWaistPleatsEnabled(False)
            ' Any other dart style needs at least one: 0 gives False, any other count True.
            Case Else
                If udtStyle.NumFTorsoDarts = 0 Then SetWaistPleatsEnabled(False) Else SetWaistPleatsEnabled(True)
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart keyed on BDarts and NumBTorsoDarts, calling SetWaistPleatsEnabled once on
    ''' every path.
    ''' </summary>
    Friend Sub SetBackWaistPleatsEnabled()
        '*******************************************************************************
        'Rev History
        'Date-8/23/23
        'Date-7/4/16
        'Date-2/10/16

        'Enable/disable BACK waist pleats option
        '*********************************************************************************

        Select Case udtStyle.BDarts
            ' Codes 1 to 3 need at least two back torso darts, as the front woven and wrap styles
            ' do.
            Case 1, 2, 3 'woven multiple 2, 3, wrap
                If udtStyle.NumBTorsoDarts > 1 Then SetWaistPleatsEnabled(True) Else SetWaistPleatsEnabled(False)
            Case 4 'cutaway
                SetWaistPleatsEnabled(False)
            ' Other back dart styles need one or more back darts, and the front dart style still
            ' counts: FDarts 10 or 11 turns back pleats off even with back darts present, for
            ' example NumBTorsoDarts 2 with FDarts 11 gives False.
            Case Else
                If udtStyle.NumBTorsoDarts = 0 Or udtStyle.FDarts = 10 Or udtStyle.FDarts = 11 Then SetWaistPleatsEnabled(False) Else SetWaistPleatsEnabled(True)

        End Select

    End Sub

End Module
