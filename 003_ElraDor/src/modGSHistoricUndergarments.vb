''' <summary>
''' Builds the guide-sheet sections for historic undergarments: a yoked chemise, a stomacher, pads,
''' a chemisette, partlets and a drawers inseam. The routines share one call order. Each increments
''' the shared giStepCounter, emits a divider and a step title, and opens a list with
''' SetListCounter. It then adds instructions into the caller's sBodyText with AppendListItem,
''' closes the list with CreateNumberedList, and places guide images built from
''' udtImagePath.GuideSheets. Instruction variants and image choices come from udtStyleText.UStyle
''' and udtStyle.UClosure, and the module-level name fields are scratch values that each call
''' overwrites.
''' </summary>
Module modGSHistoricUndergarments

    ''' <summary>
    ''' Scratch title set just before InsertStepTitle in every routine; it carries nothing between
    ''' calls.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Single image path, overwritten before each PlaceImageWithCaptionAbove call.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Paired paths for PlaceImagesTwoWithCaption, always both assigned right before that call.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call here, so all lists in this module use the
    ''' same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Chemise step: sixteen instructions in one numbered list, then three images with a divider
    ''' between each pair and none after the last.
    ''' </summary>
    Friend Sub HistoricSewYokedChemise(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Yoked Chemise"
        ' Each routine calls InsertImageDivider before its title rather than after its last image,
        ' so no routine here ends with a divider.
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' The lists keep a fixed order: SetListCounter first, then the AppendListItem calls, then
        ' CreateNumberedList, with every item written into sBodyText by reference.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the sleeves to the garment front and back.", sBodyText)
        AppendListItem("Baste two rows of ease stitches around the entire garment neckline and sleeve seams.", sBodyText)
        AppendListItem("Apply interfacing to the neckline and shoulder bands, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the neckline bands to the shoulder bands along the short edges.", sBodyText)
        AppendListItem("Repeat for the band facings.", sBodyText)
        AppendListItem("Turn under the outside edges of the facings along the seam lines and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bands to the garment matching the seams and centers.", sBodyText)
        AppendListItem("Pull up the basting threads to gather the neckline and sleeve seams distributing the fullness evenly and pinning as you go.", sBodyText)
        AppendListItem("Stitch the bands along the seamlines.", sBodyText)
        AppendListItem("Trim the seam allowances and press the seams toward the bands.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the band facing to the bands around the neck edge matching seams and centers and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the facing to the inside and pinning the pressed edges along the seamlines.", sBodyText)
        AppendListItem("Stitch the facings in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sideseams.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)

        CreateNumberedList(sBodyText)

        ' The sleeve-seam image comes from the SLEEVES folder, and the two later images come from
        ' COLLECTION3.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\YokedChemiseSleeveSeams.png"
        ' Every image call in this module passes an empty caption.
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\YokedChemise1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\YokedChemise2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Stomacher step built from three labelled lists. Style changes the lengths of the first and
    ''' last: the first has 8 items for "Butterfly Stomacher" and 5 otherwise, and the last has 7
    ''' for "Tabbed Stomacher" and 5 otherwise.
    ''' </summary>
    Friend Sub HistoricSewStomacher(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Stomacher"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Preparing the Stomacher", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Only the butterfly style gets the centre-front seam items, which are inserted ahead of
        ' the common stiffener steps and shift their numbers by three.
        Select Case udtStyleText.UStyle
            Case Is = "Butterfly Stomacher"
                AppendListItem("With RIGHT sides together, stitch the center front seam of the fashion fabric.", sBodyText)
                AppendListItem("Repeat for the lining.", sBodyText)
                AppendListItem("Trim the seam allowances and press the seams open.", sBodyText)
            Case Else
                ' do nothing
        End Select
        AppendListItem("Attach the interling, interfacing, or other stiffener to the WRONG side of the lining.", sBodyText)
        AppendListItem("The lining can be quilted, if desired.", sBodyText)
        AppendListItem("If boning, the stomacher, sew boning casings to the WRONG side of the lining as shown.", sBodyText)
        AppendListItem("Cut and insert the boning.", sBodyText)
        AppendListItem("Attach any desired trimming to the RIGHT side of the outside fabric at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attaching Tabs (OPTIONAL)", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' SetUnitTextPositions receives two measurement strings, and its returned text is embedded
        ' mid-sentence.
        AppendListItem("Cut 4 pieces of grograin ribbon or other non stretch tape " & SetUnitTextPositions("4", "10") & " long and fold in half.", sBodyText)
        AppendListItem("Pin the tabs to the RIGHT side of the lining as shown on each side of the stomacher with the raw edges of the tabs lined up with the raw edges of the lining and the folded edge pointing toward the center of the stomacher and baste in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finishing the Stomacher", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the fashion fabric matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the stomacher leaving the top open for turning.", sBodyText)
        ' For the tabbed style the two tab items go between stitching and trimming, so "Trim,
        ' grade, and clip" moves from item 3 to item 5.
        Select Case udtStyleText.UStyle
            Case Is = "Tabbed Stomacher"
                AppendListItem("To create the tabs at the bottom of the stomacher, stitch " & SetUnitTextPositions("1/8", "0.3") & " on each side of the tab markings stitching to a point at the top of each tab marking as shown.  Stitch with reinforcement stitches.", sBodyText)
                AppendListItem("Clip carefully along the tab marking just to the point.", sBodyText)
            Case Else
                ' do nothing
        End Select
        AppendListItem("Trim, grade, and clip the seam allowances.", sBodyText)
        AppendListItem("Turn the stomacher right side out, pull the tabs out, and press.", sBodyText)
        AppendListItem("Turn in the top raw edges and stitch closed.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Four gown styles share TriangleStomacher.png. Any other style maps to a file named after
        ' its style text with spaces removed, so "Tabbed Stomacher" gives
        ' COLLECTION3\TabbedStomacher.png.
        Select Case udtStyleText.UStyle
            Case Is = "17th Early Gown 2", "17th Mantua", "18th Early Gown", "18th Late Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\TriangleStomacher.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\" & Replace(udtStyleText.UStyle, " ", "") & ".png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Single-list pad step whose image file name is derived from the style text.
    ''' </summary>
    Friend Sub HistoricSewPads(ByRef sBodyText As String)

        ' Computed before the counter changes but used only for the image path at the end;
        ' removing spaces turns a multi-word style into one file name.
        Dim sName As String = Replace(udtStyleText.UStyle, " ", "")

        giStepCounter += 1
        sStepTitle = "Sew Pad"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the pad sections together.", sBodyText)
        AppendListItem("Stitch around the pad leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.", sBodyText)
        AppendListItem("Turn the pad right side out and poke out the seams until smooth and press.", sBodyText)
        AppendListItem("Insert desired filling.", sBodyText)
        AppendListItem("Turn in the remaining raw edges and stitch closed.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\" & sName & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Same six instructions as HistoricSewPads except the first, but the image is always
    ''' RollPad.png whatever the style.
    ''' </summary>
    Friend Sub HistoricSewRollPads(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Pads"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the pad in half lengthwise.", sBodyText)
        AppendListItem("Stitch around the pad leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.", sBodyText)
        AppendListItem("Turn the pad right side out and poke out the seams until smooth and press.", sBodyText)
        AppendListItem("Insert desired filling.", sBodyText)
        AppendListItem("Turn in the remaining raw edges and stitch closed.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RollPad.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    Friend Sub HistoricSewChemisette(ByRef sBodyText As String)

        giStepCounter += 1
        ' The style text appears verbatim after "Sew ", so the title changes with UStyle.
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn up the lining along the seamline and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the garment.", sBodyText)
        AppendListItem("Stitch the lining around the entire garment leaving an opening at the center back for turning.", sBodyText)
        AppendListItem("Trim the seam allowances, turn the garment right side out and press.", sBodyText)
        AppendListItem("Stitch the opening at center back closed.", sBodyText)
        AppendListItem("Attach hooks and eyes or buttons and loops to the center front and sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The lining image stands alone, then the finish image is paired with a closure-specific
        ' image.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\ChemisetteLining.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\ChemisetteFinish.png"
        ' Closure code 100 selects the HKS image; every other value selects the SNG image.
        Select Case udtStyle.UClosure
            Case Is = 100
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HKSChemisette.png"
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\SNGChemisette.png"
        End Select
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    ''' <summary>
    ''' Repeats the chemisette's six instructions and closure-based image choice with partlet file
    ''' names, unless the gathered variant is diverted to its own routine.
    ''' </summary>
    Friend Sub HistoricSewPartlet(ByRef sBodyText As String)

        ' Exact string match against "Gathered Partlet ". On a match the delegate does the counter
        ' increment and all output, and Exit Sub keeps this routine's list from being appended as
        ' well.
        If udtStyleText.UStyle = "Gathered Partlet " Then
            HistoricSewGatheredPartlet(sBodyText)
            Exit Sub
        End If
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn up the lining along the seamline and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the garment.", sBodyText)
        AppendListItem("Stitch the lining around the entire garment leaving an opening at the center back for turning.", sBodyText)
        AppendListItem("Trim the seam allowances, turn the garment right side out and press.", sBodyText)
        AppendListItem("Stitch the opening at center back closed.", sBodyText)
        AppendListItem("Attach hooks and eyes or buttons and loops to the center front and sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PartletLining.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PartletFinish.png"
        Select Case udtStyle.UClosure
            Case Is = 100
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HKSPartlet.png"
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\SNGPartlet.png"
        End Select
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
        
    End Sub

    ''' <summary>
    ''' Nine-item gathered partlet step followed by two image pairs; the closure pair reuses the HKS
    ''' and SNG partlet files chosen in HistoricSewPartlet.
    ''' </summary>
    Friend Sub HistoricSewGatheredPartlet(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Gathered Partlet"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing along the center front if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the shoulder seams and stitch.", sBodyText)
        AppendListItem("Trim and finish the seam allowances as desired.", sBodyText)
        AppendListItem("Repeat the above steps to create the lining.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the partlet.", sBodyText)
        AppendListItem("Stitch the lining around the entire partlet leaving the neckline open.", sBodyText)
        AppendListItem("Trim the seam allowances, turn the partlet right side out and press.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the front and back neck seam lines though both the partlet and lining.", sBodyText)
        AppendListItem("Attach hooks and eyes or buttons and loops to the center front and sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The shoulder-seam image comes from SEAMS\SHOULDER and its partner from COLLECTION3; a
        ' divider separates the two pairs but none follows the second.
        sImageName1 = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\PartletGathered.png"
        sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PartletGatheredLining.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
        InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PartletGatheredNeckline.png"
        Select Case udtStyle.UClosure
            Case Is = 100
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HKSPartlet.png"
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\SNGPartlet.png"
        End Select
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    ''' <summary>
    ''' Three-item inseam step with one image from SEAMS\CENTERS, using the same counter, title and
    ''' list order as the other routines.
    ''' </summary>
    Friend Sub SewDrawersInseam(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Inseam"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
        AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\DrawersInseam.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
End Module
