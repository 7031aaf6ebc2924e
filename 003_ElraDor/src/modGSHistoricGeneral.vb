''' <summary>
''' Builds recurring construction steps for historic-collection guide sheets. Each Friend Sub
''' appends one step's instruction text to the caller's sBodyText and then places an illustration.
''' Every step follows the same sequence: advance the shared giStepCounter, insert a divider and the
''' step title, open a list with the module's column span, append items, close the list, then place
''' an image. The image path is udtImagePath.GuideSheets plus a relative file name. The list-opening
''' call must come before the item calls and the closing call after them, all on the same ByRef
''' string. Style and closure choices come from the global udtStyle and udtStyleText records and
''' from helper functions in modGSFunctions.
''' </summary>
Module modGSHistoricGeneral
    'These are fragments that occur in more than one Historic Collection guide sheet
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Column span handed to every list-opening call. It is private and never reassigned in this
    ''' module, so every list built here uses "3".
    ''' </summary>
    Private sColSpan As String = "3"
    Private sStyle As String = ""
    Private sSideseamStyle As String = ""
    Private sFClosure As String = ""
    Private sBClosure As String = ""

    ''' <summary>
    ''' Adds the combination back-panel step: a numbered list of eleven items followed by the
    ''' Collection 3 combination illustration.
    ''' </summary>
    Friend Sub HistoricSewCombination(ByRef sBodyText As String)
        modGSFunctions.GetGSHistoricStyles(sStyle)

        sStepTitle = "Sew Combination"
        ' The shared counter is advanced once per step method, so the order in which the step
        ' methods are called determines the resulting step sequence.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Items appended below accumulate in sBodyText between this call and CreateNumberedList.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Slash along the marked opening on the back.", sBodyText)
        AppendListItem("Zig zag, serge, or finish raw edges as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the back panel in half lengthwise.", sBodyText)
        AppendListItem("Stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seams and turn the panel right side out.", sBodyText)
        AppendListItem("Lay the panel along the bottom of the slash opening with the raw edges facing up.", sBodyText)
        AppendListItem("Stitch along the seam line.", sBodyText)
        AppendListItem("Trim the seam allowance close to the stitching line.", sBodyText)
        AppendListItem("Press the panel up.", sBodyText)
        AppendListItem("Topstitch along the bottom of the panel making certain to enclose the raw edges.", sBodyText)
        AppendListItem("Attach buttons, snaps, or Velcro to close the panel.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The relative part has no leading backslash, so the combined path depends on GuideSheets
        ' already ending in one.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Combination.png"
        modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The instruction text is the same for both hemline shapes; only the chosen illustration
    ''' differs.
    ''' </summary>
    Friend Sub HistoricSewRomanDalmatic(ByRef sBodyText As String)
        ' Only a HemlineSweep of exactly 2 selects the flared variant, and any other value,
        ' including 0, gives straight. For example, 2 yields RomanDalmaticFlared.png and 1 yields
        ' RomanDalmaticStraight.png.
        If udtStyle.HemlineSweep = 2 Then
            sSideseamStyle = "Flared"
        Else
            sSideseamStyle = "Straight"
        End If
        sStepTitle = "Trim Roman Dalmatic"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' This step uses a bulleted list, so it pairs SetBulletListCounter with AppendBulletItem
        ' and CreateBulletList instead of the numbered-list calls.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("Apply fabric strips, ribbon, or other trim to front and back as desired.", sBodyText)
        AppendBulletItem("If using fabric strips, clean finish or serge the outside edges and press under before applying.", sBodyText)
        CreateBulletList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\RomanDalmatic" & sSideseamStyle & ".png"
        modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Adds the gore-insertion step, a three-item numbered list. Its illustration comes from the
    ''' shared hemline folder rather than a historic collection folder.
    ''' </summary>
    Friend Sub HistoricSewGodets(ByRef sBodyText As String)
        sStepTitle = "Insert Gores"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clip the seam allowances diagonally to the backstitching at the gore markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the gore to each seam allowance separately and stitch.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press the seams out toward the garment.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemGores.png"
        modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Adds the window-opening facing step, seven numbered items, with an image from the general
    ''' historic folder.
    ''' </summary>
    Friend Sub HistoricSewFitchetsFacing(ByRef sBodyText As String)
        sStepTitle = "Sew Fitchets Facing"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of both fitchet facing sections.", sBodyText)
        AppendListItem("Clean finish the four outside edges.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the facings to the garment front matching the center of the facing marked rectangle with the line marked on the garment front.", sBodyText)
        AppendListItem("Stitch around the marked rectangle with reinforcement stitches.", sBodyText)
        AppendListItem("Slash through all layers down the center of the rectangle and diagonally into each corner.", sBodyText)
        AppendListItem("Turn the facings to the inside of the garment and press to create the window opening.", sBodyText)
        AppendListItem("Topstitch around the opening or otherwise tack the facings in place.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\FitchetsFacing.png"
        modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Adds the plastron step, nine numbered items, ending with fitting instructions that apply
    ''' after the gown is finished.
    ''' </summary>
    Friend Sub HistoricSewPlastron(ByRef sBodyText As String)
        sStepTitle = "Sew Plastron"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply heavy stiff interfacing to the WRONG side of one half of the plastron as shown.", sBodyText)
        AppendListItem("Fold the plaston in half along the marked line with RIGHT sides together", sBodyText)
        AppendListItem("Stitch around the plastron as shown leaving the bottom open for turning.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
        AppendListItem("Turn the plastron right side out and press.", sBodyText)
        AppendListItem("Turn the bottom raw edges to the inside and stitch the opening closed.", sBodyText)
        AppendListItem("Sew buttonholes or attach snaps in each of the four corners.", sBodyText)
        AppendListItem("After the gown is complete, try it on and insert the plastron.", sBodyText)
        AppendListItem("Mark the location of the buttons or snaps on the bodice and attach buttons or snaps.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\Plastron.png"
        modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the lining step, whose wording and images depend on the style label in
    ''' udtStyleText.UStyle. A label that matches none of the listed cases falls through to the
    ''' generic branches.
    ''' </summary>
    Friend Sub HistoricAttachLining(ByRef sBodyText As String)
        ' sStyle is recomputed here from the style label, with spaces removed, for use in the
        ' fallback image name. For example, "16th Mid Gown" becomes "16thMidGown".
        sStyle = Replace(udtStyleText.UStyle, " ", "")
        ' Both closure abbreviations are fetched up front because the instruction text and the
        ' Kirtle image choice both test them.
        sFClosure = modGSFunctions.GetGSHistoricCenterFrontClosureAbbr()
        sBClosure = modGSFunctions.GetGSHistoricCenterBackClosureAbbr()
        giStepCounter += 1

        sStepTitle = "Sew Classic Lining"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Named gowns get tailored wording here, and every other style drops into the nested
        ' Select below.
        Select Case udtStyleText.UStyle
            Case "15th Kirtle"
                AppendListItem("With RIGHT sides together, pin the front and back lining to the garment front and back along the neckline seams and stitch.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the neckline at the corners.", sBodyText)
                AppendListItem("Turn the lining to the inside and understitch and press.", sBodyText)
                ' A zipper at either center front or center back adds one more numbered item, so
                ' the Kirtle list has three or four items.
                If sFClosure = "ZIP" Or sBClosure = "ZIP" Then
                    AppendListItem("Slip stitch the lining to the garment along the zipper.", sBodyText)
                End If

            Case "16th Empire Gown"
                AppendListItem("With RIGHT sides together, pin the front and back lining to the garment front and back along the neckline seams and stitch.", sBodyText)
                AppendListItem("DO NOT stitch the lining to the fashion fabric around the armholes.  Armholes will be finished with bias binding.", sBodyText)

            Case "16th Mid Gown"
                AppendListItem("With RIGHT sides together, pin the front and back lining to the garment front and back along the neckline and waistline seams and stitch.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the neckline and waistline at the corners and curves.", sBodyText)
                AppendListItem("Turn the lining to the inside and understitch and press.", sBodyText)
            Case "17th Early Gown 1", "17th Mid Gown"
                AppendListItem("With RIGHT sides together, pin the front and back lining to the garment front and back along the neckline seams and stitch.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the neckline at the corners.", sBodyText)
                AppendListItem("Turn the lining to the inside and understitch and press.", sBodyText)
            Case "14th Sideless Gown 1", "14th Sideless Gown 2"
                AppendListItem("With RIGHT sides together, pin the front and back lining to the garment front and back along the neckline seams and stitch.", sBodyText)
                AppendListItem("After turning the garment right side out, turn the lining seam allowances to the inside around the armholes and stitch in place.", sBodyText)
            Case Else
                ' This nested Select tests the same label. Only Surcote 3 and Surcote 4 get
                ' special text, and any other unlisted style receives three generic items.
                Select Case udtStyleText.UStyle
                    Case "Surcote 4"
                        AppendListItem("With RIGHT sides together, pin the lining to the garment along the front and back facings and hemline and stitch as shown leaving an opening for turning.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                        AppendListItem("Turn in the remaining raw edges and slip stitch the opening closed.", sBodyText)
                        AppendListItem("Turn in the raw edges of the lining armhole along the seam line and slip stitch the lining to the garment around the armhole seam.", sBodyText)
                    ' Surcote 3 differs from Surcote 4 by inserting the sleeves into the lining
                    ' first and by omitting the armhole slip-stitch item.
                    Case "Surcote 3"
                        AppendListItem("Insert the sleeve into the lining armholes in the same manner as the sleeves for the main garment.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the lining to the garment along the front and back facings and hemline and stitch as shown leaving an opening for turning.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                        AppendListItem("Turn in the remaining raw edges and slip stitch the opening closed.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, pin the front and back lining to the front and back neckline and stitch.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                        AppendListItem("Turn garment right side out and match any remaining raw edges.", sBodyText)
                End Select
        End Select
        ' A single closing call after the Select ends the list for whichever branch ran.
        CreateNumberedList(sBodyText)
        ' Image choice is a separate Select that groups styles differently from the text. Both
        ' Surcote styles share one picture. Every other style except the Kirtle, including the
        ' named gowns above, uses a file name built from sStyle.
        Select Case udtStyleText.UStyle
            Case "15th Kirtle"
                ' The back-closure abbreviation prefixes the file name; for example, a back
                ' closure of ZIP gives ZIP15thKirtleLining.png. The understitch picture is placed
                ' beside it.
                sImageName1 = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\" & sBClosure & "15thKirtleLining.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                modGuideSheets.PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                ' This divider separates the two-image pair from the optional zipper picture that
                ' follows.
                InsertImageDivider()
                If sFClosure = "ZIP" Or sBClosure = "ZIP" Then
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\ZIP\ZipLiningFinish.png"
                    modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
                End If
            Case "Surcote 3", "Surcote 4"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\SurcoteLining.png"
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' The file name comes from the space-stripped label. For example, "14th Sideless
                ' Gown 1" gives HISTORIC\COLLECTION2\14thSidelessGown1Lining.png under the
                ' guide-sheet root.
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\" & sStyle & "Lining.png"
                modGuideSheets.PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

End Module
