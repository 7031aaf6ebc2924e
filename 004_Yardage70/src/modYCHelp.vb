' Builds static HTML help pages for the yardage calculator and for the print screen, and writes
' each page to the file named by gsHelpHTML or gsPrintHelpHTML. All the routines share the
' module-level sBodyText buffer. A page builder clears it, appends the head and title rows, and
' then fills the body through GetHelpItem or its own run of print topics. The image placers add
' screenshot rows straight into that same buffer, so text and pictures come out in the order of
' the calls. Each screenshot is written only if its file exists, and its bitmap is opened just to
' read its size, so wide images can be scaled to 700 pixels. The finished buffer is written in one
' piece at the end of each builder, replacing any earlier file.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Text.RegularExpressions
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraRichEdit.Export.Pdf
Imports DXCAD2

Module modYCHelp
    ''' <summary>
    ''' Shared page buffer. Every builder and image placer appends to it, so calls must be made in
    ''' the order the page should read. Each page builder empties it at the start, which discards
    ''' any text still in it from an earlier page.
    ''' </summary>
    Dim sBodyText As String
    ''' <summary>
    ''' Stylesheet reference written into the page head. It is a relative href, so the browser
    ''' resolves help.css against the folder of the written HTML file, not the program folder.
    ''' </summary>
    Dim sCSSFile As String = ""
    ''' <summary>
    ''' Divider image drawn above and below headings. PlaceHalfSizeHelpImageBelow switches this
    ''' field to the green divider and leaves it that way, so each page builder must set it back
    ''' before it writes its header.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Builds the complete help page for one yardage calculator topic and overwrites gsHelpHTML
    ''' with it. The label picks the body: "Print Screen" is handed to GeneratePrintScreenHelpHTML,
    ''' and every other label, including empty or unknown ones, goes to GetHelpItem. Head, title and
    ''' footer markup are the same for every topic.
    ''' </summary>
    Friend Sub GenerateYCHelpHTML(sHelpItem As String)

        Dim sHTMLFile As String = ""
        Dim sImageName As String = ""

        sCSSFile = "help.css"
        ' This is reassigned on every call because an earlier image placement may have left the
        ' green divider in the shared field. Without the reset, the title bars of a second page
        ' built in the same session would show green instead of blue.
        sBorderImage = "images/grdBlueLg.png"

        'Set up to initialize the variable
        sBodyText = ""

        'Put header stuff
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>PatternMaster Help</title>" & vbCrLf
        ' Asks older embedded browser engines to use their newest document mode, so that the CSS
        ' classes used below render as intended when the page is shown inside the program.
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        ' The declared charset matches the StreamWriter used below, which writes UTF-8 by default
        ' when no encoding is given.
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' Chr(34) supplies the double quotes around the stylesheet name. The same pattern builds
        ' every attribute value that is spliced in from a variable.
        sBodyText &= "<link href=" & Chr(34) & sCSSFile & Chr(34) & " rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf
        ' A two-column table holds the title, body and spacer rows. On this page the footer goes
        ' in a second table, opened after this one closes.
        sBodyText &= "<table>"
        'Heading
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' The title is framed by the same divider image above and below. Both use sBorderImage,
        ' which was reset to blue a few lines up.
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
        sBodyText &= "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">PatternMaster Help</div>" & vbCrLf
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'Body Text
        sBodyText &= "<tr>" & vbCrLf
        ' The body cell is left open here. Everything GetHelpItem and the image placer append
        ' lands inside this cell until the closing tags after the Select.
        sBodyText &= "<td class=""textStepBody"" colspan=""2"">" & vbCrLf

        ' Only the exact label "Print Screen" takes the print branch. Every other label, including
        ' an empty string, is treated as a yardage topic.
        Select Case sHelpItem
            Case "Print Screen"
                ' GeneratePrintScreenHelpHTML empties sBodyText, builds its own complete page and
                ' writes it to gsPrintHelpHTML. When it returns, the closing rows and footer below
                ' are appended to that print page text rather than to the header built above, and
                ' the combined text is what gets written to gsHelpHTML.
                GeneratePrintScreenHelpHTML()
            Case Else
                'This subroutine takes the help item given and returns the correct information and images to display
                GetHelpItem(sHelpItem, sBodyText)
        End Select

        ' This closes the body cell opened before the Select, after all topic text and image rows
        ' have been appended.
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'Blank row
        sBodyText &= "<tr>" & vbCrLf
        ' Two spacer rows come before the footer. Each holds a non-breaking space so its cell
        ' keeps a line of height instead of collapsing.
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">&nbsp;</td>"
        sBodyText &= "</tr>" & vbCrLf
        'Blank row
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">&nbsp;</td>"
        sBodyText &= "</tr>" & vbCrLf
        'Close Body Text table
        sBodyText &= "</table>"

        'Begin Footer Table
        sBodyText &= "<table>" & vbCrLf
        'Footer
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The footer divider is a fixed gray image path rather than sBorderImage, so it does not
        ' depend on which divider the image placer left in the shared field.
        sBodyText &= "<div><img src=" & Chr(34) & "images/grdGrayLg.png" & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
        sBodyText &= "<div class=" & Chr(34) & "textFooter" & Chr(34) & ">Copyright: 1995-Present Northwind Patterns, Inc.  All rights reserved.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'close footer table
        sBodyText &= "</table>" & vbCrLf
        ' The body and html tags close without line breaks. The file gets a single trailing break
        ' from WriteLine.
        sBodyText &= "</body>"
        sBodyText &= "</html>"

        'Write out file
        Using outfile As New StreamWriter(gsHelpHTML, False)
            ' The StreamWriter was opened with append set to False, so any earlier page at
            ' gsHelpHTML is replaced. Using disposes the writer, which flushes and closes the file
            ' even if the write throws.
            Dim sOutString As String = sBodyText
            outfile.WriteLine(sOutString)
        End Using 'writer closes here

        Exit Sub

    End Sub

    ''' <summary>
    ''' Appends the body for one yardage calculator topic: a bold subheading, the instructions as an
    ''' HTML list, then the topic's screenshots. The ByRef parameter shadows the module field of the
    ''' same name. GenerateYCHelpHTML passes that field, so both names refer to the same storage,
    ''' and the text added here interleaves correctly with the image rows that
    ''' PlaceHalfSizeHelpImageBelow writes straight to the field. If any other variable were passed,
    ''' the text would go there while the images still went into the module buffer.
    ''' </summary>
    Friend Sub GetHelpItem(sHelpItem As String, ByRef sBodyText As String)

        Dim sImageName As String = ""
        ' Screenshots for these topics are looked up under gsSystemPath. That absolute path is
        ' passed on unchanged and becomes each image's src, unlike the relative divider and
        ' stylesheet paths.
        Dim sImageFolder As String = gsSystemPath & "\Help\Images\YCHelp\"
        Dim iResize As Double = 1
        Dim bPlaceBorder As Boolean = False

        'Subheading
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The label itself becomes the subheading. It is written before the label is matched, so
        ' an unrecognized or empty label still gets a heading, followed by the prompt from Case
        ' Else.
        sBodyText &= "<div><b>" & sHelpItem & "</b></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf

        ' Each case appends its instruction list first and then its screenshots, in the order they
        ' are listed. If a screenshot file is missing, the placer writes nothing for it and the
        ' text stays intact.
        Select Case sHelpItem
            Case "Open Files"
                ' Opening text in a plain div, followed by two numbered lists, each with its own
                ' bold caption div.
                sBodyText &= "<div>You can open the Yardage Calculator from the PatternMaster Home Screen or open the current style from the Style Catalog screen in Style Editor or the next screen after saving a style.</div>" & vbCrLf
                sBodyText &= "<div><b>Open from the Home screen</b></div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>If you chose Yardage Calculator from the Home screen, the Yardage Calculator will open with no patterns to lay.</li>" & vbCrLf
                sBodyText &= "<li>Choose <b>Open</b> from the File menu or top toolbar to open the files with the patterns to lay.</li>" & vbCrLf
                sBodyText &= "<li>If you saved the style in Style Editor, the pattern files will be in the Patterns folder for the type of garment (Blouses, Dresses, etc.).</li>" & vbCrLf
                sBodyText &= "<li>Choose <b>Merge</b> from the File menu or top toolbar to merge multiple files together to create a complete layout for the style.  </li>" & vbCrLf
                sBodyText &= "<li>If you checked <b>Rotate on Open</b> on the System Settings screen or the Open screen, the patterns will rotate 90 degrees upon opening.</li>" & vbCrLf
                sBodyText &= "<li>Group any ungrouped patterns prior to setting up the layout.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                sBodyText &= "<div><b>Open an existing style from Style Editor</b></div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Yardage Calculator from either the Style Editor Save Style screen or Style Catalog screen.  The currently selected style will open including any sleeves, pockets, collars, cuffs, facings, etc. that are needed to complete the style.</li>" & vbCrLf
                sBodyText &= "<li>The patterns will already be grouped and ready to lay.</li>" & vbCrLf
                sBodyText &= "<li>If you checked <b>Rotate on Open</b> on the System Settings screen or the Open File screen, the patterns will rotate 90 degrees upon opening.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' Image paths are the YCHelp folder plus a file name. Whether an image row is
                ' actually written depends on the File.Exists check inside
                ' PlaceHalfSizeHelpImageBelow.
                sImageName = sImageFolder & "YCOpenFiles.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

                sImageName = sImageFolder & "YCHome.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' Two explanatory paragraphs, separated by a spacer div, come before the numbered
            ' steps for this topic.
            Case "Group Patterns"

                ' The text is built from several literal pieces joined with ampersands. Splitting
                ' it makes no difference to the output, because no separator is added between the
                ' pieces.
                sBodyText &= "<div>Patterns must be grouped in such a manner that all objects creating the pattern can be selected and moved or rotated together.  " & "Pattern files edited in the Pattern Master Pattern Editor " & "may not have been grouped prior to saving the file.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Chr(34) around "group" puts literal double quotes into the visible help text
                ' here, not into an HTML attribute.
                sBodyText &= "<div>You can tell that a pattern is not " & "grouped " & "if the construction points (tiny x marks) are still visible.  Use the Group command to " & Chr(34) & "group" & Chr(34) & " each pattern one at a time.  If you opened a file edited in the Pattern Editor, you may have stray lines or arcs not associated with any pattern.  These stray objects must be deleted before continuing.</div>" & vbCrLf

                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the pattern to be grouped by holding down the left mouse button and dragging to draw a selection window.  Selected objects will highlight in RED.</li>" & vbCrLf
                sBodyText &= "<li>If you selected objects from another pattern, click with the left mouse button anywhere in the drawing screen to deselect and then try the selection again.</li>" & vbCrLf
                sBodyText &= "<li>Press the Group command in the menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>If you grouped a pattern incorrectly, click on the pattern to select it.  Choose the Ungroup command.  Regroup the pattern according to the above steps.</li>" & vbCrLf
                sBodyText &= "<li>Once the pattern is grouped, the construction points (tiny x on each line and arc) will no longer be visible.</li>" & vbCrLf
                ' This item refers to earlier steps by their number in the ordered list. Inserting
                ' or reordering list items above it changes which steps it points to.
                sBodyText &= "<li>Repeat steps 1 through 3 for all patterns in the drawing.</li>" & vbCrLf
                sBodyText &= "<li>Once all of the pattern have been grouped, you are ready to proceed with set up.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                sImageName = sImageFolder & "YCGroup.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' This topic has no introductory paragraph. It goes straight into a numbered list and
            ' then two screenshots.
            Case "Layout Setup"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Layout Setup from the Setup menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>Enter the fabric width in either decimal inches or centimeters.</li>" & vbCrLf
                sBodyText &= "<li>Change the goal length, if desired.  A goal length greater than 0 must be entered.</li>" & vbCrLf
                sBodyText &= "<li>The goal length can be used to indicate fabric yardage available if you want to determine if a particular style can be laid on yardage that you already have.</li>" & vbCrLf
                sBodyText &= "<li>Enter the top and bottom selvage widths, if desired.</li>" & vbCrLf
                sBodyText &= "<li>Select the type of spread - flat or folded. Flat goods are laid without being folded.  The selvage will be visible on both sides of the fabric width.  Folded  goods are folded lengthwise down the center.  The selvages are seen only on one side of the fabric width.</li>" & vbCrLf
                sBodyText &= "<li>Once satisfied with the layout setup, press the Apply button.   A rectangle will be drawn to the specified length and width.  A RED line on the right side of the fabric rectangle will indicate the current length.</li>" & vbCrLf
                sBodyText &= "<li>You can change the fabric width and spread type after laying the patterns to determine which fabric width is more suitable.</li>" & vbCrLf
                sBodyText &= "<li>Select one or more patterns and move them to the fabric rectangle.</li>" & vbCrLf
                sBodyText &= "<li>To select a single pattern, click on the piece with the left mouse button.</li>" & vbCrLf
                sBodyText &= "<li>The pattern will change to the color red to indicate that it is selected.</li>" & vbCrLf
                sBodyText &= "<li>To select all patterns, press the Select All button.</li>" & vbCrLf
                sBodyText &= "<li>Press the Rotate button twice to rotate the selected patterns 90 degrees, if necessary.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                sImageName = sImageFolder & "YC1.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC2.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' The slash is part of the label and is matched literally. Callers must pass
            ' "Stripes/Plaids" exactly as written.
            Case "Stripes/Plaids"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To create stripes and plaids that will be visible in the fabric rectangle, choose Stripe/Plaid Setup from the Setup drop down menu.  The Create Stripes/Plaids screen will appear.  Enter a name for the stripe/plaid in the text box.</li>" & vbCrLf
                sBodyText &= "<li>View the fabric unfolded with the cut edge at the top and bottom and the selvage edges at the right and left.</li>" & vbCrLf
                sBodyText &= "<li>Enter the width of one repeat measured from the left selvage edge of the fabric.  Include the selvage in the measurement and enter the length of one repeat measured from the top cut edge of the fabric.</li>" & vbCrLf
                sBodyText &= "<li>Carefully measure the major vertical and horizontal stripes.  Measure each vertical stripe from the LEFT selvage edge.  Measure each horizontal stripe from the TOP cut edge.  Enter the appropriate measurements in the Vertical and Horizontal setups.</li>" & vbCrLf
                sBodyText &= "<li>Measure the least number of stripes needed to create the representation.  The greater the number of stripes the more busy and more difficult it will be to see the patterns on the layout.</li>" & vbCrLf
                sBodyText &= "<li>To see a preview of the stripe or plaid, press the Preview button.</li>" & vbCrLf
                sBodyText &= "<li>To save the new Stripe/Plaid, press the Save button.</li>" & vbCrLf
                sBodyText &= "<li>To load an existing stripe or plaid, make a selection from the list box and press the Open button.</li>" & vbCrLf
                sBodyText &= "<li>To edit the stripe or plaid, load the Stripe/Plaid, make the desired changes and press the Save button.</li>" & vbCrLf
                sBodyText &= "<li>To clear the screen, press the New button.  This command CANNOT be undone. </li>" & vbCrLf
                sBodyText &= "<li>To delete a stripe or a plaid record, highlight the name in the list box and press the Delete button.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' Only one screenshot follows the stripe and plaid setup steps.
                sImageName = sImageFolder & "YC6.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
            ' Separate topic for displaying a saved stripe or plaid, as opposed to creating one in
            ' the case above.
            Case "Show Stripes/Plaids"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To show a stripe/plaid in the current fabric rectangle, choose Show Stripe/Plaid from the Layout menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired Stripe/Plaid from the list box and press Apply.</li>" & vbCrLf
                sBodyText &= "<li>Use the Placement tools and zooms to match patterns along stripe or plaid lines.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC7.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC8.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' This case uses an unordered list because its items describe independent tools, while
            ' the other cases use ordered lists for steps done in sequence.
            Case "Placement Tools"
                sBodyText &= "<ul>" & vbCrLf
                sBodyText &= "<li>The Flip Horizontal, Flip Vertical, and Rotate buttons can be used to arrange pattern pieces inside the fabric rectangle.  The Flip Horizontal and Flip Vertical buttons place the piece right side up or up side down around a horizontal or vertical axis.</li>" & vbCrLf
                sBodyText &= "<li>The Rotate button rotates the piece 45 degrees at a time.  This allows pattern pieces to be placed on the bias, if desired.</li>" & vbCrLf
                sBodyText &= "<li>The Copy button will make one copy of the selected pattern piece and offset it slightly from the original.  You can move, flip, and rotate any copy.</li>" & vbCrLf
                sBodyText &= "<li>To delete a pattern piece, click on the pattern piece to select it and press the Delete key.</li>" & vbCrLf
                sBodyText &= "<li>Use Zoom All to view the entire layout and Zoom Window to magnify a portion of the layout.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImageFolder & "YC3.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                ' YC5.png is also shown under Print Layout and Save Layout. Replacing that file
                ' changes all three topics.
                sImageName = sImageFolder & "YC5.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' Three screenshots follow in the order YC4a, YC4b, YC4. The page shows them in
            ' exactly that call order.
            Case "Calculate Yardage"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To calculate the current layout length, press the Calculate button on the toolbar.</li>" & vbCrLf
                sBodyText &= "<li>The RED line on the right side of the fabric rectangle will move to reflect the position of the right most pattern piece in the layout.</li>" & vbCrLf
                sBodyText &= "<li>The current length will be displayed in both inches and centimeters and yards and meters on the status bar at the bottom of the screen.</li>" & vbCrLf
                sBodyText &= "<li>To increase the length of the layout, place additional patterns to the RIGHT of the RED line.  Press Calculate again to move the RED line to the right of the right most patterns.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC4a.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC4b.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC4.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            Case "Place Text"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To add text to the layout, choose Text Editor from the Layout menu.</li>" & vbCrLf
                sBodyText &= "<li>Click down with the LEFT mouse button to indicate the insertion point for the text.</li>" & vbCrLf
                sBodyText &= "<li>Enter the desired text and text properties and press Apply.</li>" & vbCrLf
                ' The last three items describe moving text into a pattern, which needs ungroup,
                ' move and regroup in that order.
                sBodyText &= "<li>To add text to a pattern, select and ungroup it.</li>" & vbCrLf
                sBodyText &= "<li>Select and drag the text inside the pattern.</li>" & vbCrLf
                sBodyText &= "<li>Select and regroup the pattern.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YCText.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' The text here points to the separate print help page that GenerateYCHelpHTML builds
            ' for the "Print Screen" label.
            Case "Print Layout"

                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To print the layout, choose the Print command from the menu.</li>" & vbCrLf
                sBodyText &= "<li>The current layout details will be printed on the bottom of the fabric rectangle and the PatternMaster print screen will appear.</li>" & vbCrLf
                sBodyText &= "<li>Print the layout in full, half, quarter scale, or fit to paper as desired.</li>" & vbCrLf
                sBodyText &= "<li>See the chapter on Printing for detailed information about the PatternMaster Print screen features.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC5.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YCPrint.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' Shares YC5.png with Print Layout, then adds its own save dialog screenshot.
            Case "Save Layout"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To save the layout, choose the Save command from the File menu.</li>" & vbCrLf
                sBodyText &= "<li>The current layout will be printed on the bottom of the fabric rectangle and the Save Layout dialog box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Type in a name for the layout OR choose one of the existing layouts in the list to replace and press the Save button to save it.</li>" & vbCrLf
                sBodyText &= "<li>The layout will be saved in the Layouts folder for your PatternMaster program.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC5.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC9.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' Uses the screenshots YC12, YC13 and YC14 in ascending order. The next case shows the
            ' same three files in a different order.
            Case "Save Layout Details"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>After saving the layout, you can choose to save the layout details (length, width, selvages, and spread type) to an existing style record.  Choose Yes, if desired.</li>" & vbCrLf
                sBodyText &= "<li>The current yardage details will be displayed.</li>" & vbCrLf
                sBodyText &= "<li>Select a garment type from the drop down box to view only styles for that garment type.</li>" & vbCrLf
                sBodyText &= "<li>Add a swatch and fabric description, if desired.</li>" & vbCrLf
                sBodyText &= "<li>To save the layout details, select the name of the existing style and press Save on the Save to Style screen.</li>" & vbCrLf
                sBodyText &= "<li>Style names will appear in all caps in the list.  Layouts that have been saved for each style will appear indented below the style name.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC12.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC13.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC14.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

            ' Shows YC13, YC14 and YC12 in that order, then two further screenshots. With five
            ' images, this is the longest image run among the yardage topics.
            Case "View/Save Layout Details"
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To view or update details of existing layouts, choose View/Save Layout Details from the File menu.</li>" & vbCrLf
                sBodyText &= "<li>Select the layout to view from the list on the left.</li>" & vbCrLf
                sBodyText &= "<li>Style names will appear in all caps in the list.  Layouts that have been saved for each style will appear indented below the style name.</li>" & vbCrLf
                sBodyText &= "<li>The current yardage details will be displayed.</li>" & vbCrLf
                sBodyText &= "<li>Select a garment type from the drop down box to view only styles for that garment type.</li>" & vbCrLf
                sBodyText &= "<li>Add/delete swatch and fabric description as desired and press Save.</li>" & vbCrLf
                sBodyText &= "<li>Your yardage details will be saved for that style.</li>" & vbCrLf
                sBodyText &= "<li>Saved layouts can also be viewed with the style in the Style Catalog screen in Style Editor.</li>" & vbCrLf
                sBodyText &= "<li>Swatches and fabric descriptions can also be edited in Style Catalog in the StyleEditor.</li>" & vbCrLf
                sBodyText &= "<li>The Yardage Summary can be viewed and printed in the Style Catalog screen in Style Editor.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sImageName = sImageFolder & "YC13.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC14.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YC12.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YardageDetailsScreen.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
                sImageName = sImageFolder & "YardageSummaryScreen.png"
                If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)


            ' Any label not matched above ends here, after its subheading has already been
            ' written, and gets a short prompt instead of instructions.
            Case Else
                sImageName = ""
                'Help is not ready for display yet.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Please select a help item from the list.</div>" & vbCrLf
        End Select

        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds the standalone print screen help page and overwrites gsPrintHelpHTML with it. It
    ''' first empties the shared buffer, so any page text already in it is dropped. Each topic adds
    ''' a bold title row and a textData description row, followed by zero, one or two screenshots
    ''' placed through PlaceHalfSizeHelpImageBelow. The title and footer rows sit in a single table.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()

        Dim sImageName As String = ""
        ' Print screenshots come from their own PrintHelp folder under gsSystemPath, separate from
        ' the YCHelp folder used by GetHelpItem.
        Dim sImageFolder As String = gsSystemPath & "\Help\Images\PrintHelp\"
        Dim iResize As Double = 1
        Dim bPlaceBorder As Boolean = False

        sCSSFile = "help.css"
        ' Reset for the same reason as in GenerateYCHelpHTML: a placed image leaves the green
        ' divider in this shared field, and the title rows below must show blue.
        sBorderImage = "images/grdBlueLg.png"

        'Set up to initialize the variable
        sBodyText = ""

        'Put header stuff
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>PatternMaster Print Help</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href=" & Chr(34) & sCSSFile & Chr(34) & " rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf
        sBodyText &= "<table>"
        'Heading
        sBodyText &= "<tr>" & vbCrLf
        ' Unlike the yardage page, the textHeader class is on the cell itself, and the title
        ' inside it is set in bold.
        sBodyText &= "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
        sBodyText &= "<div><b>PatternMaster Print Help</b></div>" & vbCrLf
        sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'Print Set Up
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' Each topic title goes in its own row, with a spacer div above it, ahead of the
        ' description row.
        sBodyText &= "<div><b>Set Up</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The three sentences are joined without separators, so each piece carries its own
        ' trailing spaces to keep the sentences apart.
        sBodyText &= "<div>The Print Setup button launches the properties screen for your printer driver. " & "On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  " & "Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        bPlaceBorder = True
        iResize = 1.25 'Resize (divides)
        sImageName = sImageFolder & "PrintSetup.png"
        ' Screenshots follow directly after their topic's description row. The Set Up topic places
        ' two of them, one after the other.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        bPlaceBorder = True
        iResize = 1.5 'Resize (divides)
        sImageName = sImageFolder & "PrintSetup1.png"
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        bPlaceBorder = True
        iResize = 1.25 'Resize (divides)
        'Print Scale
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Scale</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  " & "Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  " & "They allow you to see changes in ease and other design options.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintScale.png"
        ' The scale topic has one screenshot, looked up in the PrintHelp folder.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Print Rotate
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Rotate Patterns</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' This description and the flip description below refer to the Select Pattern and Select
        ' Page modes covered further down the page.
        sBodyText &= "<div>When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintRotate.png"
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Print Flip
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Flip Patterns</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintFlip.png"
        ' One screenshot is placed for the flip topic.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Print All to Black
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>All to Black</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintAlltoBlack.png"
        ' The All to Black image follows its description. Its text names the System Settings
        ' default, which is covered again under Default Print Settings.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Print Line Width
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Line Width</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintLineWidth.png"
        ' Line width screenshot. As with every placement, nothing is written if the file is
        ' missing.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Select Pattern
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Select Pattern</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Click on a pattern to select it.  It will turn red when selected.  " & "The pattern can now be dragged to a new location.  " & "If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintSelectPattern.png"
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        sImageName = sImageFolder & "PrintSelectPattern1.png"
        ' Two screenshots are placed for Select Pattern, in file-name order, the base image first.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Select Page
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Select Page</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' Four literal pieces are concatenated into one paragraph describing how page selection
        ' limits printing to the chosen pages.
        sBodyText &= "<div>In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  " & "Clicking on the page will change the page color to yellow.  When pages have been selected and " & "turned yellow, only the yellow pages will print.  " & "To deselect a page, click on it a second time and the page will change back to white.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintSelectPage.png"
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        sImageName = sImageFolder & "PrintSelectPage1.png"
        ' As with Select Pattern, the base screenshot comes first and the numbered variant second.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Update Preview
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Update Preview</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The NOTE prefix is wrapped in a span with the txt-dkred and textBold classes, which must
        ' exist in help.css to show differently from the rest of the text.
        sBodyText &= "<div>The update preview button will remove rows or columns of blank pages.  " & "<span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  " & "It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintUpdatePreview.png"
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Pop-Up Menu
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Pop Up Menu</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Most of the print screen functions are also available on the pop up menu.  " & "Right mouse click to display the pop up menu.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "PrintPopUp.png"
        ' Pop-up menu screenshot. It is the last image before the middle-button topic, which has
        ' no picture.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        'Middle Button
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Middle Mouse Button</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The middle mouse button topic places no screenshot, so its description row is followed
        ' directly by the next topic.
        sBodyText &= "<div>If you have a three button mouse with a middle mouse button or a scroll wheel, " & "you can select or deselect pages to print by clicking the middle mouse button or " & "clicking down on the scroll wheel.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'Default Print Settings
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Default Print Settings</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>The following settings can be set as defaults on the System Tools Settings screen.</div>" & vbCrLf
        ' The defaults are shown as an unordered list inside the description cell, followed by a
        ' spacer div and an explanatory paragraph.
        sBodyText &= "<ul>" & vbCrLf
        sBodyText &= "<li>Line Width</li>" & vbCrLf
        sBodyText &= "<li>All to Black</li>" & vbCrLf
        sBodyText &= "<li>Registration Mark Style</li>" & vbCrLf
        sBodyText &= "<li>Suppress Print Marks and Numbering</li>" & vbCrLf
        sBodyText &= "</ul>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Suppress Print Marks and Numbering turns off the printing of the " & "registration marks and the row and column numbers at the bottom of the page.  " & "This is useful if you are printing to a plotter or large format printer.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImageFolder & "SystemSettings.png"
        ' The screenshot here is the system settings screen. The assembling text below refers to
        ' that screen as "above".
        If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)


        'Assembling the Patterns
        bPlaceBorder = False
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><b>Assembling the Patterns</b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' Registration mark text. Its mention of the settings screen "above" depends on the
        ' Default Print Settings topic staying earlier on the page.
        sBodyText &= "<div>Your patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner.  " & "Select the default registration mark style on the System Settings screen (above).  " & "Overlap each page matching the pie wedges by butting the pie wedges together to form a circle.  " & " Match the L-shaped markings to form a cross.</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>Each page will be numbered with a row and column according to the number of pages needed to create the patterns.  " & "The pages will overlap.  " & "The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf

        ' Last paragraph of the assembling topic. It is followed by the PrintMarks screenshot.
        sBodyText &= "<div>To reduce the number of pages to assemble, try legal size or banner paper. " & "You can create inexpensive banner paper from dot-matrix style paper by tearing the holes off the sides.</div>" & vbCrLf

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'Marks and numbers and pie wedges image
        sImageName = sImageFolder & "PrintMarks.png"
        ' The registration mark screenshot is the final image on the page.
        Call PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        'All Marks and Numbers and Pie Wedges
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' A title row and a description row with empty content. In the output they only add blank
        ' space before the footer.
        sBodyText &= "<div><b></b></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textData"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'Footer
        sBodyText &= "<tr>" & vbCrLf
        ' Here the footer is a row of the same table and spans both columns, rather than sitting
        ' in a separate table as on the yardage page.
        sBodyText &= "<td class=""textFooter"" colspan=""2"">" & vbCrLf
        sBodyText &= "<div>Copyright: 1995-Present Northwind Patterns, Inc.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'close footer table
        sBodyText &= "</table>"
        sBodyText &= "</body>"
        sBodyText &= "</html>"

        'Write out file
        Using outfile As New StreamWriter(gsPrintHelpHTML, False)
            ' The print page is written to its own file. The writer replaces any earlier content
            ' and is closed by Using when the block ends.
            Dim sOutString As String = sBodyText
            outfile.WriteLine(sOutString)
        End Using 'writer closes here

        Exit Sub

    End Sub

    ''' <summary>
    ''' Appends two full-width rows for one screenshot: the green divider, then the image scaled to
    ''' at most 700 pixels wide. A missing file produces no output at all. Unlike
    ''' PlaceHalfSizeHelpImageBelow, it writes the green divider path directly and leaves
    ''' sBorderImage untouched.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(sImageName As String)

        'Reduce the image size if it is too big for the help file
        'If the width is > 700 reduce it proportionally to keep it a reasonable size
        Dim iResize As Double = 1
        ' File.Exists returns False for a null, empty or malformed path instead of throwing, so
        ' such names are simply skipped.
        If System.IO.File.Exists(sImageName) Then
            ' The bitmap is opened only to read its pixel size for the width and height
            ' attributes. It is disposed after the img tag is built so the image file is no longer
            ' held open.
            Dim bmpImage As Bitmap = New Bitmap(IO.Path.GetFullPath(sImageName))

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            'This draws a box on the edges of the images that are being placed
            sBodyText &= "<div><img src=" & Chr(34) & "images/grdGreenLg.png" & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            'Resize the image if necessary
            sBodyText &= "<tr>" & vbCrLf
            If bmpImage.Width > 700 Then
                ' (w - 700) / 700 + 1 equals w / 700, so any wider image is drawn exactly 700
                ' pixels wide with its height scaled in the same ratio. For example, 1400x900
                ' gives a divisor of 2 and attributes of 700x450. An image 700 pixels wide or
                ' narrower keeps a divisor of 1 and its natural size.
                iResize = ((bmpImage.Width - 700) / 700) + 1
            End If
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' CInt rounds to the nearest whole number, with halves going to the even neighbour.
            ' For example, a 1050x1000 image gives 1000 / 1.5 = 666.67, which becomes a height of
            ' 667.
            sBodyText &= "<div><img src=" & Chr(34) & sImageName & Chr(34) & "class=""center""alt="""" width=" & Chr(34) & CInt(bmpImage.Width / iResize) & Chr(34) & " height=" & Chr(34) & CInt(bmpImage.Height / iResize) & Chr(34) & " /></div>" & vbCrLf
            bmpImage.Dispose()
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends a green divider row and an image row for one screenshot. Both page builders use it
    ''' for every picture. It sets the shared sBorderImage to the green divider and does not restore
    ''' it, which is why each builder reassigns that field before writing its own title rows.
    ''' Nothing is appended when the file does not exist.
    ''' </summary>
    Friend Sub PlaceHalfSizeHelpImageBelow(sImageName As String, iResize As Double)

        If System.IO.File.Exists(sImageName) Then
            Dim bmpImage As Bitmap = New Bitmap(IO.Path.GetFullPath(sImageName))
            ' This write to the module field persists after the call returns, so it affects any
            ' later markup built from sBorderImage.
            sBorderImage = "images/grdGreenLg.png"
            iResize = 1 'Resize (divides)

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            'This draws a box on the edges of the images that are being placed
            sBodyText &= "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=""center""alt=""""""" & " /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            'Resize the image if necessary
            If bmpImage.Width > 700 Then
                ' Same proportional rule as in PlaceHelpImageBelow. For example, a 2100x1200 image
                ' gives (2100 - 700) / 700 + 1 = 3, so it is drawn at 700x400.
                iResize = ((bmpImage.Width - 700) / 700) + 1
            End If
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' The src is the name exactly as passed, an absolute disk path built by the caller.
            ' Only the width and height attributes shrink the picture; the file keeps its full
            ' resolution and the browser scales it down.
            sBodyText &= "<div><img src=" & Chr(34) & sImageName & Chr(34) & "class=""center""alt="""" width=" & Chr(34) & CInt(bmpImage.Width / iResize) & Chr(34) & " height=" & Chr(34) & CInt(bmpImage.Height / iResize) & Chr(34) & " /></div>" & vbCrLf
            ' Disposing the bitmap releases the image file. The rest of the row is plain text and
            ' no longer needs it.
            bmpImage.Dispose()
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

    End Sub

End Module
