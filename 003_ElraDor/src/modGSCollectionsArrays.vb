''' <summary>
''' Builds the ordered list of sewing step names for a garment in one pattern collection, choosing
''' each step from the style settings in udtStyle, udtStyleText and udtSetting. Each top-level fill
''' routine resets the shared giArrayCounter to -1 and re-dimensions gsStepList to 101 slots. It
''' then appends by incrementing the counter and writing at the new index, so in this module's own
''' appends the counter marks the last filled entry and list order is append order. The GetGS
''' helpers and FillPocketArrays are called at fixed points between these direct appends.
''' FillPMB05SkirtsArrays and FillPMB08DressSkirtsArrays never reset, so they must run inside a fill
''' that already has.
''' </summary>
Module modGSCollectionsArrays
    ''' <summary>
    ''' Upper-body dart and princess-seam flags, passed to SetUpperDarts before FillPMB07Arrays and
    ''' FillPMB08Arrays read them. This module never assigns them itself, so they change only
    ''' through the calls they are passed to and keep their values between fills.
    ''' </summary>
    Private bMakeDarts As Boolean = False
    Private bMakePrincess As Boolean = False
    Private bBMakeDarts As Boolean = False
    Private bBMakePrincess As Boolean = False

    ''' <summary>
    ''' Lower-body counterparts of the flags above. They are passed to SetLowerDarts and read only
    ''' in FillPMB08DressSkirtsArrays.
    ''' </summary>
    Private bMakeLowerDarts As Boolean = False
    Private bBMakeLowerDarts As Boolean = False
    Private bMakeLowerPrincess As Boolean = False
    Private bBMakeLowerPrincess As Boolean = False

    ''' <summary>
    ''' Both hold results of the latest fill: the value returned by GetGSBodiceLength and the
    ''' collection code written by the fill routine that ran.
    ''' </summary>
    Private sBodiceLength As String = ""
    Private sCollection As String = ""

    ''' <summary>
    ''' Builds the PMB05 list, where upper and lower style combine. The Flapper and Camisole tops
    ''' with ULength 0 pull their skirt steps in early, and ULength 4 adds skirt steps before the
    ''' bodice waistline.
    ''' </summary>
    Friend Sub FillPMB05Arrays()
        sCollection = "PMB05"
        ' Resets shared state before any append: center seams off, lining 1, and counter -1 so the
        ' first step lands at index 0. The list becomes a fresh array with indices 0 to 100, and
        ' an append past index 100 would raise an out-of-range error.
        gbGSFCenterSeam = False : gbGSBCenterSeam = False
        udtStyle.Lining = 1
        giArrayCounter = -1
        ReDim gsStepList(100)

        ' The dart setup and the sleeve and bodice lookups run before the first step is added, so
        ' any later code reading their results sees this garment's values.
        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        gbShirtSleeve = GetGSShirtSleeve()
        sBodiceLength = GetGSBodiceLength()
        gbGSIsSeamHem = False

        ' Pocket work is placed first, ahead of the center pleats and every construction step.
        FillPocketArrays()

        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        ' A Flounced lower style ends the routine right after its one step. Pocket and pleat
        ' entries may precede it, but no closure, seam, hem or button step follows.
        Select Case udtStyleText.LStyle
            Case "Flounced"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Flounced Skirt"
                Exit Sub
        End Select

        ' Only Flapper and Camisole tops skip appending their own style name. Every other upper
        ' style appends its name verbatim as a step, for example "Chevron".
        Select Case udtStyleText.UStyle
            Case "Flapper", "Camisole"
                ' With ULength 4 these tops add their skirt later, in the ULength block. With any
                ' length other than 0 or 4 they add no skirt step at all.
                If udtStyle.ULength = 0 Then
                    Select Case udtStyleText.LStyle
                        ' Zig Zag Yoke calls GetGSClosures here because the general closure call
                        ' below excludes this lower style. The skirt step is added only when the
                        ' back closure code is 1.
                        Case "Zig Zag Yoke"
                            GetGSClosures()
                            If udtStyle.BClosure = 1 Then
                                FillPMB05SkirtsArrays()
                            End If
                        ' Eight Panel, like Zig Zag Yoke, gets its closures here, plus its own
                        ' "Sew Sideseams" because the general sideseam call below skips it.
                        Case "Eight Panel"
                            GetGSClosures()
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sideseams"

                            If udtStyle.BClosure = 1 Then
                                FillPMB05SkirtsArrays()
                            End If
                        ' Trimmed always gets a skirt step, which FillPMB05SkirtsArrays turns into
                        ' "Sew Fringe" or "Sew Trimmed" since ULength is 0 here.
                        Case "Trimmed"
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sideseams"
                            FillPMB05SkirtsArrays()
                        ' Any other lower style except Classic gets a generated name. For example,
                        ' LStyle "Circle" with ULength 0 gives "Sew Circle Skirt".
                        Case Else
                            If udtStyleText.LStyle <> "Classic" Then
                                FillPMB05SkirtsArrays()
                            End If
                    End Select
                End If
            Case Else
                giArrayCounter += 1 : gsStepList(giArrayCounter) = udtStyleText.UStyle
        End Select

        ' For Zig Zag Yoke and Eight Panel, the only GetGSClosures call is the one in the ULength
        ' 0 Flapper/Camisole branch above. Every other combination with these lower styles gets no
        ' closure call, and Oversized Kimono never gets one.
        Select Case udtStyleText.LStyle
            Case "Zig Zag Yoke", "Eight Panel"
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Oversized Kimono"
                    Case Else
                        GetGSClosures()
                End Select
        End Select

        ' Chevron and Curved Yokes take a gathered shoulder-dart step in place of the shoulder
        ' seam helper.
        Select Case udtStyleText.UStyle
            Case "Chevron", "Curved Yokes"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Shoulder Dart Gathers"
            Case Else
                GetGSShoulderSeams()
        End Select

        ' These four lower styles skip the general sideseam helper. Eight Panel and Trimmed add
        ' "Sew Sideseams" themselves in the Flapper/Camisole branch, but only when ULength is 0.
        Select Case udtStyleText.LStyle
            Case "Eight Panel", "Side Inset Panel", "Trimmed", "W Overlay"
            Case Else
                GetGSSideseams()
        End Select

        ' The skirt-in-bodice branch above requires ULength 0, so at ULength 4 the skirt steps are
        ' added only here. The skirt is joined before the bodice waistline step.
        Select Case udtStyle.ULength
            Case 4
                FillPMB05SkirtsArrays()
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bodice Waistline"
        End Select

        ' Collars come before necklines. Neckline work is then skipped for Deep Plunge and Yoked
        ' with Placket.
        If udtStyle.CollarStyle > 0 Then GetGSCollars()

        Select Case udtStyleText.UStyle
            Case "Deep Plunge", "Yoked with Placket"
            Case Else
                GetGSNecklines()
        End Select

        If udtStyle.SleeveStyle > 0 Then GetGSSleeves()

        ' The hem is chosen by lower style first. Only when the lower style is not in this list
        ' does the upper style decide between no hem, a clean finish, or the GetGSHem helper.
        Select Case udtStyleText.LStyle
            Case "Chevron", "Flared Hip Yoke", "Flounced", "Godet Insert", "Side Drape", "Eight Panel", "Side Pleats", "Side Train"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Square Hemline Top"
                        '// Folded hem - no work necessary
                    Case "Curved Yokes", "Diamond Chemise", "Princess Pleats", "Princess with Inset Panel"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                    Case Else
                        GetGSHem()
                End Select
        End Select

        Select Case udtStyleText.UStyle
            Case "Oversized Kimono"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew "
        End Select

        ' The button step is appended last, after the hem. It is added when the upper closure code
        ' is 3, 4, 5 or 8 or the back closure code is 3, the same test that ends the PMB08 tops
        ' and lehenga lists.
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Or udtStyle.BClosure = 3 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If
    End Sub

    ''' <summary>
    ''' Appends skirt step names for PMB05 without resetting the list, so it must be called during
    ''' FillPMB05Arrays after the reset.
    ''' </summary>
    Friend Sub FillPMB05SkirtsArrays()
        ' At ULength 4 a fixed table applies. Gathered and Gored add two steps each, and a lower
        ' style missing from the table, such as "Trimmed", adds nothing.
        Select Case udtStyle.ULength
            Case 4
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
                    Case "Circle", "Handkerchief"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Circle Skirt"
                    Case "Gathered"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gathers"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
                    Case "Gored"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
                    Case "Knife Pleats"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Knife Pleats Skirt"
                    Case "Wrap Around"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Wrap Around"
                End Select
            ' At any other length, Trimmed picks its name by trim type. All other lower styles get
            ' a name built from the style text.
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Trimmed"
                        Select Case udtStyleText.TrimType
                            Case "Fringe"
                                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Fringe"
                            Case Else
                                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Trimmed"
                        End Select
                    Case Else
                        ' The name is built from the style text, so LStyle "Side Drape" becomes
                        ' "Sew Side Drape Skirt". An empty style gives "Sew  Skirt".
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew " & udtStyleText.LStyle & " Skirt"
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Builds the PMB06 list from lower-garment settings only. No upper style step is added, and
    ''' none of the GetGS helpers is called, apart from the sleeve and bodice lookups.
    ''' </summary>
    Friend Sub FillPMB06Arrays()
        sCollection = "PMB06"
        gbGSFCenterSeam = False : gbGSBCenterSeam = False
        udtStyle.Lining = 1
        giArrayCounter = -1
        ReDim gsStepList(100)

        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        gbShirtSleeve = GetGSShirtSleeve()
        sBodiceLength = GetGSBodiceLength()
        gbGSIsSeamHem = False

        FillPocketArrays()

        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        ' Lower darts are added only for these yoked or paneled styles, and only with waist codes
        ' 2, 7 or 11, the codes that later get a waistband or facing.
        Select Case udtStyleText.LStyle
            Case "Front Inset Panel", "Godet Insert", "Inverted Yoke", "Side Drape", "Side Inset Panel", "U Yoke with Pleat", "Yoked Eight Panel", "Stained Glass Two", "Steeple", "Stepped Yoke", "Sunburst", "Yoked Wrap Around"
                Select Case udtStyle.LWaist
                    Case 2, 7, 11
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Lower Darts"
                End Select
        End Select

        ' Several styles share one step name. "Inverted Yoke" appends "Gathered Side", and the
        ' whole Stained Glass, Steeple, Stepped, Sunburst and X Yoke group appends "Stained Glass
        ' One". Styles not listed add no style step.
        Select Case udtStyleText.LStyle
            Case "Double U Yoke"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Double U Yoke"
            Case "Zig Zag Yoke"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Zig Zag Yoke"
            Case "Flared Hip Yoke"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Flared Hip Yoke"
            Case "Front Inset Panel"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Front Inset Panel"
            Case "Gathered Side", "Inverted Yoke"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Gathered Side"
            Case "Godet Insert"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Godet Insert"
            Case "Stained Glass One", "Stained Glass Two", "Steeple", "Stepped Panel", "Stepped Yoke", "Sunburst", "X Yoke"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Stained Glass One"
            Case "U Yoke with Pleat"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "U Yoke with Pleat"
            Case "Yoked Eight Panel"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Yoked Eight Panel"
            Case "Yoked with Side Pleats"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Yoked with Side Pleats"
            Case "Yoked with Side Train"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Yoked with Side Train"
            Case "Yoked Wrap Around"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Yoked Wrap Around"
        End Select

        ' A back zipper is set before the side seams. Zipper type 2 drops the center back seam
        ' step but still inserts the zipper.
        Select Case udtStyleText.LClosure
            Case "Back Zipper"
                If udtSetting.ZipperType <> 2 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Center Back Seam"
                End If
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
        End Select

        ' Zipper type 2 also removes the general "Sew Sideseams" step. Side Inset Panel has its
        ' own step regardless of zipper type, and the two yoked styles get no sideseam step.
        Select Case udtStyleText.LStyle
            Case "Yoked Eight Panel", "Yoked Wrap Around"
            Case "Side Inset Panel"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Side Inset Panel"
            Case Else
                If udtSetting.ZipperType <> 2 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sideseams"
                End If
        End Select

        ' A side zipper goes in only after the side seams are sewn, so it follows the sideseam
        ' step.
        Select Case udtStyleText.LClosure
            Case "Side Zipper"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
        End Select

        ' Waist code 2 or 11 appends a waistband, 7 a facing, and 10 or 12 elastic. Codes 8 and 9
        ' are listed but add nothing, as does any other code.
        Select Case udtStyle.LWaist
            Case 2, 11
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waistband"
            Case 7
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waist Facing"
            Case 10, 12
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waist Elastic Front or Back"
            Case 8
            Case 9
        End Select
        ' Only hem shape 1 adds a hem step. For example, LStyle "Steeple" with LWaist 7, a side
        ' zipper, zipper type 1 and HemShape 1 gives Lower Darts, Stained Glass One, Sideseams,
        ' Insert Zipper, Waist Facing, Folded Hem, after any pocket and pleat steps.
        Select Case udtStyle.HemShape
            Case 1
                Select Case udtStyleText.LStyle
                    Case "Yoked with Side Train"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                    Case Else
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Folded Hem"
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Builds the PMB07 list as a fixed sequence. Darts and princess seams come first, then the
    ''' upper style name, then the helper calls in construction order.
    ''' </summary>
    Friend Sub FillPMB07Arrays()
        sCollection = "PMB07"
        gbGSFCenterSeam = False : gbGSBCenterSeam = False
        udtStyle.Lining = 1
        giArrayCounter = -1
        ReDim gsStepList(100)

        SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
        gbShirtSleeve = GetGSShirtSleeve()
        sBodiceLength = GetGSBodiceLength()
        gbGSIsSeamHem = False

        FillPocketArrays()

        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        ' A dart step is added once if either dart flag is set, and likewise for princess seams,
        ' so both flags together still produce a single step.
        If bMakeDarts Or bBMakeDarts Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Darts"
        End If

        If bMakePrincess Or bBMakePrincess Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Princess Seams"
        End If

        giArrayCounter += 1 : gsStepList(giArrayCounter) = udtStyleText.UStyle

        ' Unlike PMB05, sleeves and hem helpers are called unconditionally here. Only collars
        ' depend on CollarStyle.
        GetGSClosures()
        GetGSShoulderSeams()
        GetGSSideseams()
        If udtStyle.CollarStyle > 0 Then GetGSCollars()
        GetGSNecklines()
        GetGSSleeves()
        GetGSHem()
    End Sub

    ''' <summary>
    ''' Builds the PMB08 list. Pants styles and the lehenga skirt are handed to routines that reset
    ''' the list themselves. Every other upper style gets a top sequence chosen per style below.
    ''' </summary>
    Friend Sub FillPMB08Arrays()
        ' This local is set to True and never changed. Its only use is as the comparison value in
        ' the SsBoxPleat case below.
        Dim bIsShirtSleeve As Boolean = True

        sCollection = "PMB08"

        ' The routed pants and skirt routines do their own reset and never reach the shared button
        ' test at the end of the top branch.
        Select Case udtStyleText.UStyle
            Case "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", _
                "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", _
                "Wrap Over Pants", "Yoked Harem Pants"
                FillPMB08PantsArrays()
            Case "Lehenga Skirt"
                FillPMB08SkirtArrays()
            Case Else
                gbGSFCenterSeam = False : gbGSBCenterSeam = False
                udtStyle.Lining = 1
                giArrayCounter = -1
                ReDim gsStepList(100)

                SetUpperDarts(bMakeDarts, bMakePrincess, bBMakeDarts, bBMakePrincess)
                gbShirtSleeve = GetGSShirtSleeve()
                sBodiceLength = GetGSBodiceLength()
                gbGSIsSeamHem = False

                FillPocketArrays()

                If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Pleats"
                End If

                ' Katori blouses add their katori seam step first and then consult only the second
                ' flag of each dart pair, so the first dart flag and first princess flag have no
                ' effect for them.
                Select Case udtStyleText.UStyle
                    Case "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Katori Seams"

                        If bBMakeDarts Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Darts"
                        End If

                        If bBMakePrincess Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Princess Seams"
                        End If
                    Case Else
                        If bMakeDarts Or bBMakeDarts Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Upper Darts"
                        End If

                        If bMakePrincess Or bBMakePrincess Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Princess Seams"
                        End If
                End Select

                ' A yoke step is added for a front or back yoke, and always for Dress Shirt, even
                ' with no yoke set.
                If udtStyle.FYoke Or udtStyle.BYoke Or udtStyleText.UStyle = "Dress Shirt" Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Yoke Seams"
                End If

                If udtStyleText.UStyle = "Yoked Swing" Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Yoked Swing"
                End If

                ' Upper styles not listed below get only the pocket, pleat, dart, yoke and button
                ' steps.
                Select Case udtStyleText.UStyle
                    ' For Anarkali, skirt darts, pockets and shaping come first, then the skirt is
                    ' joined at the bodice waistline, and only then are shoulders, sleeves and
                    ' closures added.
                    Case "Anarkali"
                        FillPMB08DressSkirtsArrays()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Bodice Waistline"

                        GetGSShoulderSeams()

                        ' The sleeve seam step needs both a sleeve style and the shirt-sleeve
                        ' result obtained at the start of this branch.
                        If udtStyle.SleeveStyle > 0 And gbShirtSleeve Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sleeve Seam"

                        End If

                        GetGSSideseams()
                        GetGSClosures()
                        If udtStyle.CollarStyle > 0 Then GetGSCollars()
                        GetGSNecklines()
                        GetGSSleeves()
                        GetGSHem()
                    Case "Kurti"
                        GetGSShoulderSeams()

                        If udtStyle.SleeveStyle > 0 And gbShirtSleeve Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                        End If

                        ' The case matches when SsBoxPleat equals True, since bIsShirtSleeve is
                        ' always True. In that case the sideseams become slits instead of going
                        ' through the sideseam helper.
                        Select Case udtStyle.SsBoxPleat
                            Case bIsShirtSleeve
                                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sideseam Slits"
                            Case Else
                                GetGSSideseams()
                        End Select

                        GetGSClosures()
                        If udtStyle.CollarStyle > 0 Then GetGSCollars()
                        GetGSNecklines()
                        GetGSSleeves()
                        GetGSHem()
                    ' Kameez Tunic uses a fixed list with its own gusset, sideseam and
                    ' clean-finish hem steps instead of the sleeve, sideseam and hem helpers.
                    Case "Kameez Tunic"
                        GetGSClosures()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Kameez Tunic"

                        If udtStyle.CollarStyle > 0 Then GetGSCollars()

                        GetGSNecklines()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sleeve Gusset"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Kameez Tunic Sideseams"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                    ' The two kaftans differ only in order. Kaftan 1 hems right after the shoulder
                    ' seams, while Kaftan 2 adds the tunic step before the shoulders and hems
                    ' last, after the sideseams.
                    Case "Kaftan 1", "Kaftan 2"
                        GetGSClosures()

                        If udtStyleText.UStyle = "Kaftan 2" Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Kameez Tunic"
                        End If

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Shoulder Seams"

                        If udtStyleText.UStyle = "Kaftan 1" Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If

                        If udtStyle.CollarStyle > 0 Then GetGSCollars()

                        GetGSNecklines()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Sideseams"

                        If udtStyleText.UStyle = "Kaftan 2" Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If

                    ' For the asymmetrical kaftan, sideseam and zipper steps appear only for upper
                    ' closure code 6. GetGSClosures is not called, and the style's own step goes
                    ' last.
                    Case "Kaftan Asymmetrical"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Shoulder Seams"

                        If udtStyle.CollarStyle > 0 Then GetGSCollars()

                        GetGSNecklines()

                        If udtStyle.UClosure = 6 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Sideseams"
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        End If

                        GetGSSleeves()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Kaftan Asymmetrical"
                    ' This sequence matches the asymmetrical kaftan except that no sleeve helper
                    ' is called.
                    Case "Kaftan One Shoulder"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Shoulder Seams"

                        If udtStyle.CollarStyle > 0 Then GetGSCollars()

                        GetGSNecklines()

                        If udtStyle.UClosure = 6 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Collections Sideseams"
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Insert Zipper"
                        End If

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Kaftan Asymmetrical"
                    ' Katori blouses reach this shared sequence after the katori seam and dart
                    ' steps added above.
                    Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"
                        GetGSClosures()

                        GetGSShoulderSeams()

                        If udtStyle.SleeveStyle > 0 And gbShirtSleeve Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Sleeve Seam"
                        End If

                        GetGSSideseams()

                        If udtStyle.CollarStyle > 0 Then GetGSCollars()
                        GetGSNecklines()
                        GetGSSleeves()


                        ' A hemline treatment replaces the clean-finish hem whenever its code is
                        ' above zero. The same choice ends each sari blouse variant.
                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"
                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If

                        ' Only the overlapped sari blouse adds a closure attachment, placed after
                        ' the hem.
                        If udtStyleText.UStyle = "Sari Blouse Overlapped" Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Closure"

                        End If
                    ' The halter ties are made before closures, and this variant calls no
                    ' shoulder, collar or sleeve helper.
                    Case "Sari Blouse Halter"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Make Halter Ties"
                        GetGSClosures()
                        GetGSSideseams()
                        GetGSNecklines()

                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                    Case "Sari Blouse Sundress"
                        GetGSClosures()

                        GetGSSideseams()

                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Make Straps"

                        GetGSNecklines()

                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                    Case "Sari Blouse One Shoulder"
                        GetGSShoulderSeams()

                        GetGSSideseams()

                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                    ' For the off-shoulder variant the straps and neckline come before closures
                    ' and sideseams.
                    Case "Sari Blouse Off Shoulder"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Make Straps"

                        GetGSNecklines()
                        GetGSClosures()

                        GetGSSideseams()
                        GetGSSleeves()

                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                    Case "Sari Blouse Strapless"
                        GetGSNecklines()
                        GetGSClosures()
                        GetGSSideseams()

                        If udtStyle.HemlineTreatment > 0 Then
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"

                        Else
                            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                        End If
                End Select

                ' The button test runs only for upper styles that reach this top branch, after
                ' every per-style sequence.
                If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Or udtStyle.BClosure = 3 Then
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Buttons"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Builds the PMB08 pants list. It does its own reset and calls no dart or sleeve setup, since
    ''' only pocket, style, waist and hem steps apply.
    ''' </summary>
    Friend Sub FillPMB08PantsArrays()
        sCollection = "PMB08"
        gbGSFCenterSeam = False : gbGSBCenterSeam = False
        gbGSIsSeamHem = False

        udtStyle.Lining = 1
        giArrayCounter = -1
        ReDim gsStepList(100)

        FillPocketArrays()

        ' A routed style missing from this list, such as "Wrap Over Pants", adds no pants step
        ' here.
        Select Case udtStyleText.UStyle
            Case "Afghan Pants", "Churidaar Pants", "Harem Pants", "Leggings", "Patiala Pants", _
                "Pegged Harem Pants", "Slim Harem Pants"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew PMB08 Pants"
            Case "Dhoti Pants"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Dhoti Pants"
            Case "Salwaar Pants", "Yoked Harem Pants"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Salwaar Pants"
            Case "Tulip Pants"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Tulip Pants"
        End Select

        ' Pants waist codes differ from PMB06: 1 is elastic, 2 a waistband and 3 a drawstring. Any
        ' other code adds no waist step.
        Select Case udtStyle.LWaist
            Case 2
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waistband"
            Case 1
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Waist"
            Case 3
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Drawstring Waist"
        End Select

        ' Without a hemline treatment, Dhoti and Tulip pants add no hem step. All other pants get
        ' a clean-finish hem.
        If udtStyle.PantsHemline > 0 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"
        Else
            Select Case udtStyleText.UStyle
                Case "Dhoti Pants", "Tulip Pants"
                Case Else
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the lehenga skirt list with its own reset. The style, waist, hem and button steps
    ''' follow the pockets and center pleats.
    ''' </summary>
    Friend Sub FillPMB08SkirtArrays()
        sCollection = "PMB08"
        gbGSFCenterSeam = False : gbGSBCenterSeam = False
        gbGSIsSeamHem = False

        udtStyle.Lining = 1
        giArrayCounter = -1
        ReDim gsStepList(100)

        SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)
        FillPocketArrays()

        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Center Pleats"
        End If

        ' "Panel" appends "Sew Eight Panel Skirt". A style not listed adds no style step.
        Select Case udtStyleText.LStyle
            Case "Classic"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
            Case "Circle", "Handkerchief"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Circle Skirt"
            Case "Gathered"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gathers"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
            Case "Gored"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Skirt Sideseams"
            Case "Panel"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Eight Panel Skirt"
        End Select

        ' The full-skirt styles Circle, Handkerchief and Panel take a waistband-based elastic or
        ' drawstring step, while the other styles take the plain waist step. Code 100 always adds
        ' a waistband.
        Select Case udtStyle.LWaist
            Case 1
                Select Case udtStyleText.LStyle
                    Case "Circle", "Handkerchief", "Panel"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waistband For Elastic"
                    Case Else
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Elastic Waist"
                End Select
            Case 3
                Select Case udtStyleText.LStyle
                    Case "Circle", "Handkerchief", "Panel"
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Drawstring Waistband"
                    Case Else
                        giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Drawstring Waist"
                End Select
            Case 100
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waistband"
        End Select

        ' A hemline treatment replaces any hem. Otherwise Circle and Handkerchief get a clean
        ' finish, "Eight Panel" gets nothing, and every other style, including "Panel", gets a
        ' folded hem.
        If udtStyle.HemlineTreatment > 0 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Hemline Treatment"
        Else
            Select Case udtStyleText.LStyle
                Case "Eight Panel"
                    '// No work necessary
                Case "Circle", "Handkerchief"
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Clean Finish Hem"
                Case Else
                    giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Folded Hem"
            End Select
        End If

        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Or udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Or udtStyle.BClosure = 3 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Attach Buttons"
        End If
    End Sub

    ''' <summary>
    ''' Appends skirt shaping steps inside a dress bodice list without resetting, so it relies on
    ''' FillPMB08Arrays having reset the list and counter first.
    ''' </summary>
    Friend Sub FillPMB08DressSkirtsArrays()
        SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

        ' One waist-dart step is added if either lower dart flag is set, and one gored-seam step
        ' if either lower princess flag is set.
        If bMakeLowerDarts OrElse bBMakeLowerDarts Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Waist Darts"
        End If

        If bMakeLowerPrincess OrElse bBMakeLowerPrincess Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
        End If

        ' The pocket step name comes from the pocket text, so a pocket text of "Patch" gives "Sew
        ' Patch Pocket". The test uses the numeric code, though, so a code of 0 adds nothing
        ' whatever the text.
        If udtStyle.LPocket > 0 Then
            giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew " & udtStyleText.LPocket & " Pocket"
        End If

        ' Lower styles not listed here add no skirt style step.
        Select Case udtStyleText.LStyle
            Case "Gathered"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gathers"
            Case "Gored", "Straight Gored", "Flared Gored"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
            Case "Eight Panel", "Panel"
                giArrayCounter += 1 : gsStepList(giArrayCounter) = "Sew Eight Panel"
        End Select
    End Sub
End Module
