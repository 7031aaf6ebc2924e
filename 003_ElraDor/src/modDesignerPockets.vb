''' <summary>
''' Adjusts the pocket gallery of the style ribbon to fit the garment held in the shared udtStyle
''' and udtStyleText records. There is one Friend routine per garment kind: blouse, dress, jumpsuit,
''' pants and skirt. Each routine takes the first group of galleryStyle and calls
''' SetGalleryItemVisible with False for the numbered pocket items that the chosen style, length or
''' waist rules out. When the stored pocket code is one of those items, the routine resets it to 0
''' with the text "No Pocket". It then looks up the gallery index for the resulting code and checks
''' that item. The routines share GalleryGrp and iIndex, which every call overwrites, and send any
''' exception to GeneralError with the routine's name.
''' </summary>
Module modDesignerPockets
    ''' <summary>
    ''' Gallery position found for the final pocket code. Every routine shares it and overwrites it
    ''' on each call, so it carries nothing from one call to the next.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Starts as an empty group, but each routine replaces it with galleryStyle.Gallery.Groups(0)
    ''' before use, so the item numbers below always refer to the first gallery group.
    ''' </summary>
    Private GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    Private ReadOnly bVisible As Boolean = False

    ''' <summary>
    ''' Items 3, 5, 6, 7, 9 and 10 are passed False for every blouse style, and the three upper
    ''' styles named below also lose item 8. Example: a "Side Placket" blouse with pocket 8 is reset
    ''' to 0, while one with pocket 2 keeps it and item 2 ends up checked.
    ''' </summary>
    Friend Sub SetIntegratedBlousePocketsVisible()
        Try
            Dim bNotVisible As Boolean = False

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Matches the display text of the upper style, not its numeric code, so the strings
            ' here must equal the text stored in udtStyleText exactly.
            Select Case udtStyleText.UStyle
                Case "Yoga Top", "Ribbing Inset", "Side Placket"
                    SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 3, 8
                            ' The numeric code and its display text are reset together, so
                            ' udtStyle and udtStyleText keep describing the same pocket; every
                            ' reset in this module follows that pairing.
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select
            ' These calls run for every blouse style, whichever branch above was taken.
            SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
            SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
            SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
            SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
            ' A pocket already reset to 0 by the style check is not in this list, so it stays 0.
            Select Case udtStyle.LPocket
                Case 3, 5, 6, 7, 9, 10
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
            End Select
            ' The lookup comes only after all resets, so the checked item matches the final pocket
            ' code rather than the one chosen before the garment changed.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' Any failure, including an index that GalleryGrp.Items does not hold, lands here, and
            ' resets already made to udtStyle and udtStyleText are kept.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Upper length codes 3 and 4 follow one rule set and all other lengths follow another, both
    ''' keyed by the lower style text. A waist rule keyed by the numeric lower style code then adds
    ''' items 1, 2 and 8.
    ''' </summary>
    Friend Sub SetIntegratedDressPocketsVisible()
        Try
            Dim bNotVisible As Boolean = False

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Example: length 3 with "Circle" and pocket 10 resets to 0, while length 5 with
            ' "Ruched" and pocket 3 keeps 3, because that branch leaves item 3 alone.
            Select Case udtStyle.ULength
                Case 3, 4
                    Select Case udtStyleText.LStyle
                        Case "Circle", "Handkerchief", "Eight Panel", "Shirred"
                            SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                            Select Case udtStyle.LPocket
                                Case 3, 10
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                    End Select
                    ' At lengths 3 and 4 these four items are passed for every lower style, after
                    ' the optional block for the Circle family.
                    SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                Case Else
                    Select Case udtStyleText.LStyle
                        ' At other lengths "Slash Waist" joins this group, while at lengths 3 and
                        ' 4 it only gets the four common items.
                        Case "Circle", "Handkerchief", "Eight Panel", "Shirred", "Slash Waist"
                            SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                            Select Case udtStyle.LPocket
                                Case 3, 5, 6, 7, 9, 10
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                            Exit Select
                        ' This group loses item 10 but not item 3, unlike the group above.
                        Case "Ruched", "Scarf Hem", "Cabana"
                            SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                            Select Case udtStyle.LPocket
                                Case 5, 6, 7, 9, 10
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                            Exit Select
                        Case Else
                            SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                            Select Case udtStyle.LPocket
                                Case 5, 6, 7, 9
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                    End Select
            End Select

            'Waist Option 
            Select Case udtStyle.LStyle
                ' Uses the numeric lower style code rather than its text, and runs after whichever
                ' length branch ran, so its resets can apply to a pocket the earlier rules
                ' allowed.
                Case 4, 13
                    SetGalleryItemVisible(GalleryGrp, 1, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 1, 2, 8
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the upper length decides which rule applies here; no waist rule is checked for
    ''' jumpsuits.
    ''' </summary>
    Friend Sub SetIntegratedJumpsuitPocketsVisible()
        Try
            Dim bNotVisible As Boolean = False

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Lengths 1 and 2 change nothing unless the lower style is "Briefs" or "Booty Shorts".
            ' Every other length loses items 5, 6, 7 and 9 whatever the style.
            Select Case udtStyle.ULength
                Case 1, 2
                    Select Case udtStyleText.LStyle
                        Case "Briefs", "Booty Shorts"
                            SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                            Select Case udtStyle.LPocket
                                Case 3, 5, 6, 7, 9, 10
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                            Exit Select
                    End Select
                    Exit Select
                Case Else
                    SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Style rules run first, and then waist codes 1, 3 and 5 add items 5, 6, 7 and 9. A pocket the
    ''' style step has already cleared is 0 and passes the waist step unchanged.
    ''' </summary>
    Friend Sub SetIntegratedPantsPocketsVisible()
        Try
            Dim bNotVisible As Boolean = False

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            'Style Option
            Select Case udtStyleText.LStyle
                Case "Sweat Pants"
                    SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                            ' Only this branch also sets Checked on the LPockets entry for the
                            ' reset code, in addition to the gallery check at the end.
                            LPockets(udtStyle.LPocket).Checked = True
                    End Select
                ' For these two styles item 3 is the only one affected.
                Case "No Sideseam", "No Ss Boyfriend"
                    SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 3
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                Case "Side Placket", "Leggings", "Booty Shorts", "Stretch Yoke", "Running Shorts", "Tap Shorts", "Dojo Pants"
                    SetGalleryItemVisible(GalleryGrp, 10, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 3, 4, 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            'Waist Option 
            Select Case udtStyle.LWaist
                ' Example: "Dojo Pants" with waist 3 and pocket 6 is reset to 0 in the style step,
                ' so the waist step finds nothing more to reset.
                Case 1, 3, 5
                    SetGalleryItemVisible(GalleryGrp, 5, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bNotVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bNotVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Three passes run in order: lower style, then waist code, then a second lower style pass for
    ''' "Pegged", "Gathered" and "Eight Panel". The local bVisible, always False, is the flag passed
    ''' to every SetGalleryItemVisible call here.
    ''' </summary>
    Friend Sub SetIntegratedSkirtPocketsVisible()
        Dim bVisible As Boolean = False
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' "Ruched", "Cabana", "Scarf Hem" and "Sarong" keep item 3, while the second group
            ' loses it along with the same five items.
            Select Case udtStyleText.LStyle
                Case "Ruched", "Cabana", "Scarf Hem", "Sarong"
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                            LPockets(udtStyle.LPocket).Checked = True
                    End Select
                Case "Circle", "Handkerchief", "Stretch Yoke", "Eight Panel", "Shirred", "Slash Waist"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LPocket
                        Case 3, 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            'Waist Option 
            Select Case udtStyle.LWaist
                ' Applies on top of either style group, so a waist of 1, 3 or 5 removes items 5,
                ' 6, 7 and 9 even for styles the first pass skipped.
                Case 1, 3, 5
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            ' "Eight Panel" appears here and in the first pass, so such a skirt gets both item
            ' sets. Example: with pocket 8 the first pass does nothing, since 8 is not listed
            ' there, and this pass resets it. With pocket 10 the first pass resets it, and this
            ' pass then sees 0 and leaves it.
            Select Case udtStyleText.LStyle
                Case "Pegged"
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Select Case udtStyle.LPocket
                        Case 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                Case "Gathered", "Eight Panel"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Select Case udtStyle.LPocket
                        Case 1, 2, 8, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            ' The index comes from the pocket code after all three passes, so a code reset in any
            ' pass checks the "No Pocket" item.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
