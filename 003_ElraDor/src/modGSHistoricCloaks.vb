''' <summary>
''' Builds the sewing-instruction steps for historic mantles and a cloak by adding formatted text to
''' a body string that the caller owns. Each routine raises the shared global step counter. It then
''' writes a divider and a title, opens a list, adds its items and closes the list with
''' CreateNumberedList. Last, it places the step image. Every call overwrites the module-level title
''' and image-name fields.
''' </summary>
Module modGSHistoricCloaks
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    ''' <summary>
    ''' This fixed column span of three goes to SetListCounter in every step.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    Friend Sub HistoricSewMantle1(ByRef sBodyText As String)
        ' The counter is raised before the title is inserted, so the title belongs to the new
        ' step.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Mantle 1"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the mantle matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the entire outside edge.", sBodyText)
        AppendListItem("Trim the seams and turn the mantle right side out and press.", sBodyText)
        ' Each step adds its items between SetListCounter and CreateNumberedList.
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\" & "Mantle1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    Friend Sub HistoricSewMantle2(ByRef sBodyText As String)
        giStepCounter = giStepCounter + 1
        ' This title uses the current style text instead of a fixed name.
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the entire outside edge.", sBodyText)
        AppendListItem("Trim the seams and turn the garment right side out and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\" & "Mantle2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    Friend Sub HistoricSewCloak(ByRef sBodyText As String)
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the garment along the center back seam and stitch.  Repeat for the lining.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the entire outside edge.", sBodyText)
        AppendListItem("Trim the seams and turn the garment right side out and press.", sBodyText)
        ' The ease distance is given in two unit forms, "1/8" and "0.3", and SetUnitTextPositions
        ' supplies the text put into the sentence.
        AppendListItem("Baste two rows of ease stitches along the seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The cloak image comes from COLLECTION2, while the mantle images come from COLLECTION1.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\" & "Cloak.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
End Module
