' Builds two HTML help pages for the print screen by appending markup, in call order, to the
' module-level string sBodyText through Insert helpers, then writing that string to a file named
' by a global path. Each section is a label, blank rows, descriptive text and optional screenshots
' taken from the Help\Images\PrintHelp folder under gsSystemPath. The two image helpers emit
' nothing when the file is missing; otherwise they read the picture's pixel size with a Bitmap and
' write an img tag shrunk to at most 400 or 600 pixels wide, followed by a divider. Each generator
' clears sBodyText before starting, so the helpers only make sense while a generator is building a
' page.
Imports System.IO
Partial Module modHelp
    ''' <summary>
    ''' Builds the print screen page, styled with printhelp.css, with images capped at 400 pixels
    ''' wide by PlacePrintHelpImageBelow, and writes it to gsPrintHelpHTML.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()
        Dim sImageName As String = ""
        ' The folder is joined with a leading backslash, so gsSystemPath must not end in one, or
        ' the path gets a doubled separator.
        Dim sImagePath As String = gsSystemPath & "\Help\Images\PrintHelp\"
        ' sBodyText only ever grows through appends, so without this reset the previous page's
        ' markup would end up ahead of this one.
        sBodyText = ""
        ' sCaption is cleared here and then passed to every image placement below.
        sCaption = ""
        ' The head must come first and the table heading second, because EndHTMLTable and
        ' InsertHTMLFooter at the end close what these two open.
        InsertHTMLHead("PatternMaster Print Help", "printhelp.css", sBodyText)
        InsertPrintHelpTableHeading("PatternMaster Print Screen Help", sBodyText)

        InsertTextLabel("Scale", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.", sBodyText)
        sImageName = sImagePath & "PrintScale.png"
        ' A missing image file adds nothing, not even the blank row, so a section simply ends
        ' after its text.
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintScaleDropDown.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Rotate Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.", sBodyText)
        sImageName = sImagePath & "PrintRotate.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Flip Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.", sBodyText)
        sImageName = sImagePath & "PrintFlip.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("All to Black", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.", sBodyText)
        sImageName = sImagePath & "PrintAlltoBlack.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Line Width", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.", sBodyText)
        sImageName = sImagePath & "PrintLineWidth.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintLineWidthDropDown.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Select Pattern", sBodyText)
        InsertBlankRow(sBodyText)
        ' The doubled quotes put literal quote marks around the span's class value, because the
        ' text is inserted as raw HTML.
        InsertTextData("Click on a pattern to select it.  It will turn <span class=""textRed"">RED</span> when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.", sBodyText)
        sImageName = sImagePath & "PrintSelectPattern.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintSelectPattern1.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintSelectDropDown.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Select Page", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.", sBodyText)
        sImageName = sImagePath & "PrintSelectPage.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintSelectPage1.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Set Up", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("The Print Setup button launches the properties screen for your printer driver. On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.", sBodyText)
        sImageName = sImagePath & "PrintSetup.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintSetup1.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Update Preview", sBodyText)
        InsertBlankRow(sBodyText)
        ' Inline span markup is passed straight through to the page, so any text given to
        ' InsertTextData must already be valid HTML.
        InsertTextData("The update preview button will remove rows or columns of blank pages.  <span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.", sBodyText)
        sImageName = sImagePath & "PrintUpdatePreview.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Print Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Press the Prnit button to send the patterns to your printer or PDF driver.  The program will display the drawing name, the number of pages to print, the selected printer driver, and the paper size.  Press Yes to print the patterns.", sBodyText)
        sImageName = sImagePath & "PrintButton.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        sImageName = sImagePath & "PrintButton1.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Pop Up Menu", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.", sBodyText)
        sImageName = sImagePath & "PrintPopUp.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Middle Mouse Button", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.", sBodyText)
        sImageName = sImagePath & "PrintMiddleMouse.png"
        PlacePrintHelpImageBelow(sImageName, sCaption)

        ' The table is closed before the footer is added, matching the order in which the head and
        ' heading were opened.
        EndHTMLTable(sBodyText)
        InsertHTMLFooter(sBodyText)

        ' False makes the writer overwrite any existing file rather than append to it, and Using
        ' closes the file even if the write throws.
        Using sw As New StreamWriter(gsPrintHelpHTML, False)
            Dim sLineToWrite As String = sBodyText
            ' The whole page is written in one call, so WriteLine adds a single line terminator
            ' after the footer.
            sw.WriteLine(sLineToWrite)
        End Using
    End Sub
    ''' <summary>
    ''' Builds the general print help page with help.css, InsertTableHeading and 600-pixel images,
    ''' and writes it to gsHelpHTML. Unlike the other generator it also adds a default-settings
    ''' bullet list and an assembly section, and it leaves sCaption untouched.
    ''' </summary>
    Friend Sub GeneratePrintHelpScreenHelpHTML()
        Dim sImageName As String = ""
        Dim sImagePath As String = gsSystemPath & "\Help\Images\PrintHelp\"
        sBodyText = ""
        InsertHTMLHead("PatternMaster Print Help", "help.css", sBodyText)
        InsertTableHeading("PatternMaster Print Help", sBodyText)

        ' In this first section the label is followed directly by its text, with no blank row
        ' between them as in later sections.
        InsertTextLabel("Setup", sBodyText)
        InsertTextData("The Print Setup button launches the properties screen for your printer driver. On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.", sBodyText)
        sImageName = sImagePath & "PrintSetup.png"
        PlaceHelpImage600Below(sImageName)

        sImageName = sImagePath & "PrintSetup1.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Scale", sBodyText)
        InsertTextData("Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.", sBodyText)
        ' Here the blank row comes before the image, and PlaceHelpImage600Below then adds another
        ' one of its own, so the gap is double.
        InsertBlankRow(sBodyText)
        sImageName = sImagePath & "PrintScale.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Rotate Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.", sBodyText)
        InsertBlankRow(sBodyText)
        sImageName = sImagePath & "PrintRotate.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Flip Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.", sBodyText)
        sImageName = sImagePath & "PrintFlip.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("All to Black", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.", sBodyText)
        sImageName = sImagePath & "PrintAlltoBlack.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Line Width", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.", sBodyText)
        sImageName = sImagePath & "PrintLineWidth.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Select Pattern", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Click on a pattern to select it.  It will turn red when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.", sBodyText)
        sImageName = sImagePath & "PrintSelectPattern.png"
        PlaceHelpImage600Below(sImageName)

        sImageName = sImagePath & "PrintSelectPattern1.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Select Page", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.", sBodyText)
        sImageName = sImagePath & "PrintSelectPage.png"
        PlaceHelpImage600Below(sImageName)

        sImageName = sImagePath & "PrintSelectPage1.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Update Preview", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("The update preview button will remove rows or columns of blank pages.  <span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.", sBodyText)
        sImageName = sImagePath & "PrintUpdatePreview.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Pop Up Menu", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.", sBodyText)
        sImageName = sImagePath & "PrintPopUp.png"
        PlaceHelpImage600Below(sImageName)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Middle Mouse Button", sBodyText)
        InsertBlankRow(sBodyText)
        ' The middle-mouse section has no screenshot on this page, so the next heading follows
        ' right after its text.
        InsertTextData("If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.", sBodyText)

        InsertBlankRow(sBodyText)
        InsertTextLabel("Default Print Settings", sBodyText)
        InsertBlankRow(sBodyText)

        InsertTextData("The following settings can be set as defaults on the System Tools Settings screen.", sBodyText)
        ' The four AppendBulletItemArrow calls sit between SetBulletListCounter and
        ' CreateBulletList; keep them in that order. sColSpan is a module-level value passed
        ' through unchanged.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "Line Width", sBodyText)
        AppendBulletItemArrow("red", "All to Black", sBodyText)
        AppendBulletItemArrow("green", "Registration Mark Style", sBodyText)
        AppendBulletItemArrow("gold", "Suppress Print Marks and Numbering", sBodyText)

        CreateBulletList(sBodyText)
        InsertBlankRow(sBodyText)

        InsertTextData("Suppress Print Marks and Numbering turns off the printing of the registration marks and the row and column numbers at the bottom of the page.  This is useful if you are printing to a plotter or large format printer.", sBodyText)

        sImageName = sImagePath & "SystemSettings.png"
        ' The System Settings screenshot is added only when gbPrintImages is True; every other
        ' image on both pages is added whenever its file exists.
        If gbPrintImages Then
            If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
        End If
        InsertBlankRow(sBodyText)
        InsertTextLabel("Assembling the Patterns", sBodyText)
        InsertBlankRow(sBodyText)
        ' "(above)" in this text refers to the System Settings screenshot, which may be absent
        ' when gbPrintImages is False.
        InsertTextData("Your patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner.  Select the default registration mark style on the System Settings screen (above).  Overlap each page matching the pie wedges by butting the pie wedges together to form a circle.   Match the L-shaped markings to form a cross.", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("Each page will be numbered with a row and column according to the number of pages needed to create the patterns.  The pages will overlap.  The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.", sBodyText)
        InsertBlankRow(sBodyText)
        InsertTextData("To reduce the number of pages to assemble, try legal size or banner paper. You can create inexpensive banner paper from dot-matrix style paper by tearing the holes off the sides.", sBodyText)
        sImageName = sImagePath & "PrintMarks.png"
        PlaceHelpImage600Below(sImageName)

        EndHTMLTable(sBodyText)
        InsertHTMLFooter(sBodyText)

        ' The page is written to gsHelpHTML, replacing that file, while the other generator writes
        ' to gsPrintHelpHTML.
        Using sw As New StreamWriter(gsHelpHTML, False)
            Dim sLineToWrite As String = sBodyText
            sw.WriteLine(sLineToWrite)
        End Using
    End Sub
    ''' <summary>
    ''' Emits a table row holding one image, scaled so its width never exceeds 400 pixels and its
    ''' aspect ratio is kept. sCaption is accepted but not written into the markup.
    ''' </summary>
    Friend Sub PlacePrintHelpImageBelow(ByVal sImageName As String, ByVal sCaption As String)
        ' 1.0 leaves images 400 pixels wide or narrower at their own size.
        Dim dFactor As Double = 1.0
        ' Nothing at all is appended for a missing file, so callers need no checks of their own.
        If File.Exists(sImageName) Then
            ' The Bitmap is opened only to read Width and Height, and it locks the file until it
            ' is disposed below.
            Dim MyImage As New Bitmap(IO.Path.GetFullPath(sImageName))
            InsertBlankRow(sBodyText)
            ' VB's / is floating-point division, so the factor is fractional. Example: a 1000x500
            ' image gives (600/400)+1 = 2.5, which yields 400x200. In general width/factor comes
            ' out to exactly 400 for any wider image.
            If MyImage.Width > 400 Then dFactor = ((MyImage.Width - 400) / 400) + 1

            sBodyText &= "<tr>" & vbCrLf
            ' The cell spans three columns so the image sits across the full table width.
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' src holds the image path exactly as passed in, so the page points at the file
            ' location on this machine. CInt rounds, so a height of 333 at factor 2.5 (133.2)
            ' becomes 133.
            InsertLine("<img src=""" & sImageName & """" & "class=""center""" & "alt=""""" &
          " width=" & """" & CInt(MyImage.Width / dFactor) & """" &
          " height=" & """" & CInt(MyImage.Height / dFactor) & """" & " />", sBodyText)
            ' Disposal comes after the last use of Width and Height, which releases the file lock
            ' on the picture.
            MyImage.Dispose()
            ' The divider sits inside the same cell, under the image, so each screenshot is
            ' followed by its own separator.
            sBodyText &= gsGreenDivider & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
    End Sub
    ''' <summary>
    ''' Does the same as PlacePrintHelpImageBelow but with a 600-pixel width cap, and it takes no
    ''' caption.
    ''' </summary>
    Friend Sub PlaceHelpImage600Below(ByVal sImageName As String)
        Dim dFactor As Double = 1.0
        If File.Exists(sImageName) Then
            Dim MyImage As New Bitmap(IO.Path.GetFullPath(sImageName))
            InsertBlankRow(sBodyText)
            ' An image exactly 600 wide keeps factor 1.0, as does any narrower image.
            If MyImage.Width > 600 Then
                ' Example: a 900x450 image gives (300/600)+1 = 1.5, so it is written as 600x300.
                dFactor = ((MyImage.Width - 600) / 600) + 1
            End If

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' CInt rounds the divided sizes to whole pixels. The tag otherwise matches the
            ' 400-pixel helper, so a change to one usually needs the same change in the other.
            InsertLine("<img src=""" & sImageName & """" & "class=""center""" & "alt=""""" &
          " width=" & """" & CInt(MyImage.Width / dFactor) & """" &
          " height=" & """" & CInt(MyImage.Height / dFactor) & """" & " />", sBodyText)
            ' Disposal comes after both dimensions are read, which frees the file lock before the
            ' next image is opened.
            MyImage.Dispose()
            sBodyText &= gsGreenDivider & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
    End Sub
End Module
