''' <summary>
''' Builds guide-sheet steps for a group of garment designs. Each routine appends a titled, numbered
''' list of instructions to a caller-owned body-text string and then places one or two illustration
''' images. Every Friend routine follows the same sequence: increment giStepCounter, insert an image
''' divider, add the step title, open the list with SetListCounter, append the items, close the list
''' with CreateNumberedList, then place the images. Several routines branch on udtStyleText.UStyle
''' to choose list items or the image file. The image path is built from udtImagePath.GuideSheets
''' plus a collection folder. Every routine reuses the module-level sStepTitle and sImageName, so
''' each call overwrites what the previous one left there.
''' </summary>
Module modGSPMB08
    '---------------------------------------------------------------------------------------
    ' Module    : modGSPMB08
    ' Purpose   : This module contains the routines that create the 
    '             guide sheet steps for all PMB08 Designs
    '---------------------------------------------------------------------------------------
    Dim sImageName As String = ""
    ''' <summary>
    ''' Assigned at the start of every routine and then passed to InsertStepTitle, so it only holds
    ''' the title of the most recent step.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' Passed as the column span to every SetListCounter call in this module, so changing it
    ''' changes the list layout of all these steps together.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Dim sCollection As String = ""

    '---------------------------------------------------------------------------------------
    ' Procedure : SewKameezTunic
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Seams step for the KameezTunic and Kaftan 2
    '---------------------------------------------------------------------------------------
    Friend Sub SewKameezTunic(ByRef sBodyText As String)

        sStepTitle = "Sew Seams"
        ' Each routine increments the shared step counter exactly once, so calling the routines in
        ' sequence advances it by one per step.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' sBodyText is ByRef and is handed to each text helper in turn, so the caller's string
        ' collects the title and list items in call order.
        SetListCounter(True, sColSpan, sBodyText)

        ' Exact string match on the style. "Kameez Tunic" adds five items and "Kaftan 2" adds two.
        ' Any other value adds nothing here and leaves sImageName as the previous routine set it.
        Select Case udtStyleText.UStyle
            Case "Kameez Tunic"
                AppendListItem("With RIGHT sides together, stitch the front and back side panels to the front and back matching the marking symbols.", sBodyText)
                AppendListItem("Clip to the stitching line through the seam allowances at the filled circle markings.", sBodyText)
                AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                AppendListItem("With RIGHT sides together stitch the front and back sleeves to the front and back and the top of the side panels pivoting at the marking symbols.", sBodyText)
                AppendListItem("Clip to the stitching line through the seam allowances at the filled circle markings.", sBodyText)

                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\kameez1.png"
            Case "Kaftan 2"
                AppendListItem("With RIGHT sides together, stitch the front sleeve to the front as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the back sleeve to the back.", sBodyText)

                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Kaftan21.png"

        End Select

        ' Appended after the Select for both styles. The Kameez Tunic list therefore ends with six
        ' items and the Kaftan 2 list with three.
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        ' Called only after every item has been appended, because it closes the list that
        ' SetListCounter opened.
        CreateNumberedList(sBodyText)
        ' InsertImageDivider and PlaceImageWithCaptionAbove take no sBodyText argument. The empty
        ' string passes no caption text.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewKameezSideseamsTunic
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Sideseams step for the Kameez Tunic
    '---------------------------------------------------------------------------------------
    Friend Sub SewKameezSideseamsTunic(ByRef sBodyText As String)

        sStepTitle = "Sew Sideseams"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Five fixed items with no style branch, so every caller gets the same list and the same
        ' image.
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sleeve underarm seam and sideseams pivoting at the underarm.", sBodyText)
        AppendListItem("If the optional gusset has been included, stitch the underarm and sideseams up to the gusset.", sBodyText)
        AppendListItem("Clip to the stitching line through the seam allowances.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        AppendListItem("Clean finish sleeve hem.", sBodyText)

        CreateNumberedList(sBodyText)
        ' The path is set after the list is closed. Only the image call reads it, so the order
        ' relative to CreateNumberedList does not matter.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Kameez2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewKaftanAsymmetrical
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Hemline and Right Sideseam step for 
    '             the Kaftan Asymmetrical and Kaftan One Shoulder
    '---------------------------------------------------------------------------------------
    Friend Sub SewKaftanAsymmetrical(ByRef sBodyText As String)

        sStepTitle = "Sew Hemline and Right Sideseam"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Both styles share these two items. Only the image differs by style.
        AppendListItem("Clean finish the curved hemline.", sBodyText)
        AppendListItem("With WRONG sides together, topstitch along the right sideseam as shown.", sBodyText)

        ' The list is closed before the style Select because that branch chooses nothing but the
        ' image file.
        CreateNumberedList(sBodyText)

        ' Only the two named styles set a path. Any other style reaches PlaceImageWithCaptionAbove
        ' with the sImageName left by an earlier routine.
        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\KaftanAsymmetrical.png"
            Case "Kaftan One Shoulder"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\KaftanOneShoulder.png"
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : AttachClosure
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Attach Closure step for 
    '             the Sari Overlapped
    '---------------------------------------------------------------------------------------
    Friend Sub AttachClosure(ByRef sBodyText As String)

        sStepTitle = "Attach Closure"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' A one-item list still goes through the same open, append and close sequence as the
        ' longer steps.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach buttons, snaps, Velcro or other desired closure to the left shoulder.", sBodyText)

        CreateNumberedList(sBodyText)
        ' A fixed image in the PMB08 folder, chosen without reference to the style.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\SariOverlapped.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewDhotiPants
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Dhoti Pants step
    '---------------------------------------------------------------------------------------
    Friend Sub SewDhotiPants(ByRef sBodyText As String)

        sStepTitle = "Sew Dhoti Pants"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The distance in this sentence is the result of SetUnitTextPositions for the two literal
        ' values, joined into the middle of the item text.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the circle markings on the pant inseam.", sBodyText)
        AppendListItem("Clip to the reinforcement stitches at the circle marking.", sBodyText)
        AppendListItem("Clean finish the inseam from the circle marking to the hemline.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam on the waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front and center back seams on the pants.", sBodyText)
        AppendListItem("Clip the curves, apply any desired seam finishes, and press.", sBodyText)
        AppendListItem("Open out the front and back pants and stitch two rows of basting stitches around the waistline.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front to the back and stitch the sideseams and inseam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lower seam of the waistband to the waistline of the pants pulling up the basting stitches to gather the waistline.", sBodyText)
        AppendListItem("Pin and stitch the waistband in place.", sBodyText)

        CreateNumberedList(sBodyText)

        ' Two images follow the list. The second divider below separates them, while the divider
        ' inserted at the start of the step precedes the title.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Dhoti1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' Keeps the two images of this step apart.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Dhoti2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewPMB08Pants
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew <Style Name> step for the 
    '             Afghan Pants, Churidaar Pants and Leggings, Harem Pants, Patiala Pants,
    '             Pegged Harem Pants, and Slim Harem Pants
    '---------------------------------------------------------------------------------------
    Friend Sub SewPMB08Pants(ByRef sBodyText As String, sCollection As String)

        ' The title comes straight from the style name. For example, UStyle "Harem Pants" gives
        ' "Sew Harem Pants".
        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, sew the center front and center back seams.", sBodyText)
        AppendListItem("Clip curves as needed.", sBodyText)
        AppendListItem("Apply desired seam finishes and press seams.", sBodyText)

        ' "Slim Harem Pants" gets a dart item and an inseam-only item. Every other style gets one
        ' combined sideseam and inseam item. The final list therefore has seven items for Slim
        ' Harem Pants and six for the rest.
        Select Case udtStyleText.UStyle
            Case "Slim Harem Pants"
                AppendListItem("Stitch leg darts.", sBodyText)
                AppendListItem("Open out pants and match and pin inseam and stitch.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the sideseams and inseam.", sBodyText)

        End Select
        AppendListItem("Clip curves as needed.", sBodyText)
        AppendListItem("Apply desired seam finishes and press seams.", sBodyText)

        CreateNumberedList(sBodyText)

        ' The folder comes from the sCollection parameter, not a fixed PMB08. For example,
        ' sCollection "PMB08" with style "Leggings" yields GuideSheets &
        ' "COLLECTIONS\PMB08\Churidaar.png", the same image used for Churidaar Pants. A style not
        ' listed here keeps the previous sImageName.
        Select Case udtStyleText.UStyle
            Case "Afghan Pants"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Afghan.png"
            Case "Churidaar Pants", "Leggings"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Churidaar.png"
            Case "Harem Pants"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Harem.png"
            Case "Patiala Pants"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Patiala.png"
            Case "Pegged Harem Pants"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\PeggedHarem.png"
            Case "Slim Harem Pants"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\SlimHarem.png"
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewPMB08YokedPants
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew <Style Name> step for the 
    '             Salwaar and Salwaar Shalwaar
    '---------------------------------------------------------------------------------------
    Friend Sub SewPMB08YokedPants(ByRef sBodyText As String, sCollection As String)

        ' Uses the same title rule as SewPMB08Pants, so the step is named after the current style.
        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Nine fixed items with no style branch. Salwaar and Salwaar Shalwaar differ only in the
        ' title built from UStyle.
        AppendListItem("With RIGHT sides together, sew the center front and center back seams.", sBodyText)
        AppendListItem("Clip curves as needed.", sBodyText)
        AppendListItem("Apply desired seam finishes and press seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch center back seam on waistband.", sBodyText)
        AppendListItem("Apply desired seam finishes and press seams.", sBodyText)
        AppendListItem("Open out the front and back pants and stitch two rows of basting stitches around the waistline.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front to the back and stitch the sideseams and inseam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lower seam of the waistband to the waistline of the pants pulling up the basting stitches to gather the waistline.", sBodyText)
        AppendListItem("Pin and stitch the waistband in place.", sBodyText)

        CreateNumberedList(sBodyText)

        ' Both images come from the folder named by sCollection, with a divider placed between
        ' them.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Salwaar1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Salwaar2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : SewTulipPants
    ' DateTime  : 1/9/2018
    ' Purpose   : Creates the Sew Tulip Pants step 
    '---------------------------------------------------------------------------------------
    Friend Sub SewTulipPants(ByRef sBodyText As String)

        ' The title is built from the style name rather than a fixed "Tulip Pants", so it follows
        ' whatever UStyle holds.
        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Clean finish the outside edges on both pants sections.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the two sections together, and stitch the center front/center back seams.", sBodyText)
        AppendListItem("Clip curves, apply any desired seam finishes and press.", sBodyText)
        ' The item text refers to the blue and green colouring, which the reader only sees in the
        ' images placed below.
        AppendListItem("Open the pants out and fold the FRONT (shown in blue) section in toward the BACK (shown in green) section along the marked foldlines and press.", sBodyText)
        AppendListItem("Fold the BACK sections over the FRONT along the marked foldlines and press.", sBodyText)
        AppendListItem("Baste around the waistline to secure.", sBodyText)

        CreateNumberedList(sBodyText)

        ' Unlike the pants routines that take sCollection, this routine always reads its two
        ' images from the PMB08 folder.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Tulip1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' Separates the two Tulip images, as in the other two-image steps.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB08\Tulip2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
End Module
