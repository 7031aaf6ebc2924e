''' <summary>
''' Builds the "Patterns to Cut" and "Notions" sections of a garment guide sheet by appending headed
''' bullet lists to the sBodyText string that every routine takes ByRef. GetPMTNumToCut is the entry
''' point: it writes the heading, sends control on the global giGarmentType to at most one per-type
''' piece routine, then always calls GetPMTNotions. Each list follows the same sequence:
''' SetBulletListCounter with the module's column span, any number of AppendBulletItemArrow calls,
''' then CreateBulletList, and a new list is opened only after the previous one is closed. Choices
''' come from the shared udtStyle (numeric codes), udtStyleText (style names), udtMeas, udtSetting
''' and udtGlobal structures, which the code here reads but never assigns. FillGSPMTArrays
''' separately chooses which step arrays and guide-sheet steps to build for the same garment types.
''' </summary>
Module modGSPMTNumToCut

    ''' <summary>
    ''' Column span passed to SetBulletListCounter at the start of every bullet list in this module,
    ''' so the piece lists and the Notions list all share this one value; changing it changes all of
    ''' them together.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Picks the construction-step routines for the current giGarmentType. In each top, jacket,
    ''' jumpsuit and pants branch the steps array is filled first and the matching guide-sheet
    ''' routine is called with sBodyText right after; keep that pairing and order when adding a
    ''' branch. Slopers and accessories go straight to a guide routine. A garment type with no case
    ''' here, such as gtSkirt, which GetPMTNotions names, leaves sBodyText unchanged.
    ''' </summary>
    Friend Sub FillGSPMTArrays(ByRef sBodyText As String)

        Select Case giGarmentType
            Case gtSloper
                'PMT Slopers
                PMTFitGarmentGuide(sBodyText)
            Case gtTop, gtJacket, gtJumpsuit
                'PMT Tops
                If udtStyleText.UStyle = "Leotard" Then
                    FillLeotardStepsArray()
                    LeotardGuideSheetSteps(sBodyText)
                Else
                    'these garments are all constructed with the same steps
                    FillTopStepsArray()
                    SheathGuideSheetSteps(sBodyText)
                End If
            Case gtPants
                'PMT Bottoms
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)
            Case gtAccessories
                'PMT Accessories
                PMTAccessoriesGarmentGuide(sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' Entry point for the cutting section. The divider and the "Patterns to Cut" heading are
    ''' written first, then at most one per-type piece list, then GetPMTNotions, which adds its own
    ''' divider and heading only when it has notions to list. A garment type with no case here, for
    ''' example gtSkirt, still gets the heading, followed directly by whatever GetPMTNotions writes.
    ''' </summary>
    Friend Sub GetPMTNumToCut(ByRef sBodyText As String)

        'Heading
        'Set width of image divider
        Call InsertImageDivider()
        Call InsertGSHeading("Patterns to Cut", sBodyText)

        'Garment specific
        Select Case giGarmentType
            Case gtSloper
                Call GetPMTSlopersNumToCut(sBodyText)
            Case gtTop
                Call GetPMTShirtsNumToCut(sBodyText)
            Case gtJacket
                Call GetPMTJacketsNumToCut(sBodyText)
            Case gtJumpsuit
                Call GetPMTJumpsuitsNumToCut(sBodyText)
            Case gtPants
                Call GetPMTPantsNumToCut(sBodyText)
            Case gtAccessories
                Call GetPMTAccessoriesNumToCut(sBodyText)
        End Select

        'Standard
        Call GetPMTNotions(sBodyText)

    End Sub

    ''' <summary>
    ''' Works out the zipper lengths, the zipper count and whether the waist takes elastic, then
    ''' writes a Notions list only when ZipperCount is above 0 or the waist takes elastic. Lengths are whole numbers in the
    ''' chosen units. Accessories (type 9) set nothing here and list their notions with their
    ''' pieces.
    ''' </summary>
    Friend Sub GetPMTNotions(ByRef sBodyText As String)

        ' ZipperLength holds the single length used for sloper pants and pants closures, while
        ' ZipperLengthF and ZipperLengthB hold front and back lengths for tops. When lengths are
        ' printed, a length of 0 gets no bullet. When a product has a fraction, storing it in
        ' these Integer variables rounds halves to even, so 21.5 becomes 22 and 20.5 becomes 20.
        Dim ZipperLength As Integer = 0
        Dim ZipperCount As Integer = 0
        ' Elastic is set only in the pants branch below, so tops, jumpsuits and slopers never get
        ' an elastic bullet from this routine. ElasticWaist is the rounded length printed for that
        ' bullet.
        Dim Elastic As Boolean = False
        Dim ElasticWaist As Double = 0.0
        Dim ZipperLengthF As Integer = 0
        Dim ZipperLengthB As Integer = 0

        'Garment specific
        Select Case giGarmentType

            ' Every sloper counts as one zipper, but only Fitting Shirt (center back plus hip
            ' depth) and Fitting Pants (hip depth less CbDrop) set a length. Any other sloper,
            ' such as Fitting Leotard, still opens the Notions list. Unless ZipperType is 3, none
            ' of the three length bullets prints for it, because all the lengths stay 0.
            Case gtSloper
                Select Case udtStyleText.UStyle
                    Case "Fitting Shirt"
                        ZipperLengthB = (udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits
                    Case "Fitting Pants"
                        ZipperLength = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                    Case Else
                End Select
                ZipperCount = 1

            ' Front closure (UClosure) is read first and back closure (BClosure) second, and
            ' BClosure codes 1 and 3 overwrite the count set from the front. Example: UClosure 2
            ' with BClosure 1 sets both front and back lengths and leaves the count at 1, so both
            ' lengths print. UClosure 4 with BClosure 1 ends with a count of 1, so the button-size
            ' bullet is not listed and only the back length appears. Other BClosure codes keep the
            ' front result.
            Case gtTop, gtJacket, gtJumpsuit

                'Set variables
                Select Case udtStyle.UClosure
                    Case = 2
                        ' Front length is center front less front neck depth plus hip depth,
                        ' scaled by dUnits. Example with dUnits 1: Cf 17, FNeckDepth 3 and
                        ' HipDepth 8 give 22.
                        ZipperLengthF = (udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits
                        ZipperCount = 1
                    Case = 3, 4, 5, 8
                        ZipperCount = 2
                    Case Else
                        ZipperCount = 0
                End Select

                Select Case udtStyle.BClosure
                    Case = 1
                        ' Unlike the front length, CInt rounds the center-back-minus-neck
                        ' difference before hip depth is added, and the scaled sum is rounded
                        ' again when stored. Example with dUnits 1: Cb 17.5 and BNeckDepth 3 give
                        ' 14.5, which CInt rounds to 14; adding HipDepth 8.4 gives 22.4, stored as
                        ' 22. Rounding only at the end would give 22.9, stored as 23.
                        ZipperLengthB = (CInt(udtMeas.Cb - udtSetting.BNeckDepth) + udtSetting.HipDepth) * udtGlobal.dUnits
                        ZipperCount = 1
                    Case = 3
                        ZipperCount = 2
                End Select

            ' The pants closure code decides which drop is subtracted from hip depth: codes 2 and
            ' 9 use CfDrop, 6 uses SsDrop and 1 uses CbDrop, and each of these gives one zipper.
            ' Example with dUnits 1: HipDepth 9 and CfDrop 2 give a length of 7 for code 2. Any
            ' other closure code gives two closures for the Sailor style and none for other
            ' styles.
            Case gtPants
                'Set variables
                Select Case udtStyle.LClosure
                    'Front Side opening
                    Case = 2, 9
                        'Zipper Length = (Front Hip Height - Front Crotch Depth)
                        ZipperLength = (udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits
                        ZipperCount = 1
                        'Back Side Opening
                    Case = 6
                        'Zipper Length = (Back Hip Height - Back Crotch Depth)
                        ZipperLength = (udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits
                        ZipperCount = 1
                    Case = 1
                        'Zipper Length = Back Hip Height - Back Crotch Depth
                        ZipperLength = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                        ZipperCount = 1
                    Case Else
                        If udtStyleText.LStyle = "Sailor" Then
                            ZipperCount = 2
                        Else
                            ZipperCount = 0
                        End If
                End Select

                'Check pants/shorts sasitches for elastic
                Select Case udtStyle.LWaist
                    Case = 1, 10, 12
                        Select Case udtStyleText.LStyle
                            Case "Dojo Pants"
                                'Don't do anything - Dojo pants have a baseball type band separate from the waist
                            Case Else
                                Elastic = True
                        End Select
                    Case Else
                        Elastic = False
                End Select

        End Select

        'Add Zipper(s) to Notions list
        If ZipperCount > 0 OrElse Elastic Then
            Call InsertImageDivider()
            Call InsertGSHeading("Notions", sBodyText)
            Call SetBulletListCounter(sColSpan, sBodyText)

            ' ZipperCount chooses the wording: 1 lists lengths and 2 lists buttons or fasteners. A
            ' pants list with elastic and a count of 0 matches no case here, so it holds only the
            ' elastic line, and only when iUnits is 0 or 1.
            Select Case ZipperCount
                Case 1
                    ' ZipperType 3 replaces the computed lengths with an instruction to measure
                    ' the seam, so no number is printed in that mode even when lengths were
                    ' computed.
                    If udtSetting.ZipperType = 3 Then
                        Call AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                        ' The note about extending the zipper past the fullest part is left out
                        ' for pants and skirts. It prints for every other garment type that
                        ' reaches this point, slopers included.
                        Select Case giGarmentType
                            Case gtPants, gtSkirt
                                'Do not call out zipper extend past the hipline for short garments
                            Case Else
                                Call AppendBulletItemArrow("gold", "For garments longer than hip depth, zipper should extend past the fullest part of the body", sBodyText)
                        End Select
                    Else
                        ' Each length prints only when it is not 0. A top with only a back zipper
                        ' shows one bullet, while UClosure 2 with BClosure 1 shows front and back
                        ' bullets. The unit label is sUnits in lower case.
                        If ZipperLength <> 0 Then Call AppendBulletItemArrow("gold", "Zipper Length:  " & CStr(ZipperLength) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        If ZipperLengthF <> 0 Then Call AppendBulletItemArrow("gold", "Front Zipper Length:  " & CStr(ZipperLengthF) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        If ZipperLengthB <> 0 Then Call AppendBulletItemArrow("gold", "Back Zipper Length:  " & CStr(ZipperLengthB) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If
                    'Convertible/Separating Skirt - 2 Center Front zippers
                    Select Case udtStyleText.LStyle
                        Case "Convertible"
                            ' ZipperLength is reused and overwritten here after any earlier Zipper
                            ' Length bullet was written, so that bullet keeps the closure-based
                            ' value. Example with dUnits 1: gdFHemline 20 and gdBHemline 21 give a
                            ' length of 41 for each of the two separating zippers.
                            ZipperLength = (gdFHemline + gdBHemline) * udtGlobal.dUnits
                            Call AppendBulletItemArrow("green", "Two Separating Zippers - Length:  " & CStr(ZipperLength) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        Case "Sailor"
                            Call AppendBulletItemArrow("green", "Buttons or snaps, as desired", sBodyText)
                        Case Else
                    End Select
                ' Two closures mean buttons rather than zippers. Overalls list buttons, a button
                ' size and strap fasteners; Sailor lists buttons with no size; every other style
                ' lists only the button size. The size is ButtonWidth times dUnits, rounded to
                ' RoundUnits decimal places by Math.Round, which rounds halves to even: 0.625 with
                ' dUnits 1 and RoundUnits 2 prints as 0.62.
                Case 2
                    Select Case udtStyleText.UStyle
                        Case "Overalls"
                            Call AppendBulletItemArrow("green", "Buttons or snaps, as desired", sBodyText)
                            Call AppendBulletItemArrow("green", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                            Call AppendBulletItemArrow("green", "2 Bar fasteners or hook and loop tape for straps", sBodyText)
                        Case Else
                            If udtStyleText.LStyle = "Sailor" Then
                                Call AppendBulletItemArrow("green", "Buttons or snaps, as desired", sBodyText)
                            Else
                                Call AppendBulletItemArrow("green", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                            End If
                    End Select
                Case 3
                    Call AppendBulletItemArrow("green", "Separating zipper or hook and eye tape or grommets and cording for lacing", sBodyText)
                Case 4
                    Call AppendBulletItemArrow("green", "Single fold bias tape (purchased or cut from fashion fabric) or grosgrain ribbon for elastic casing", sBodyText)
                    Call AppendBulletItemArrow("green", "Elastic for peasant neckline", sBodyText)
            End Select

            'Elastic
            If Elastic Then
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Example: WaistCir 30 with RoundUnits 2 gives 30 / 36 = 0.8333, printed
                        ' as 0.83 yds.
                        ElasticWaist = Math.Round(udtMeas.WaistCir / 12 / 3, udtGlobal.RoundUnits)

                        Call AppendBulletItemArrow("green", "Elastic:  " & ElasticWaist & " " & "yds of " & udtSetting.WaistbandWidth & " ins wide elastic ", sBodyText)

                    Case 1
                        ' Example: WaistCir 30 with a dUnits of 2.5 and RoundUnits 1 gives 75 cms.
                        ElasticWaist = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Call AppendBulletItemArrow("green", "Elastic:  " & ElasticWaist & " " & "cms of " & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & "cms wide elastic ", sBodyText)

                End Select

            End If

            ' Closes the list opened above. The cutting calls below come after it and run whether
            ' or not a Notions list was written.
            Call CreateBulletList(sBodyText)
        End If

        'More Notions
        Select Case giGarmentType
            Case gtSloper
                Select Case udtStyleText.UStyle
                    Case "Fitting Leotard"
                        Call CutLeotardElastic(sBodyText)
                End Select
            Case gtJumpsuit
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        If Not udtStyle.LeotardLegStyle = 5 Then
                            Call CutLeotardElastic(sBodyText)
                        End If
                End Select
            Case gtPants
                Select Case udtStyleText.LStyle
                    Case "Bikini Briefs"
                        Call CutPantyElastic(sBodyText)
                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Lists the pieces for the three fitting slopers by style name. Any other sloper style still
    ''' gets an opened and closed list with no items, because SetBulletListCounter and
    ''' CreateBulletList run unconditionally.
    ''' </summary>
    Friend Sub GetPMTSlopersNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                Call AppendBulletItemArrow("green", "Shirt Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Shirt Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Shirt Sleeve: Cut 2", sBodyText)
            Case "Fitting Pants"
                Call AppendBulletItemArrow("green", "Pants Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Pants Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Pants Waistband: Cut 1", sBodyText)
            Case "Fitting Leotard"
                Call AppendBulletItemArrow("green", "Leotard Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Leotard Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Leotard Sleeve: Cut 2", sBodyText)
        End Select

        Call CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists top body pieces, then closes that list and calls the sleeve, collar, pocket and
    ''' hemline routines in that order with the same sBodyText. Named styles have fixed piece sets,
    ''' some of which depend on closures; all other styles are built from the front closure, dart,
    ''' yoke and back codes in the Case Else. For most pieces, closure code 0 means one piece cut on
    ''' the fold and any other code means two pieces; the peplum front also treats code 6 as on the
    ''' fold.
    ''' </summary>
    Friend Sub GetPMTShirtsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        'Body
        Select Case udtStyleText.UStyle

            Case "Formal Vest"
                Call AppendBulletItemArrow("green", "Front: Cut 2; Cut 2 lining", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 4", sBodyText)
                Call AppendBulletItemArrow("green", "Belt: Cut 2; Cut 2 interfacing", sBodyText)

            ' Dress Shirt back and back yoke both follow BClosure: both are cut on the fold for
            ' code 0, and otherwise both are Cut 2.
            Case "Dress Shirt"
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Yoke: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Yoke: Cut 2", sBodyText)
                End Select

            Case "Banded Tank"
                Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Front Armband: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back Armband: Cut 2", sBodyText)

            Case "Sweatshirt"
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                End Select
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)

            Case "Bolero Vest"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)

            Case "Classic Vest"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)

            Case "Hoodie"
                Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Hood: Cut 2", sBodyText)

            Case "Wrap Shirt"
                Call AppendBulletItemArrow("green", "Front: Cut 1", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)

            Case "Panel Shirt"
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                End Select
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Side Panel: Cut 2", sBodyText)

            ' Styles without their own case are assembled piece by piece. Example: UClosure 0,
            ' FDarts 50, no yokes, BClosure 1 and BDarts 50 list Front: Cut 1 on fold, Side Front:
            ' Cut 2, Back: Cut 2 and Side Back: Cut 2.
            Case Else
                'Front
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                End Select
                ' Front dart code 50 adds a side front piece; other front dart codes add no
                ' separate piece in this branch.
                Select Case udtStyle.FDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                End Select

                'Yoke
                If udtStyle.FYoke Then
                    Select Case udtStyle.UClosure
                        Case = 0
                            Call AppendBulletItemArrow("green", "Yoke Front: Cut 1 on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("green", "Yoke Front: Cut 2", sBodyText)
                    End Select
                End If
                ' With a back yoke, the Back piece is listed here together with its yoke, which is
                ' why the general Back step below is skipped when BYoke is set. The yoke count is
                ' double the back's: 2 on fold, or 4.
                If udtStyle.BYoke Then
                    Select Case udtStyle.BClosure
                        Case = 0
                            Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                            Call AppendBulletItemArrow("green", "Yoke Back: Cut 2 on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                            Call AppendBulletItemArrow("green", "Yoke Back: Cut 4", sBodyText)
                    End Select
                End If

                'Back
                If Not udtStyle.BDarts = 11 AndAlso Not udtStyle.BYoke Then
                    Select Case udtStyle.BClosure
                        Case = 0
                            Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                    End Select
                End If

                Select Case udtStyle.BDarts
                    Case = 11
                        'Vent/Random Shirt
                        Call AppendBulletItemArrow("green", "Vent Back Overlay - Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("green", "Upper Center Back - Cut 1 on fold in mesh", sBodyText)
                        Call AppendBulletItemArrow("green", "Lower Center Back - Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Back - Cut 2", sBodyText)
                    Case = 10
                        Call AppendBulletItemArrow("green", "Pleat Facing - Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Upper Side - Cut 2", sBodyText)
                        Call AppendBulletItemArrow("green", "Lower Side - Cut 2", sBodyText)
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Back - Cut 2", sBodyText)
                End Select

        End Select

        ' Runs after the body selection, so a Peplum top first gets its body pieces from the Case
        ' Else above and then its peplum pieces here. The Waistband peplum style lists only a
        ' waistband; every other peplum style lists front and back peplum pieces, plus belt pieces
        ' when BeltedFront or BeltedBack is set.
        Select Case udtStyleText.UStyle
            Case "Peplum"
                'Waistband
                Select Case udtStyleText.PeplumStyle
                    Case "Waistband"
                        Call AppendBulletItemArrow("green", "Waistband: Cut 1 on fold", sBodyText)
                    Case Else
                        'Front
                        Select Case udtStyle.UClosure
                            ' Code 6 counts as a closed front here along with 0, unlike the body
                            ' front above, so UClosure 6 gives Front: Cut 2 but Peplum Front: Cut
                            ' 1 on fold. Each belt piece follows the same fold rule as its peplum
                            ' piece.
                            Case = 0, 6
                                Call AppendBulletItemArrow("green", "Peplum Front: Cut 1 on fold", sBodyText)
                                'Belt Front
                                If udtStyle.BeltedFront Then
                                    Call AppendBulletItemArrow("green", "Belt Front: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                Call AppendBulletItemArrow("green", "Peplum Front: Cut 2", sBodyText)
                                'Belt Front
                                If udtStyle.BeltedFront Then
                                    Call AppendBulletItemArrow("green", "Belt Front: Cut 2", sBodyText)
                                End If
                        End Select

                        'Back
                        Select Case udtStyle.BClosure
                            Case = 0
                                Call AppendBulletItemArrow("green", "Peplum Back: Cut 1 on fold", sBodyText)
                                'Belt Back
                                If udtStyle.BeltedBack Then
                                    Call AppendBulletItemArrow("green", "Belt Back: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                Call AppendBulletItemArrow("green", "Peplum Back: Cut 2", sBodyText)
                                'Belt Back
                                If udtStyle.BeltedBack Then
                                    Call AppendBulletItemArrow("green", "Belt Back: Cut 2", sBodyText)
                                End If
                        End Select
                End Select
        End Select

        ' Closes the body list before the sleeve, collar, pocket and hemline routines write
        ' further content to sBodyText.
        Call CreateBulletList(sBodyText)

        'Additional Pieces
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists jacket body pieces for the chosen style, then, as for tops, closes the list and calls
    ''' the sleeve, collar, pocket and hemline routines. Lining pieces appear only when
    ''' udtStyle.Lining is 2. Styles without their own case follow the closure, dart and yoke codes
    ''' in the Case Else.
    ''' </summary>
    Friend Sub GetPMTJacketsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        'Body
        Select Case udtStyleText.UStyle
            ' Hooded Wrap body bullets are blue where the other styles use green; its hood is
            ' added in the second selection below.
            Case "Hooded Wrap"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

            Case "Poncho"
                Call AppendBulletItemArrow("green", "Poncho: Cut 2 on fold", sBodyText)

            Case "Bolero"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)

            Case "Panel"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Side Panel: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                ' Lining code 2 adds a lining copy of each panel body piece with the same counts.
                If udtStyle.Lining = 2 Then
                    Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("green", "Lining Side Panel: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)
                End If

            Case "Jeans"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Center Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Front Yoke: Cut 2", sBodyText)

                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Side Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back Yoke: Cut 1 on fold", sBodyText)

                Call AppendBulletItemArrow("green", "Waistband: Cut 1", sBodyText)

            Case "Trench Coat"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                ' A kick pleat turns the back from one piece on the fold into two pieces. Sleeve
                ' straps are listed only when SleeveCuff is 0.
                If udtStyle.BKickPleat Then
                    Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Else
                    Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                End If
                Call AppendBulletItemArrow("green", "Epaulettes: Cut 4", sBodyText)
                Call AppendBulletItemArrow("green", "Belt: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Belt Loops: Cut 2", sBodyText)
                If udtStyle.SleeveCuff = 0 Then
                    Call AppendBulletItemArrow("green", "Sleeve Straps: Cut 2", sBodyText)
                End If
                If udtStyle.Lining = 2 Then
                    Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("green", "Lining Side Panel: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)
                End If

            ' Peplum and Tail Coat share the front, back, dart and belt rules and differ only in
            ' tails versus peplum pieces. Front lining is listed only for an opening front
            ' (UClosure not 0), while back lining is always Cut 2 when Lining is 2, whatever
            ' BClosure is. Belts here are fixed at Belt Front: Cut 2 and Belt Back: Cut 1 on fold
            ' regardless of closure codes.
            Case "Peplum", "Tail Coat"
                'Front
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                        If udtStyle.Lining = 2 Then
                            Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                        End If
                End Select

                Select Case udtStyle.FDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)

                End Select
                If udtStyle.Lining = 2 Then
                    Call AppendBulletItemArrow("green", "Lining Back: Cut 2", sBodyText)
                End If
                Select Case udtStyle.BDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Back: Cut 2", sBodyText)
                End Select

                'Tailcoat tails
                Select Case udtStyleText.UStyle
                    Case "Tail Coat"
                        Call AppendBulletItemArrow("green", "Tails: Cut 2; Cut 2 lining- OPTIONAL", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Peplum Front: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("green", "Peplum Back: Cut 1 on fold", sBodyText)
                End Select
                'Belt Front
                If udtStyle.BeltedFront Then
                    Call AppendBulletItemArrow("green", "Belt Front: Cut 2", sBodyText)
                End If
                'Belt Back
                If udtStyle.BeltedBack Then
                    Call AppendBulletItemArrow("green", "Belt Back: Cut 1 on fold", sBodyText)
                End If

            ' This Case Else mirrors each body piece's closure rule onto its lining: Lining 2 with
            ' UClosure 0 gives Lining Front: Cut 1 on fold, and any other code gives Lining Front:
            ' Cut 2. Back yoke counts follow BClosure but, unlike tops, do not change how the Back
            ' itself is listed.
            Case Else
                'Front
                Select Case udtStyle.UClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                        If udtStyle.Lining = 2 Then
                            Call AppendBulletItemArrow("green", "Lining Front: Cut 1 on fold", sBodyText)
                        End If
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                        If udtStyle.Lining = 2 Then
                            Call AppendBulletItemArrow("green", "Lining Front: Cut 2", sBodyText)
                        End If
                End Select
                Select Case udtStyle.FDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                End Select

                'Yoke
                If udtStyle.FYoke Then
                    Select Case udtStyle.UClosure
                        Case = 0
                            Call AppendBulletItemArrow("green", "Yoke Front: Cut 1 on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("green", "Yoke Front: Cut 2", sBodyText)
                    End Select
                End If
                Select Case udtStyle.BClosure
                    Case = 0
                        Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                        If udtStyle.Lining = 2 Then
                            Call AppendBulletItemArrow("green", "Lining Back: Cut 1 on fold", sBodyText)
                        End If
                    Case Else
                        Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                        If udtStyle.Lining = 2 Then
                            Call AppendBulletItemArrow("green", "Lining Back: Cut 2", sBodyText)
                        End If
                End Select
                Select Case udtStyle.BDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BYoke Then
                    Select Case udtStyle.BClosure
                        Case = 0
                            Call AppendBulletItemArrow("green", "Yoke Back: Cut 1 on fold", sBodyText)
                        Case Else
                            Call AppendBulletItemArrow("green", "Yoke Back: Cut 2", sBodyText)
                    End Select
                End If
        End Select

        ' Extra pieces are added by name after the body pieces. Hooded Wrap adds its hood; Cape,
        ' which takes its body from the Case Else, adds slit facings.
        Select Case udtStyleText.UStyle
            Case "Hooded Wrap"
                Call AppendBulletItemArrow("green", "Hood: Cut 2", sBodyText)

            Case "Cape"
                Call AppendBulletItemArrow("green", "Slit Facing: Cut 2", sBodyText)
        End Select

        Call CreateBulletList(sBodyText)

        'Additional Pieces
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists jumpsuit body pieces, closes that list, adds a separate pants-piece list when ULength
    ''' is not 0, then calls the sleeve, collar, pocket and hemline routines. Leotard is the only
    ''' style whose front and back can be cut on the fold; every other jumpsuit lists Front and Back
    ''' as Cut 2 whatever the closures.
    ''' </summary>
    Friend Sub GetPMTJumpsuitsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        'Body
        Select Case udtStyleText.UStyle
            Case "Leotard"
                ' A Leotard front is split only for UClosure 2 or 17, and its back only for
                ' BClosure 1, 2 or 3. Any other code, including 0, cuts the piece on the fold.
                Select Case udtStyle.UClosure
                    Case = 2, 17
                        Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case = 1, 2, 3
                        Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)
                End Select
            Case Else
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Select Case udtStyle.FDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                End Select
                If udtStyle.FYoke Then
                    Call AppendBulletItemArrow("green", "Yoke Front: Cut 2", sBodyText)
                End If
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Select Case udtStyle.BDarts
                    Case = 50
                        Call AppendBulletItemArrow("green", "Side Back: Cut 2", sBodyText)
                End Select
                If udtStyle.BYoke Then
                    Call AppendBulletItemArrow("green", "Yoke Back: Cut 1 on fold", sBodyText)
                End If
        End Select


        ' Overalls add four strap pieces to the body list before it is closed.
        Select Case udtStyleText.UStyle
            Case "Overalls"
                Call AppendBulletItemArrow("green", "Straps: Cut 4", sBodyText)
        End Select


        ' The body list is closed first because GetPMTJumpsuitPantsNumToCut opens a new list with
        ' its own SetBulletListCounter call.
        Call CreateBulletList(sBodyText)

        'Pants
        If udtStyle.ULength <> 0 Then
            Call GetPMTJumpsuitPantsNumToCut(sBodyText)
        End If

        'Additional pieces
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists the leg pieces of a jumpsuit as their own list. The Gored style adds side front and
    ''' side back pieces to the standard front and back, and a blue crotch gusset bullet is added
    ''' when PantGusset is set, as for separate pants.
    ''' </summary>
    Friend Sub GetPMTJumpsuitPantsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        Select Case udtStyleText.LStyle
            Case "Gored"
                Call AppendBulletItemArrow("green", "Pants Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Pants Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Pants Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Side Back: Cut 2", sBodyText)
            Case Else
                Call AppendBulletItemArrow("green", "Pants Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Pants Back: Cut 2", sBodyText)
        End Select

        If udtStyle.PantGusset Then
            Call AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If
        Call CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists pants pieces in one list: body pieces by LStyle, a fly for a Button Fly closure, waist
    ''' pieces by the LWaist code, then side-seam and crotch gussets. It then closes the list and
    ''' calls only the pocket and hemline routines, with no sleeves or collars.
    ''' </summary>
    Friend Sub GetPMTPantsNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        'Body
        Select Case udtStyleText.LStyle
            ' Dojo Pants use blue bullets and carry their own crotch and leg gussets in the body
            ' list.
            Case "Dojo Pants"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Belt Loops: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Leg Gusset: Cut 1", sBodyText)
            Case "Boxers"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Center Back: Cut 1 on fold - in stretch fabric such as rib knit", sBodyText)
                Call AppendBulletItemArrow("green", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
            Case "Stretch Yoke"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Yoke: Cut 1 on fold - in stretch fabric such as rib knit", sBodyText)

            ' Sailor pants add a side front piece. GetPMTNotions gives the Sailor style two
            ' closures when its closure code sets no zipper length.
            Case "Sailor"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Side Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)

            Case "No Sideseam", "Tights"
                Call AppendBulletItemArrow("green", "Front/Back: Cut 2", sBodyText)

            Case "Convertible", "Chevron"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Lower Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Lower Back: Cut 2", sBodyText)

            Case "Panel"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Side Panel: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)

            Case "Classic Jeans"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back Yoke: Cut 2", sBodyText)

            Case "String Bikini"
                Call AppendBulletItemArrow("green", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 1 on fold", sBodyText)

            Case "Running Shorts"
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Waistband: Cut 1", sBodyText)

            Case Else
                Call AppendBulletItemArrow("green", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back: Cut 2", sBodyText)
        End Select

        'Check for button fly interfacing & lining
        Select Case udtStyleText.LClosure
            Case "Button Fly"
                Call AppendBulletItemArrow("green", "Fly: Cut 2; Cut 2 interfacing, if desired; Cut 2 lining (can be fashion fabric or lining, as desired)", sBodyText)
        End Select

        'Top waist treatment
        Select Case udtStyle.LWaist
            Case = 2, 11
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        Call AppendBulletItemArrow("green", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        If udtStyle.BeltLoops Then
                            Call AppendBulletItemArrow("green", "Belt Loops: Cut 1: makes 7 belt loops", sBodyText)
                        End If
                End Select

            Case = 7
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        Call AppendBulletItemArrow("green", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select

            Case = 12
                Call AppendBulletItemArrow("green", "Front Waistband: Cut 2", sBodyText)
                Call AppendBulletItemArrow("green", "Back Waistband: Cut 2; Cut 1 interfacing", sBodyText)
            Case = 10
                Select Case udtStyleText.LStyle
                    Case "Sailor"
                        Call AppendBulletItemArrow("green", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Front Waistband: Cut 1; Cut 1 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Side Front Waistband: Cut 2; Cut 1 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Waistband: Cut 1 on fold; Cut 1 interfacing on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("green", "Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                        Call AppendBulletItemArrow("green", "Back Waistband: Cut 2", sBodyText)
                End Select

            Case = 6
                Call AppendBulletItemArrow("green", "Ribbing: Cut 1", sBodyText)
        End Select

        'Gussets
        If udtStyle.LClosure = 16 Then
            Call AppendBulletItemArrow("blue", "Sideseam Gusset: Cut 1", sBodyText)
        End If
        If udtStyle.PantGusset Then
            Call AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        Call CreateBulletList(sBodyText)

        'Additional Notions & Pieces
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists accessory pieces by style name in one list. Some entries are notions rather than
    ''' fabric pieces (zipper, ribbon, snaps, hook and loop tape), and they appear only in this
    ''' cutting list. A style with no case gets an empty list, because the counter and
    ''' CreateBulletList calls run unconditionally.
    ''' </summary>
    Friend Sub GetPMTAccessoriesNumToCut(ByRef sBodyText As String)

        Call SetBulletListCounter(sColSpan, sBodyText)
        'Body
        Select Case udtStyleText.UStyle
            Case "Sun Hat"
                Call AppendBulletItemArrow("green", "Crown: Cut 1 in Fashion Fabric; Cut 1 in Lining", sBodyText)
                Call AppendBulletItemArrow("green", "Brim: Cut 4 in Fashion Fabric; Cut 2 in Interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Band: Cut 1 in Fashion Fabric; Cut 1 in Lining; Cut 1 in Interfacing", sBodyText)

            Case "Rain Hat"
                Call AppendBulletItemArrow("green", "Hood: Cut 1 in fashion fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Band: Cut 1 in fashion fabric", sBodyText)

            Case "Winter Hat"
                Call AppendBulletItemArrow("green", "Hat:Cut 1 in Fashion Fabric with the Center Front on the fold", sBodyText)

            Case "Garment Bag"
                Call AppendBulletItemArrow("green", "Garment Bag Lower Front and Back: Cut 2 on fold of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Garment Bag Upper Front and Back: Cut 4 of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Garment Bag Top: Cut 2 of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Garment Bag Side: Cut 2 of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Long Zipper", sBodyText)
                Call AppendBulletItemArrow("green", "Short piece of Ribbon, if desired", sBodyText)
            Case "Bottle Carrier"

                Call AppendBulletItemArrow("green", "Bottle Carrier Bag: Cut 1 in Fashion Fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)
            Case "Neck Tie"
                Call AppendBulletItemArrow("green", "Wide End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Narrow End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Neck Tie Facings: Cut 1 each of fashion fabric", sBodyText)
            Case "Bow Tie"
                Call AppendBulletItemArrow("green", "Bow Tie: Cut 4 in fashion fabric, 2 interfacing", sBodyText)

            Case "Tied Bow Tie"
                Call AppendBulletItemArrow("green", "Tied Bow Tie: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Tied Bow Tie Knot: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Tied Bow Tie Neck Bank: Cut 2 of fashion fabric", sBodyText)
                Call AppendBulletItemArrow("green", "5 small snaps", sBodyText)

            Case "Cummerbund"
                Call AppendBulletItemArrow("green", "Pleated Section: Cut 1 in fashion fabric, 1 interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Side Panels: Cut 2 in fashion fabric, 2 interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Tab, Belt, and Facing: Cut 1 each in fashion fabric, 1 each interfacing", sBodyText)

            Case "Locker Caddy"
                Call AppendBulletItemArrow("green", "Locker Caddy: Cut 2 fashion fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Locker Caddy Short Pocket: Cut 3 fashion fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Locker Caddy Tall Pocket: Cut 1 fashion fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Ribbon for hangers", sBodyText)
            Case "Chair Caddy"
                Call AppendBulletItemArrow("green", "Caddy: Cut 2 of fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Large, Medium, and Small Pockets: Cut 2 each of fabric, 1 each of interfacing", sBodyText)

            Case "Laptop Case"
                Call AppendBulletItemArrow("green", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in Lining, if desired", sBodyText)
                Call AppendBulletItemArrow("green", "Shoulder Strap: Cut webbing for straps to the dimension printed on the pattern piece", sBodyText)
                Call AppendBulletItemArrow("green", "Heavy Duty Zipper: length depends on finished length and width of bag", sBodyText)
            Case "Laptop Sleeve"
                Call AppendBulletItemArrow("green", "Laptop Sleeve: Cut 2 of fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Right and Left Pockets: Cut 4 of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Hook and Loop tape", sBodyText)
            Case "Gadget Case"
                Call AppendBulletItemArrow("green", "Case Body: Cut 2 of fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Case Flap: Cut 2 of fabric, one of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Strap: Cut 4 of fabric, 2 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Small piece of Hook and Loop tape", sBodyText)
            Case "Phone/MP3 Case"
                Call AppendBulletItemArrow("green", "MP3 Case: Cut 2 of fabric, 1 of interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)
            Case "Armband Case"
                Call AppendBulletItemArrow("green", "Armband Case: Cut 2 in Fashion Fabric", sBodyText)
                Call AppendBulletItemArrow("green", "Facing: Cut 1; Cut 1 interfacing", sBodyText)
                Call AppendBulletItemArrow("green", "Armband: Cut 2 on fold", sBodyText)
            Case "Laundry Bag"
                Call AppendBulletItemArrow("green", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in lining", sBodyText)
                Call AppendBulletItemArrow("green", "Drawstring: Cut 2 in Fashion Fabric; or can be purchased cord", sBodyText)
            Case Else

        End Select

        Call CreateBulletList(sBodyText)

    End Sub

End Module
