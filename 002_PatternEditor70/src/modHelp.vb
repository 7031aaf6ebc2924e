''' <summary>
''' Builds help pages as one HTML string in the module-level buffer and writes it to disk. Tool
''' items go to gsHelpHTML and the print screen goes to gsPrintHelpHTML. The buffer, image name and
''' border name are shared module fields, so only one page may be built at a time; two builds
''' running together would mix their HTML in one string.
''' </summary>
Module modHelp

    ''' <summary>
    ''' This is evaluated once, when the module is first initialised, so gsSystemPath must already
    ''' be set by then; later changes to gsSystemPath are not seen here. The trailing backslash lets
    ''' file names be appended directly.
    ''' </summary>
    Private sImagePath As String = gsSystemPath + "\Help\Images\PEHelp\"
    ''' <summary>
    ''' This is a module field, so it keeps its value between calls. Every Case in GetHelpItem
    ''' assigns it so that one item never shows the previous item's picture.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' This is a relative href, so it resolves against the folder the written HTML file is opened
    ''' from.
    ''' </summary>
    Private sCssFile As String = ""
    ''' <summary>
    ''' This is a relative image URL. PlaceHalfSizeHelpImageBelow changes it to the green border, so
    ''' each page builder sets it back before writing its header.
    ''' </summary>
    Private sBorderImage As String = ""

    ''' <summary>
    ''' This is the shared page buffer. GetHelpItem receives it ByRef, while the image helpers
    ''' append to this field directly.
    ''' </summary>
    Private sBodyText As String

    ''' <summary>
    ''' Writes a complete help page for one item: header, the item's text and picture, then footer.
    ''' It replaces whatever gsHelpHTML held before. An unknown or empty item name still produces a
    ''' page, carrying the "select a help item" prompt.
    ''' </summary>
    Friend Sub GeneratePEHelpHTML(ByVal sHelpItem As String)

        ' help.css must sit beside the written HTML file, because the link is relative.
        sCssFile = "help.css"
        ' This is reset here because an earlier image placement may have left sBorderImage
        ' pointing at the green border. The header below must use the blue one.
        sBorderImage = "images/grdBlueLg.png"

        'Write the header
        sBodyText = ""
        ' Starting from empty keeps the previous page out of this one.
        sBodyText += "<!doctype html>" & vbNewLine
        ' The html, head and body tags opened here are closed only at the end of this method,
        ' after GetHelpItem has added the item's content. If anything in between throws, sBodyText
        ' is left holding a half-built page, but nothing reaches the disk because the write comes
        ' last.
        sBodyText += "<html>" & vbNewLine
        sBodyText += "<head>" & vbNewLine
        ' The title is the same for every item. The item-specific heading goes into the body
        ' through GetHelpItem, so a window that shows only the title cannot tell one item's page
        ' from another.
        sBodyText += "<title>PatternMaster Help</title>" & vbNewLine
        ' Asks Internet Explorer based hosts to use their newest document mode rather than a
        ' legacy compatibility mode.
        sBodyText += "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        ' This declared charset matches the encoding StreamWriter uses by default (UTF-8).
        ' Non-ASCII characters in the text, such as the curly apostrophe in the Rotate by Units
        ' steps, depend on the two agreeing.
        sBodyText += "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' sCssFile was set at the top of this method, so this link tag points at help.css whatever
        ' an earlier call left in the field.
        sBodyText += "<link href=""" & sCssFile & """ rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText += "</head>" & vbNewLine
        ' Everything between this tag and the closing body tag is built by this method, by
        ' GetHelpItem and by the image helpers GetHelpItem calls.
        sBodyText += "<body>" & vbNewLine
        ' The header row spans two columns. The image rows added later span three.
        sBodyText += "<table>"
        ' This first row holds only the page title, between two border images. The item content
        ' goes in a row of its own further down.
        sBodyText += "<tr>" & vbNewLine
        ' The cell opened here is closed again a few lines below, before the content row starts,
        ' so the title and the item text never share a cell.
        sBodyText += "<td colspan=""2"">" & vbNewLine
        ' The same border image is placed above and below the title.
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
        ' The title's look comes entirely from the textHeader class in help.css. No inline styles
        ' are written anywhere on the page, so layout and colour depend on that stylesheet being
        ' found beside the HTML file.
        sBodyText += "<div class=""textHeader"">PatternMaster Help</div>" & vbNewLine
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        ' Closing the header row here keeps the item's text and pictures in a separate row from
        ' the title.
        sBodyText += "</tr>" & vbNewLine

        ' ADD BODY TEXT HERE
        sBodyText += "<tr>" & vbNewLine
        ' The item's text and picture are appended inside this cell, which is closed again after
        ' the Select Case.
        sBodyText += "<td class=""textStepBody"" colspan=""2"">" & vbNewLine

        ' Each Case string must equal the item text the caller passes, including any abbreviation
        ' in parentheses. Anything that matches nothing falls through to GetHelpItem's prompt.
        Select Case sHelpItem
            ' This is the one item that produces a second file. Every other name, including names
            ' this method does not know, goes through GetHelpItem instead.
            Case "Print Screen"
                ' Builds and writes the separate print page to gsPrintHelpHTML. That routine
                ' restarts sBodyText from empty, so the tool page built so far is kept aside.
                Dim sToolPage As String = sBodyText
                ' When this returns, gsPrintHelpHTML has been rewritten, sBodyText holds the
                ' complete print page, and sBorderImage may be on the green border. The line below
                ' only needs to put the tool page back.
                GeneratePrintScreenHelpHTML()
                ' Without this restore, the remaining cell, spacer and footer markup would be
                ' appended after the print page's closing html tag, and that joined text would be
                ' written to gsHelpHTML. As it is, the tool page for this item keeps an empty
                ' content cell.
                sBodyText = sToolPage

            ' Any name other than "Print Screen" arrives here, including "" and names GetHelpItem
            ' does not list. GetHelpItem, not this method, decides between real content and the
            ' prompt.
            Case Else
                ' The module field itself is passed ByRef, so the parameter inside GetHelpItem and
                ' the field are the same variable. That is what lets the image rows, which the
                ' helpers append to the field, land in the same string as the text.
                Call GetHelpItem(sHelpItem, sBodyText)
        End Select

        ' This closes the content cell opened before the Select Case. GetHelpItem must close every
        ' tag it opens, or this closing tag would pair with the wrong element.
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        ' Two empty full-width rows add spacing before the footer.
        sBodyText += "<td colspan=""3"">&nbsp;</td>"
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""3"">&nbsp;</td>"
        sBodyText += "</tr>" & vbNewLine
        ' The content table closes here. The footer goes in a table of its own.
        sBodyText += "</table>"

        'Write the exit
        sBodyText += "<table>" & vbNewLine
        ' The footer table has one row and one cell, so its width comes from its contents and
        ' help.css rather than from the column layout of the content table above.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The footer uses the gray border rather than the blue header border.
        sBodyText += "<div><img src=""" & "images/grdGrayLg.png" & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
        ' The footer in GeneratePrintScreenHelpHTML carries a shorter form of this notice. A
        ' change to the wording has to be made in both places.
        sBodyText += "<div class=""textFooter"">Copyright: 1995-Present Contoso Patterns Ltd.  All rights reserved.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "</table>" & vbNewLine
        ' The closing body and html tags are appended with no line break between them. WriteLine
        ' adds the only break after them.
        sBodyText += "</body>"
        sBodyText += "</html>"

        ' False means the file is overwritten, not appended to. If anything above throws,
        ' execution never reaches this point and the previous file stays as it was.
        Using swWriteHTML As New IO.StreamWriter(gsHelpHTML, False) ' True to Append flag
            ' The local refers to the same finished string. sBodyText still holds the whole page
            ' after this method returns, until the next page build clears it.
            Dim sSet As String = sBodyText
            ' The whole page goes out in one write. WriteLine adds a final line break after
            ' </html>.
            swWriteHTML.WriteLine(sSet)
        End Using

    End Sub

    ''' <summary>
    ''' Appends one item's heading, description, steps and picture to sBodyText. sBodyText must be
    ''' the module-level buffer, because the image helpers write to that field and not to this
    ''' parameter. An unknown or empty item name gets the "select a help item" prompt and no
    ''' picture.
    ''' </summary>
    Friend Sub GetHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        Dim iResize As Double = 1.0
        Dim bResize As Boolean = False

        ' Blank lines go above and below the bold heading.
        sBodyText += "<div>&nbsp;</div>" & vbNewLine

        ' The heading has a Select Case of its own, separate from the content one below. An item's
        ' heading and its body text can therefore be changed independently.
        Select Case sHelpItem
            ' Only this item gets a heading that differs from its list text; every other item's
            ' heading is the item text as passed.
            Case "Change Prop (CH)"
                ' The abbreviated list text is widened here to the full tool name, which is the
                ' name used in this item's first step and in the note under Object Settings.
                sBodyText += "<div><b>Change Object Properties (CH)</b></div>" & vbNewLine
            ' For an unknown name this still writes a heading: the raw text, or an empty bold div
            ' when the name is "". That heading sits above the prompt written by the last Case
            ' Else in the next Select Case.
            Case Else
                ' The item text is written into the markup as-is.
                sBodyText += "<div><b>" & sHelpItem & "</b></div>" & vbNewLine
        End Select

        ' Together with the blank div written before the heading, this frames the heading with one
        ' empty div above and one below.
        sBodyText += "<div>&nbsp;</div>" & vbNewLine

        ' Every branch below must assign sImageName, using "" when there is no picture. Otherwise
        ' the image from the previous call would be appended.
        Select Case sHelpItem

            ' Each branch writes an optional intro div, then an ordered list for steps or an
            ' unordered list for facts. The picture rows are added after the Select Case, below
            ' the text.
            Case "Align (AL)"
                ' sImagePath ends in a backslash, so the join gives the system path followed by
                ' \Help\Images\PEHelp\align1.png. That same string goes to File.Exists and,
                ' unchanged, into the img src.
                sImageName = sImagePath & "align1.png"
                ' Intro sentences go in a plain div before the list, so the browser does not
                ' number them with the steps.
                sBodyText += "<div>Align (AL) rotates a piece to meet another piece.  It can be used to create collars and facings and to check the shape of curves and other pattern parts that must match.</div>" & vbNewLine
                ' The ol element makes the browser number the steps. Adding or removing an li
                ' renumbers every later step on the page with no other change to the code.
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to align and choose Align (AL) from the Tools  menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the first point on the selected objects.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the second point on the selected objects.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the first point on the target objects.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the second point on the target objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Arc, Circle, Line and Rectangle all describe a rubberbanding preview and offer
            ' CLICK, SNAP or ENTER. Those capitalised words correspond to the Clicking, Snapping
            ' and Direct Distance Entry items.
            Case "Arc (AR)"
                sImageName = sImagePath & "arcs.png"
                sBodyText += "<div>Arc (AR) creates a three point arc when the two end points and a point along the arc are specified.  This object is used to create armscye, neckline, waistline, and other precise curves.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Arc (AR) from the Create menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the start point for the arc.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance to place the end point of the arc.  A rubberbanding arc will appear to guide you in placing the mid point.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance for the arc mid point.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' The list text includes the abbreviation CT, while the intro and steps call the tool
            ' only Calculate and Scale. The Case string has to keep the list text, not the page
            ' wording.
            Case "Calculate and Scale (CT)"
                sImageName = sImagePath & "calcscale.png"
                sBodyText += "<div>Calculate and Scale can be used to scale patterns digitized from photographs to their correct size.  The patterns to scale should contain a calibration square or line of known dimensions prior to taking the digital photograph of the patterns.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to scale and choose the Calculate and Scale command from the Utilities menu.</li>" & vbNewLine
                sBodyText += "<li>Enter the length to scale from such as the measured length of one side of the calibration square or line after tracing the digital photographs.</li>" & vbNewLine
                sBodyText += "<li>Enter the length to scale to such as the original length of one side of the calibration square or the line.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to scale the objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Calculator has the second-longest numbered list. It covers ordinary arithmetic and
            ' both circle conversions in one sequence, so the conversion steps are numbered after
            ' the arithmetic ones.
            Case "Calculator (CA)"
                sImageName = sImagePath & "calculator.png"
                sBodyText += "<div>Calculator provides basic calculator functions for adding, subtracting, multiplying, and dividing as well as calculating the circumference and radius of circles.  The circumference to radius converter can be used to determine the radius necessary to create circles for sleeves, skirts, and flounces with a specific circumference.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>To open the calculator, choose Calculator (CA) from the Utilities menu.</li>" & vbNewLine
                sBodyText += "<li>For adding, subtracting, multiplying and dividing, use as you would any desktop calculator.</li>" & vbNewLine
                sBodyText += "<li>To calculate the radius of a circle when you know the finished circumference, enter the finished circumference on the Calculator key pad.</li>" & vbNewLine
                sBodyText += "<li>Choose to display the radius for a full circle, 1/4 circle, 1/2 circle, or 3/4 circle.</li>" & vbNewLine
                ' The arrow in the button name is written as a hyphen and a greater-than sign. A
                ' lone greater-than sign in HTML text is shown as typed, so no escaping is needed
                ' here.
                sBodyText += "<li>Press the Circ -> Rad button.</li>" & vbNewLine
                sBodyText += "<li>The radius for the circumference will be displayed.</li>" & vbNewLine
                sBodyText += "<li>To calculate the circumference when you know the radius, enter the radius on the Calculator key pad.</li>" & vbNewLine
                sBodyText += "<li>Press the Rad -> Circ button.</li>" & vbNewLine
                sBodyText += "<li>The circumference will be displayed.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' This item has no intro div. The page goes straight from the widened heading to the
            ' numbered steps.
            Case "Change Prop (CH)"
                sImageName = sImagePath & "change.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>To change the color, style, or width of existing objects, select the desired objects to change and choose Change Object Properties (CH) from the Utilities menu.</li>" & vbNewLine
                sBodyText += "<li>Check the box next to each property that you wish to change to enable it.</li>" & vbNewLine
                sBodyText += "<li>Make the desired changes and press Apply.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' "Clicking" and "Snapping" share clicksnap.png and the same opening paragraph, so a
            ' change to one usually belongs in the other.
            Case "Clicking"
                sImageName = sImagePath & "clicksnap.png"
                sBodyText += "<div>There is one concept essential to the successful use of the Pattern Editor:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Clicking is indicated when the program needs input but finding an exact point is not critical.  </li>" & vbNewLine
                sBodyText += "<li>To CLICK, Press down on the LEFT mouse button and then, without dragging the mouse, let up the LEFT mouse button.  </li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine
                sBodyText += "<div></div>" & vbNewLine

            ' The Rectangle and Rotate by Units entries describe direct distance entry in the same
            ' way as this one; keep the wording consistent.
            Case "Circle (CI)"
                sImageName = sImagePath & "circles.png"
                sBodyText += "<div>Circle (CI) draws circles based on a center point and radius.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Circle (CI) from the Create menu.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the center point for the circle. A rubberbanding circle representing the circumference of the circle moves with the cursor. </li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance to place the second point as the radius of the circle.</li>" & vbNewLine
                ' This fourth step restates the ENTER choice of step three as direct distance
                ' entry, the technique explained in full under "Direct Distance Entry".
                sBodyText += "<li>Use Direct Distance Entry by typing the radius on the command line and pressing the Enter key.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Command Line gets only an intro div and no list, so its page is heading, one
            ' paragraph, then the border and picture rows.
            Case "Command Line"
                sImageName = sImagePath & "cmdline.png"
                sBodyText += "<div>Once a command has been selected, instructions for using the command appear on the Command Line below the top toolbar.  The Command Line will guide you through using all of the Pattern Editor commands.  Watch the Command Line for instructions on when to Click and when to Snap.</div>" & vbNewLine

            ' This text is repeated word for word in the first half of "Point Types"; edit both
            ' together.
            Case "Construction Pts (CP)"
                ' cp1.png is used only by this item. "Point Types" shows standardpoints.png, so
                ' the two pages share this text but not the picture.
                sImageName = sImagePath & "cp1.png"
                sBodyText += "<div>Construction points appear as a tiny ""x"" on each object and do not print.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Moving constructions points will change the shape or the location of the object on the screen.</li>" & vbNewLine
                sBodyText += "<li>Construction points cannot be deleted without deleting the object.</li>" & vbNewLine
                sBodyText += "<li>They mark the start point and end point of each line; the start point, mid point, and end point of each arc; the four corners of a rectangle; the mid point of a circle, and one point on the circumference of the circle.</li>" & vbNewLine
                sBodyText += "<li>The display of the Construction Points (CP) can be turned off and on under the Utilities menu.</li>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            ' The Control key behaviour in the last step is the same constraint described under
            ' Keys, Ortho Mode and Trap Angle.
            Case "Copy Objects (CO)"
                sImageName = sImagePath & "copy.png"
                sBodyText += "<div>Copy Objects (CO) makes an exact duplicate of the selected objects.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select one or more objects to copy and choose the Copy Objects (CO) command from the Tools menu or top toolbar.  The Copy Objects box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the number of copies and press Apply.</li>" & vbNewLine
                ' By this text, the offset between the two points is reused for each copy in turn.
                ' With 3 copies and an offset 2 units to the right, the copies land 2, 4 and 6
                ' units from the original.
                sBodyText += "<li>CLICK or SNAP to place the starting point for the offset of each copy.  The distance and angle from this point to the next point will be used as the offset distance and direction for each new copy relative to the previous.  Neither point has to actually be on or even near the objects being copied.  </li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the ending point for the offset of the copies.  Hold the Control key down to place them exactly horizontal or exactly vertical.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Copy Radial (RC)"
                sImageName = sImagePath & "radialcopy.png"
                sBodyText += "<div>Copy Radial (RC) creates one or more copies of selected objects radiating around a center point.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select one or more objects to copy.</li>" & vbNewLine
                sBodyText += "<li>Choose Copy Radial (RC) from the Tools menu.</li>" & vbNewLine
                sBodyText += "<li>Enter the Span Angle for the copies in degrees.</li>" & vbNewLine
                ' Because the count includes the original, entering 4 leaves the original plus
                ' three new copies spread over the span angle.
                sBodyText += "<li>Enter the total number of copies desired including the original.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the copies.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Curve has no intro. Ending it with ESC matches the Escape Key entry under Keys,
            ' which describes Escape as marking the completion of a task.
            Case "Curve (CV)"
                sImageName = sImagePath & "curves.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Curve (CV) from the Create menu.</li>" & vbNewLine
                sBodyText += "<li>CLICK to place the desired points of the curve.</li>" & vbNewLine
                sBodyText += "<li>Press ESC to end the Curve tool.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Dart Transfer (DT)"
                ' Dart Transfer has eleven steps but one picture. sImageName holds a single path,
                ' so each tool page can show at most one picture.
                sImageName = sImagePath & "dt1.png"
                sBodyText += "<div>Dart Transfer (DT) is used to rotate darts to create new styles.  A point for transferring the dart may be placed on the line or arc with Locate Points (LP) prior to beginning the Dart Transfer process.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Determine the point on the line or arc for the new dart opening.  Use Locate Point, if necessary.</li>" & vbNewLine
                sBodyText += "<li>Choose Dart Transfer (DT) from the Design menu or side toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the point for the new dart opening.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the dart point with the right mouse button.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the end of one dart leg.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the end of the other dart leg.</li>" & vbNewLine
                sBodyText += "<li>Select the objects to be rotated to form the new dart and press Ok.</li>" & vbNewLine
                sBodyText += "<li>Enter the percentage of the dart angle to rotate from 1 to 100%.</li>" & vbNewLine
                sBodyText += "<li>Specify whether selected objects should be rotated clockwise or counterclockwise to close the dart.</li>" & vbNewLine
                sBodyText += "<li>Press Apply.  The new dart will be automatically created.</li>" & vbNewLine
                ' This last step sends the reader to the Line (LI) tool to finish the dart, so
                ' that item's steps apply here too.
                sBodyText += "<li>To complete the new dart, choose Line (LI), snap to the dart point, and then snap to the new dart end.  Select and delete the original dart legs if no longer needed.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Delete Invalid Objects (DI)"
                sImageName = sImagePath & "deleteinvalid1.png"
                sBodyText += "<div>Sometimes in the course of drawing or edting objects, invalid objects can be inadvertenly placed on the drawing screen.  These objects will cause issues with zooming and printing.  Delete Invalid Objects (DI) removes objects such as zero-length lines or arcs that cannot be drawn or printed.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Delete Invalid Objects (DI) from the Edit menu to remove any invalid objects.</li>" & vbNewLine
                sBodyText += "<li>Zero-length objects, empty symbols, or blank images will be removed.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Several tools point readers here through the phrase "ENTER a distance".
            Case "Direct Distance Entry"
                ' The intro ends with a colon because it leads straight into the numbered steps
                ' that follow.
                sImageName = sImagePath & "directdistance1.png"
                sBodyText += "<div>Direct distance entry allows you to draw, edit, and move objects to exact dimensions or locations.  To draw a line of a specific length using direct distance entry:</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Line (LI) from the Create menu and CLICK or SNAP to place the first point.</li>" & vbNewLine
                sBodyText += "<li>Drag the mouse in the direction to draw the line.</li>" & vbNewLine
                sBodyText += "<li>On the keyboard, type the desired length of the line and press the ENTER key.  The length entered will appear on the command line and the line will be drawn the specified length.</li>" & vbNewLine
                sBodyText += "<li>Direct distance entry will work the same way for moving objects specific distances.</li>" & vbNewLine
                sBodyText += "<li>Watch the Command Line for direct distance entry prompts in other tools.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Grouping is a step inside this procedure, and the grouping tool itself is described
            ' under the "Group (Ctrl G)" item.
            Case "Fill Symbol"
                sImageName = sImagePath & "fill.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>To fill a symbol with color, select the objects that comprise the symbol.  It must be a closed boundary with no internal objects.</li>" & vbNewLine
                sBodyText += "<li>Choose Group Objects (GP) to create the symbol.</li>" & vbNewLine
                sBodyText += "<li>Select the symbol just created and choose Fill Symbol from the Utilities menu.</li>" & vbNewLine
                sBodyText += "<li>Select the desired color and press Apply.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Flip Horizontal and Flip Vertical are built from the same pattern with the axis
            ' wording swapped. Each has its own picture, fliph.png and flipv.png.
            Case "Flip Horizontal (FH)"
                sImageName = sImagePath & "fliph.png"
                sBodyText += "<div>Flip Horizontal (FH) changes the orientation of objects right side up or upside down around a horizontal axis.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to be flipped.</li>" & vbNewLine
                sBodyText += "<li>Choose Flip Horizontal (FH) from the Tools menu or the top toolbar.  The objects will be flipped up side down or right side up around horizontal axis.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Flip Vertical (FV)"
                sImageName = sImagePath & "flipv.png"
                sBodyText += "<div>Flip Vertical (FV) changes the orientation of objects from left to right or right to left around a vertical axis.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to be flipped.  </li>" & vbNewLine
                sBodyText += "<li>Choose Flip Vertical (FV) from the Tools menu or the top toolbar.  The objects will be flipped left to right or right to left around a vertical axis.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Grid"
                ' All grid actions (creating, changing, toggling and deleting) are steps in one
                ' list, and each is reached from the Utilities menu.
                sImageName = sImagePath & "grid.png"
                sBodyText += "<div>To display or change the size of the grid, choose Set Grid from the Utilities menu.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Enter the desired number of rows and columns for the grid.</li>" & vbNewLine
                sBodyText += "<li>Enter the desired height and width of each grid cell.</li>" & vbNewLine
                sBodyText += "<li>Select the desired grid color.  </li>" & vbNewLine
                sBodyText += "<li>Press Apply to create the new grid.</li>" & vbNewLine
                sBodyText += "<li>Use Set Grid to add and delete rows and columns from the grid or to change color.</li>" & vbNewLine
                sBodyText += "<li>To toggle the display of the grid, choose View Grid from the Utilities menu.</li>" & vbNewLine
                sBodyText += "<li>To delete the grid, choose Delete Grid from the Utilities menu.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Group and Ungroup use the same picture, groupobjects.png.
            Case "Group (Ctrl G)"
                sImageName = sImagePath & "groupobjects.png"
                ' The doubled quotes around blocks are Visual Basic escapes. They appear in the
                ' page as ordinary quotation marks.
                sBodyText += "<div>Group Objects (CTRL G) ""blocks"" groups of objects so they act as one object. Group Objects also prepares patterns so they can be moved around on the Print screen as a single unit to increase printing efficiency.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to be grouped.</li>" & vbNewLine
                sBodyText += "<li>Choose Group Objects (CTRL G) from the Utilities menu or top toolbar. </li>" & vbNewLine
                sBodyText += "<li>The selected objects will be grouped and can be moved around on the screen as one unit.</li>" & vbNewLine
                sBodyText += "<li>The construction points will disappear when the pattern has been grouped successfully.</li>" & vbNewLine
                sBodyText += "<li>Grouped objects cannot be edited into other shapes. Objects must be ungrouped before they can be edited.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Intersect (IN)"
                sImageName = sImagePath & "intersect.png"
                sBodyText += "<div>Intersect (IN) lengthens or shortens objects to meet other objects.  The Intersect (IN) command only functions on lines and arcs.  Intersect is useful for cleaning up areas of the pattern where lines cross but are supposed to end in a point or a T-shaped intersection.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Intersect (IN) command from the Tools menu or the top toolbar. </li>" & vbNewLine
                sBodyText += "<li>CLICK on the object to be trimmed or extended.   CLICK directly on the object and not on a construction point.  The side of the object clicked will be the side of the object retained after Intersect.  </li>" & vbNewLine
                sBodyText += "<li>CLICK on the object to trim or extend to. </li>" & vbNewLine
                sBodyText += "<li>The first object will be trimmed or extended to the second object.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                ' The NOTE sits outside the list so it is not numbered. The spacer div after it
                ' separates it from the green border row the picture helper adds next.
                sBodyText += "<div><b>NOTE: </b> Intersect does not function with the Parabola or Curve objects.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine

            ' This page refers the reader to "Touch Screen Mode", which refers back here. Both
            ' item names must stay available in the caller's list.
            Case "Keys"
                ' This page's picture is shiftkey.png, although the list covers six keys. The bold
                ' heading says "Keys" and the first div repeats the fuller name as plain text.
                sImageName = sImagePath & "shiftkey.png"
                sBodyText += "<div>Special Keys</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div><b>NOTE: </b> See also the Help section on Touch Screen Mode.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li><b>Space Bar:</b>  To speed the editing process, press the Space Bar to repeat the last command.</li>" & vbNewLine
                sBodyText += "<li><b>Escape Key:</b>  Press the Escape key to indicate completion of a task or to abort a command.</li>" & vbNewLine
                sBodyText += "<li><b>Delete Key:</b>  Select objects to be erased and press the Delete key to remove them from the drawing.</li>" & vbNewLine
                sBodyText += "<li><b>Shift Key:</b>  Hold the Shift key down to select or deselect objects by CLICKING on them one at a time.  Objects will turn red as they become selected.</li>" & vbNewLine
                sBodyText += "<li><b>Alt Key:</b>  Hold the Alt key down and click and drag with the left mouse button to pan the screen.</li>" & vbNewLine
                ' This entry repeats the Ortho Mode and Trap Angle wording almost word for word,
                ' including the four trap angles 0, 90, 180 and 270 degrees.
                sBodyText += "<li><b>Control Key:</b>  Hold the Control key down to draw a perfectly straight line.  The Control key constrains the cursor to move orthogonally (exactly horizontal or exactly vertical).  This is also referred to as ""Ortho"" mode.  In addition, you can use the built in ""trap angle"" to draw orthogonal lines.  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            Case "Line (LI)"
                ' Line has no intro div. Its three steps are the base pattern that Direct Distance
                ' Entry builds on.
                sImageName = sImagePath & "lines.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Line (LI) from the Create menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the first point.  A rubberbanding line will appear.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance for the second point.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Locate Mid Point (LM)"
                ' Locate Mid Point and Locate Points both place standard points, as the Point (PO)
                ' and Point Types lists state.
                sImageName = sImagePath & "locatemidpoint.png"
                sBodyText += "<div>Locate Mid Point (LM) places a point at the mid point of a selected line or arc.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the object on which to locate the point.</li>" & vbNewLine
                sBodyText += "<li>Choose the Locate Mid Point (LM) command from the Tools menu or top toolbar. A point will be placed at the mid point of the line or arc.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Locate Points (LP)"
                ' Single-point and multiple-point placement are separate steps in one numbered
                ' list, so the reader follows only the step that applies.
                sImageName = sImagePath & "locate.png"
                sBodyText += "<div>Locate Points (LP) allows precise placement of a point on a line or arc.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the object on which to locate the point and choose Locate Points (LP) from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the end of the object to measure from. The Locate Points box will appear.</li>" & vbNewLine
                sBodyText += "<li>Choose to locate a single point or multiple points in the Locate Points box.</li>" & vbNewLine
                sBodyText += "<li>If placing a single point, enter the distance for placement of the point. </li>" & vbNewLine
                sBodyText += "<li>If placing multiple points, select Multiple Points, enter the desired number of points and press the Apply button.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' Only the Command Line method is described here. The other three methods named in the
            ' intro have their own items below (Measure Distance, Measure Angle, Tape Measure).
            Case "Measure"
                ' The four measure pictures are assigned as measure1 to Measure, measure2 to
                ' Measure Angle, measure3 to Tape Measure and measure4 to Measure Distance. Check
                ' that mapping when replacing one.
                sImageName = sImagePath & "measure1.png"
                sBodyText += "<div>The Pattern Editor provides four methods for measuring objects: the Command Line, Measure Distance (MS), Measure Angle (MA), and Tape Measure (TM). </div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>The Command Line is the fastest way to measure.  Select one or more objects by CLICKING on them or dragging a selection window around them. Hold the Shift key down to select multiple objects. The lengths of all of the selected objects will be displayed on the command line.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine

            Case "Measure Angle (MA)"
                sImageName = sImagePath & "measure2.png"
                sBodyText += "<div>Measure Angle (MA) determines the angle between two lines and reports the result.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Measure Angle (MA) command from the Measure menu or side toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the vertex of the angle (point where two lines intersect or meet at a point; often the point of a dart.)  A rubberbanding line connects the starting point to the current cursor location.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the first end point.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the second end point.</li>" & vbNewLine
                sBodyText += "<li>The angle is displayed in the Measure Angle docker.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Measure Distance (MS)"
                sImageName = sImagePath & "measure4.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Measure Distance from the Measures menu.</li>" & vbNewLine
                sBodyText += "<li>SNAP to each point to measure.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Mirror (MI)"
                ' Both the first and the last step state that the tool deletes the mirror line.
                ' Placing a temporary line first is part of the procedure.
                sImageName = sImagePath & "mirror.png"
                sBodyText += "<div>Mirror (MI) creates a mirror image copy of selected objects. The original selection is retained. Use the Mirror command to save time in drawing symmetrical objects (a pocket, a bodice back, etc.). Simply draw one side of the object, then make a mirror copy to create the other side.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to be mirrored. Place a line about which to mirror the objects, if one is not already in the desired location. The mirror line will be deleted upon finishing the tool.</li>" & vbNewLine
                sBodyText += "<li>Choose the Mirror (MI) command from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the mirror line. The selection will be ""mirrored"" about the line and the mirror line will be deleted. The mirrored image will be the same distance away from the mirror line as the original objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Move Dart Point (MD)"
                ' This is one of the Design menu tools, together with Dart Transfer, Slash/Pivot
                ' and Slash/Spread, each of which has its own item.
                sImageName = sImagePath & "movedartpoint.png"
                sBodyText += "<div>Move Dart Point (MD) relocates the dart end point away from the apex of the bust point . This changes a working dart into a design dart. Dart ends must be closed before using Move Dart Point. (See True Dart.)</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Move Dart Point (MD) command from the Design menu or side toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the center line of the dart to change.</li>" & vbNewLine
                sBodyText += "<li>CLICK on one dart leg.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the other dart leg. </li>" & vbNewLine
                sBodyText += "<li>SNAP to the dart point. The Move Dart Point box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the distance to move the dart point away from the original point and press Apply.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Move Objects"
                ' Move Objects has no intro and no tool abbreviation in its list text, unlike most
                ' tool items.
                sImageName = sImagePath & "moveobjects.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>To move objects, select the objects to move.</li>" & vbNewLine
                sBodyText += "<li>The cursor style will change to look like four arrows pointing in opposite directions as the cursor moves over the selected objects.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to a point on any of the objects.</li>" & vbNewLine
                sBodyText += "<li>Drag the mouse in the direction to move the selected objects.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance to move the objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Move Point (MP)"
                ' This item writes two numbered lists. Each starts again from 1, and a short div
                ' before each says which case it covers.
                sImageName = sImagePath & "mp1.png"
                sBodyText += "<div>Move Point (MP) moves a point on an object to a new location changing the size or shape of the objects that are defined by that point.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>To move one point on one object:</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the object containing the point to be moved.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the point to be moved.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP or ENTER a distance to set the point in the new location.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                sBodyText += "<div>To move a point shared by two or more objects:</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the point shared by two or more objects to be moved.</li>" & vbNewLine
                ' The "step 2" named here is this second list's SNAP step, because the browser
                ' restarts numbering at 1 for each ol.
                sBodyText += "<li>After the points are selected, all objects with points at the location defined in step 2 will drag with the cursor to provide a dynamic preview of the objects.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance to set the points in a new location. The point is moved to the new location and the size and/or shape of the selected objects are changed.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Object Settings"
                ' These are settings for new objects. The note after the list sends readers to the
                ' item that changes existing objects.
                sImageName = sImagePath & "objectsettings.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>To set the color, style and width of all objects, choose Object Settings from the Utilities menu or select the desired setting to change the from the status bar at the bottom of the screen.</li>" & vbNewLine
                sBodyText += "<li>Select the desired color from the color picker.</li>" & vbNewLine
                sBodyText += "<li>Select the desired style (solid, dashed, etc.) and width and press Apply.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                ' "Change Object Properties" here refers to the "Change Prop (CH)" item.
                sBodyText += "<div><b>NOTE: </b> These settings only affect new objects placed in the drawing.  See Change Object Properties below to change existing objects.</div>" & vbNewLine

            Case "Offset (OF)"
                ' The intro mentions repeating with the spacebar, and the last step repeats that,
                ' matching the Space Bar entry under Keys.
                sImageName = sImagePath & "offset.png"
                sBodyText += "<div>Offset (OF) creates a parallel matching line or arc at a fixed distance from a selected object. The new object can be drawn on either side of the original and will be of the same object type (line or arc) as the original. Use the Offset (OF) command to create facings and add seam allowances. Press the spacebar to repeat the Offset command.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Offset (OF) from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>Enter the desired offset distance and press Apply.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the object to offset.</li>" & vbNewLine
                sBodyText += "<li>Move the mouse to se a preview of the offset object.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the side to place the offset object.</li>" & vbNewLine
                sBodyText += "<li>Press Apply or Space Bar to repeat Offset.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Open Files (Ctrl O)"
                ' Open and Merge are both explained under this one item. Its list text names only
                ' Open with its shortcut.
                sImageName = sImagePath & "openfile.png"
                sBodyText += "<div>To open existing Pattern Editor files, choose Open (CTRL O) or Merge (FM) from the File menu.  The Open command clears the current drawing window before opening the selected file.  The Merge command retains the objects in the current drawing and adds the selected file to existing objects.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>If necessary, change the path and drive to locate the file you wish to open and then select the desired file to open.  A preview will appear in the preview window.</li>" & vbNewLine
                ' Doubled quotes again produce literal quotation marks, here around the check box
                ' label.
                sBodyText += "<li>Uncheck the ""Ungroup All Patterns"" box if you do not wish to ungroup the patterns when they are opened onto the Pattern Editor drawing screen.</li>" & vbNewLine
                sBodyText += "<li>Select the file name from the list box and press Open.  The dialog box closes and the selected file opens.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' "Ortho Mode" and "Trap Angle" share orthomode.png and describe the same behaviour;
            ' keep them in step.
            Case "Ortho Mode"
                sImageName = sImagePath & "orthomode.png"
                sBodyText += "<div>Ortho Mode is the ability to draw a line exactly horizontal or exactly vertical.  Hold the Control key down to draw a perfectly straight line.  The Control key constrains the cursor to move orthogonally (exactly horizontal or exactly vertical).  In addition, you can use the built in ""trap angle"" to draw orthogonal lines.  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</div>" & vbNewLine

            Case "Parabola (PB)"
                ' Parabola has no intro. Its note names Offset (OF), and the Intersect page
                ' carries a similar note about parabolas.
                sImageName = sImagePath & "parabola.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Parabola from the Create menu.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the first point of the parabola.</li>" & vbNewLine
                sBodyText += "<li>Drag the mouse and CLICK to place the second point of the parabola.</li>" & vbNewLine
                sBodyText += "<li>Drag the mouse to shape the parabola as desired and CLICK to complete the parabola.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                sBodyText += "<div><b>NOTE: </b> Some tools such as Offset (OF) do not function with the parabola.</div>" & vbNewLine

            Case "Place Symbol (PS)"
                ' With thirteen steps, this is the longest numbered list among the tool items.
                sImageName = sImagePath & "placesymbol.png"
                sBodyText += "<div>Place Symbol is used to add pattern marking symbols such as buttonholes, Place on Fold lines and grainlines.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Place Symbol from the Symbols menu.  The Place Symbols box will appear.</li>" & vbNewLine
                sBodyText += "<li>Select the desired symbol from the list box.</li>" & vbNewLine
                sBodyText += "<li>Enter the Length or Diameter if applicable.  Enter the number of copies.  Set the offset distance if the number of copies is greater than 1.  Set the direction either horizontal or vertical.</li>" & vbNewLine
                sBodyText += "<li>Press the Place button and position the symbol on the screen and CLICK or SNAP the symbol into place.</li>" & vbNewLine
                sBodyText += "<li>You can add multiple copies of the same symbol by repeatedly pressing the Place button.</li>" & vbNewLine
                sBodyText += "<li>To change the orientation or scale, select the symbol and choose a tool on the Place Symbols docker.</li>" & vbNewLine
                sBodyText += "<li>To rotate the symbol 90 degrees, press the Rotate button.</li>" & vbNewLine
                sBodyText += "<li>To flip the symbol up-side down or right-side-up, press one of the Flip buttons.</li>" & vbNewLine
                sBodyText += "<li>To tilt the symbol one degree at a time, press the Tilt + or Tilt - buttons.</li>" & vbNewLine
                sBodyText += "<li>To change the size of the symbol, enter new horizontal and vertical percentage values in the boxes and press the Scale button.  For example, to double the size, enter 50 in the horizontal and vertical boxes, choose Grow, and press Scale.  The horizontal and vertical values do not have to be the same.</li>" & vbNewLine
                sBodyText += "<li>To align the symbol to another object, press the Align button.  This works in the same manner as the Align command under the Tools menu.</li>" & vbNewLine
                sBodyText += "<li>When finished placing and adjusting symbols, close the Place Symbols box.</li>" & vbNewLine
                sBodyText += "<li>To delete a symbol from the drop down box, press the Delete Symbol button.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            ' "Point (PO)" and "Point Types" both use standardpoints.png. The standard-points list
            ' below is repeated in "Point Types".
            Case "Point (PO)"
                sImageName = sImagePath & "standardpoints.png"
                ' These four facts are repeated as the second list of "Point Types". The two
                ' copies must be edited together.
                sBodyText += "<div>Standard Points are actual objects drawn and placed on the screen to mark exact locations.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Choose Point (PO) from the Create menu to draw standard points.</li>" & vbNewLine
                sBodyText += "<li>Just like the lines, arcs, circles, and rectangles, standard points can be moved separately and deleted.</li>" & vbNewLine
                sBodyText += "<li>Standard points will appear as a small cross shape and can be printed and plotted.</li>" & vbNewLine
                sBodyText += "<li>The Locate Points and Locate Mid Point tools place standard points on the screen.</li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            ' The first list in this item repeats "Construction Pts (CP)", and the second repeats
            ' "Point (PO)".
            Case "Point Types"
                sImageName = sImagePath & "standardpoints.png"
                ' This intro names the two point types. The two lists below follow in that order.
                sBodyText += "<div>The Pattern Editor uses two different point types to aid in the editing process: Construction Points and Standard Points.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>Construction points appear as a tiny ""x"" on each object and do not print.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Moving constructions points will change the shape or the location of the object on the screen.</li>" & vbNewLine
                sBodyText += "<li>Construction points cannot be deleted without deleting the object.</li>" & vbNewLine
                sBodyText += "<li>They mark the start point and end point of each line; the start point, mid point, and end point of each arc; the four corners of a rectangle; the mid point of a circle, and one point on the circumference of the circle.</li>" & vbNewLine
                ' This line differs from its twin in "Construction Pts (CP)" only in naming the
                ' display as construction points rather than Construction Points (CP). The rest of
                ' the list is identical.
                sBodyText += "<li>The display of the construction points can be turned off and on under the Utilities menu.</li>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine
                sBodyText += "<div>Standard Points are actual objects drawn and placed on the screen to mark exact locations.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Choose Point (PO) from the Create menu to draw standard points.</li>" & vbNewLine
                sBodyText += "<li>Just like the lines, arcs, circles, and rectangles, standard points can be moved separately and deleted.</li>" & vbNewLine
                sBodyText += "<li>Standard points will appear as a small cross shape and can be printed and plotted.</li>" & vbNewLine
                sBodyText += "<li>The Locate Points and Locate Mid Point tools place standard points on the screen.</li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            ' This page only points to the User's Guide. The full print instructions are built by
            ' GeneratePrintScreenHelpHTML.
            Case "Print (FP)"
                sImageName = sImagePath & "print.png"
                sBodyText += "<div>Choose Print (FP) from the File menu.  See the User's Guide for details on using the PatternMaster print screen.</div>" & vbNewLine

            Case "Rectangle (RE)"
                ' Rectangle has no intro. The div after the list explains the two ways of entering
                ' the opposite corner.
                sImageName = sImagePath & "rectangles.png"
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Rectangle (RE) from the Create menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place the first corner of the rectangle.</li>" & vbNewLine
                sBodyText += "<li>Drag the mouse up and to the right.  A rubberbanding rectangle will appear to guide you in placing the opposite corner.</li>" & vbNewLine
                sBodyText += "<li>CLICK, SNAP, or ENTER a distance to place the opposite corner of the rectangle.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                ' Worked example from the text: entering 5,8 gives 5 units wide and 8 units high,
                ' in whichever working unit (inches or centimetres) is active.
                sBodyText += "<div>You can enter the diagonal distance from the first point to the opposite diagonal corner or enter the width (first) and height (second) for the rectangle.  Example: 5,8 will create a rectangle that is 5 units (ins or cms) wide and 8 units (ins or cms) high.</div>" & vbNewLine

            Case "Reprint Files"
                ' Like Print (FP), this defers to the User's Guide and adds only a picture.
                sImageName = sImagePath & "reprint.png"
                sBodyText += "<div>Choose Reprint from the File menu.  Select the previous print layout to reprint.  See the User's Guide for details on using the PatternMaster print screen.</div>" & vbNewLine

            Case "Rotate (RO)"
                ' Rotate, Rotate by Angle and Rotate by Units each have their own page. This one
                ' names the other two as the precise options.
                sImageName = sImagePath & "rotate.png"
                sBodyText += "<div>Rotate (RO) provides a free hand method for rotating.  For precision rotation, choose Rotate by Angle (RA) or Rotate by Units (RU).</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to rotate.</li>" & vbNewLine
                sBodyText += "<li>Choose Rotate (RO) from the Tools menu.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the pivot point.</li>" & vbNewLine
                sBodyText += "<li>Move the mouse to rotate the objects.</li>" & vbNewLine
                sBodyText += "<li>CLICK to place the objects in the desired location.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Rotate by Angle (RA)"
                sImageName = sImagePath & "rotatebyangle.png"
                sBodyText += "<div>Rotate by Angle (RA) rotates selected objects around a pivot point. The angle of rotation is defined by entering the degrees to rotate.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to rotate.</li>" & vbNewLine
                sBodyText += "<li>Choose the Rotate by Angle (RA) command from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to set the pivot point. The Rotate by Angle box will appear.</li>" & vbNewLine
                ' The sign convention given to the reader is that +90 turns objects a quarter turn
                ' counterclockwise and -90 a quarter turn clockwise.
                sBodyText += "<li>Set the rotation angle to the desired degrees. A positive number will rotate COUNTER clockwise and a negative number will rotate CLOCKWISE.</li>" & vbNewLine
                sBodyText += "<li>Press Apply and the objects will rotate.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Rotate by Units (RU)"
                sImageName = sImagePath & "rotatebyunits.png"
                ' Here the rotation is given as a distance in working units, not degrees. The axis
                ' line picked in the steps sets what that distance is measured against.
                sBodyText += "<div>Rotate by Units (RU) rotates selected objects around a pivot point. The angle of rotation is defined by entering the distance to rotate in the default working units (inches or centimeters). The objects will rotate on the pivot point of a defined line.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to rotate and choose Rotate by Units (RU) from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to set the pivot point.</li>" & vbNewLine
                ' The apostrophe in "rotation’s" is a non-ASCII character. It shows correctly only
                ' because the file is written as UTF-8 and the page declares utf-8.
                sBodyText += "<li>CLICK or SNAP to select a point as the other end of the rotation’s axis line. The Rotate by Units box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the desired distance to rotate.</li>" & vbNewLine
                sBodyText += "<li>Set the rotation direction for the objects to CLOCKWISE or COUNTER clockwise.</li>" & vbNewLine
                sBodyText += "<li>Press Apply and the objects will rotate.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Save File As (FA)"
                ' This file name is in mixed case, unlike the other images. On Windows,
                ' File.Exists does not care about case, but the exact name is still written into
                ' the src attribute.
                sImageName = sImagePath & "SaveAs.png"
                ' Save As and Save are both explained here. The Save item further down repeats
                ' only the second sentence.
                sBodyText += "<div>Save As (FA) saves the current drawing under a new file name and renames the current drawing to that name.  Save (CTRL S) saves the current drawing to the current name.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Save As (FA) command from the File menu.  A dialog box appears with a list of existing drawings displayed in the current path.</li>" & vbNewLine
                sBodyText += "<li>Browse to the desired location to save the file.</li>" & vbNewLine
                sBodyText += "<li>Select the file type - Vector File (LAS) or Raster File (BMP, JPG, or PNG).  Please note that files saved as raster files cannot be edited in the Pattern Editor.  Raster files can be edited in programs such as Paint.</li>" & vbNewLine
                sBodyText += "<li>Type a file name in the File Name box and press Save.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Save File (Ctrl S)"
                ' An empty name means no picture rows at all, not even the green border.
                sImageName = ""
                ' The page for Save is heading plus one sentence, with no list and no picture
                ' rows.
                sBodyText += "<div>Save (CTRL S) saves the current drawing to the current name overwriting the existing file.</div>" & vbNewLine

            Case "Scale (SZ)"
                ' Scale takes percentages, while Calculate and Scale takes two lengths. The two
                ' items describe different ways to resize.
                sImageName = sImagePath & "scale.png"
                sBodyText += "<div>Scale (SZ) changes the height or width (or both) of selected objects by the percentages entered.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the objects to scale and choose the Scale (SZ) command from the Tools menu.</li>" & vbNewLine
                sBodyText += "<li>Enter the horizontal (width) percentage and vertical (height) percentage as desired.  Choose Shrink or Grow and select to scale proportionally, as desired.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to scale the objects.</li>" & vbNewLine
                ' By this text, shrinking 5% in both directions turns a 10 by 20 unit object into
                ' 9.5 by 19 units.
                sBodyText += "<li>For instance, to shrink objects 5% in both directions, enter 5 for the horizontal and vertical directions and choose Shrink.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Scissors (BR)"
                ' Scissors and Segment both break lines and arcs. Scissors makes one break at a
                ' chosen point, and Segment makes several equal pieces.
                sImageName = sImagePath & "scissors.png"
                sBodyText += "<div>Scissors (BR) breaks one object into two objects.  The Scissors (BR) tool only works on lines and arcs.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Locate a point on the object where the break is to occur if there is not a construction point at the desired location.</li>" & vbNewLine
                sBodyText += "<li>Choose the Scissors (BR) command from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the object to be cut.</li>" & vbNewLine
                ' Both snaps go to the same point placed in the first step. That point is where
                ' the object is split in two.
                sBodyText += "<li>SNAP twice to the point placed on the object to cut it at that point.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Segment (SG)"
                ' By these steps, entering 3 splits one line into three lines.
                sImageName = sImagePath & "segment.png"
                sBodyText += "<div>Segment (SG) can be used to break a line or arc into two or more lines or arcs.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the line or arc to segment.</li>" & vbNewLine
                sBodyText += "<li>Choose the Segment (SG) command from the Tools menu or top toolbar. The Segment Objects box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the number of segments to create.</li>" & vbNewLine
                sBodyText += "<li>Press the Apply button.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                ' This NOTE is a plain div without the bold NOTE label used in other items.
                sBodyText += "<div>NOTE: Segment can be used prior to launching the Slash/Spread or Slash/Pivot tools for repeat slashing. To see the breaks, turn Construction Points (CP) on in the Utilities menu.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine

            Case "Select Objects"
                ' The three selection commands in the list, plus the Selection Arrow, are all
                ' reached from the Edit menu or side toolbar, as the intro says.
                sImageName = sImagePath & "selectwindow.png"
                sBodyText += "<div>To edit objects, they must first be selected.  Selecting the correct objects is critical to obtaining the desired results. Selection commands are found on the Edit menu or side toolbar.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>The Selection Arrow is the default mode for the Pattern Editor.  Select objects one at a time by CLICKING on them with the LEFT mouse button or several at once by dragging a selection window around a group of objects.  When the objects are selected, they will change to the color RED.</li>" & vbNewLine
                sBodyText += "<li>Select All (SA) selects all visible objects in the drawing.</li>" & vbNewLine
                sBodyText += "<li>Select Crossing (SC) selects all visible objects inside or touching a user-drawn rectangle.</li>" & vbNewLine
                sBodyText += "<li>Select by Color selects all objects the same color as the first selected object.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                sBodyText += "<div>It is sometimes easier to select a larger set of objects and then deselect unwanted objects than it is to avoid selecting unwanted objects in the first place.   Use the Shift key and click with the left mouse button to build selection sets. To deselect objects, hold down the Shift key and click on the object with the Left mouse button.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine

            Case "Slash/Pivot (SV)"
                ' Slash/Pivot and Slash/Spread share the slash-line paragraph and a similar NOTE,
                ' so a wording change to one usually belongs in the other.
                sImageName = sImagePath & "slashpivot.png"
                sBodyText += "<div>Slash/Pivot (SV) is used to create styles where a section of a pattern is rotated around a pivot point, such as for an A-line skirt. This tool assumes that the slash lines have been drawn prior to launching the tool.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>Draw the slash line using Snap Midpoint (SM) or Snap Object (SO) to attach the new line to existing lines or use the Intersect (IN) command to trim or extend the slash line.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Slash/Pivot (SV) command from the Design menu or side toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the point that will be used as the pivot point.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the other end of the pivot line. The Select Objects box appears.</li>" & vbNewLine
                sBodyText += "<li>Select the objects to pivot and press the Ok button. The Slash/Pivot box appears.</li>" & vbNewLine
                sBodyText += "<li>Enter the amount to pivot.</li>" & vbNewLine
                sBodyText += "<li>Choose the direction to pivot the selected objects. Use the option buttons to select CLOCKWISE or COUNTER clockwise.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to pivot the selected objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                sBodyText += "<div><b>NOTE: </b> Objects will fail to break if the slash line does not directly touch the objects to be ""slashed"". Objects can also be broken with the Scissors (BR) or Segment (SG) commands prior to entering the Slash/Pivot process to ensure the correct lines will pivot.</div>" & vbNewLine

            Case "Slash/Spread (SS)"
                sImageName = sImagePath & "slashspread.png"
                sBodyText += "<div>Slash/Spread (SS) aids in the creation of yokes, gathered skirts, and pleats. This tool assumes that the slash lines have been drawn prior to launching the tool.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>Draw the slash line using Snap Midpoint (SM) or Snap Object (SO) to attach the new line to existing lines or use the Intersect (IN) command to trim or extend the slash line.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose the Slash/Spread (SS) command from the Design menu or the side toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK on the slash line. The Select Objects box will appear.</li>" & vbNewLine
                sBodyText += "<li>Select the objects to move and press the Ok button. The Slash/Spread box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the amount to spread.</li>" & vbNewLine
                sBodyText += "<li>Choose the direction to move the selected objects. Use the option buttons to select up, down, right, or left.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to spread the selected objects.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine
                sBodyText += "<div><b>NOTE: </b> Objects will fail to break if the slash line does not directly touch the objects to be ""slashed"". If objects fail to break, use the Scissors (BR) command in the Tools menu to break the objects. Objects can also be broken with the Scissors (BR) or Segment (SG) commands prior to entering the Slash/Spread process to ensure that the correct lines will spread.</div>" & vbNewLine

            Case "Snapping"
                sImageName = sImagePath & "clicksnap.png"
                sBodyText += "<div>There is one concept essential to the successful use of the Pattern Editor:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Snapping is indicated when an exact location or point is required to execute the command.</li>" & vbNewLine
                sBodyText += "<li>To SNAP, move the cursor near the object or point and press down on the RIGHT mouse button and then let up the RIGHT mouse button.  The right mouse button has been programmed with the Snap to Nearest Point command.</li>" & vbNewLine
                sBodyText += "<li>Watch the Command Line for instructions on when to Click and when to Snap.</li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            Case "Specification (SK)"
                ' Specification, like Text, has a height field in its steps, since both place text
                ' on the drawing.
                sImageName = sImagePath & "specification.png"
                sBodyText += "<div>Specification (SK) is used to measure and add dimensions to objects.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Specification (SK) from the Create menu.</li>" & vbNewLine
                sBodyText += "<li>SNAP to one end point of the object and SNAP to the other end point of the object.</li>" & vbNewLine
                sBodyText += "<li>Change the measurement text, if desired.</li>" & vbNewLine
                sBodyText += "<li>Enter the desired text height.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to add the specification.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Square Line (SQ)"
                ' Square Line works from an end point, and the Flip step switches the new line to
                ' the other side of the selected object.
                sImageName = sImagePath & "squareline.png"
                sBodyText += "<div>Square Line (SQ) draws a line perpendicular to an existing line or arc at the end point selected.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the line or arc to square.</li>" & vbNewLine
                sBodyText += "<li>Choose Square Line (SQ) from the Tools menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>SNAP to the end point of the line from which to square the new line. The Square Line box will appear.</li>" & vbNewLine
                sBodyText += "<li>Enter the length of the squared line from the point selected in step 2.</li>" & vbNewLine
                sBodyText += "<li>Press Apply to draw the squared line.</li>" & vbNewLine
                sBodyText += "<li>Press Flip to change the direction of the squared line.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Tape Measure (TM)"
                ' The 1 and 2 buttons keep two separate totals, so two sets of objects can be
                ' compared, for example two seam lines that must match.
                sImageName = sImagePath & "measure3.png"
                sBodyText += "<div>Choose Tape Measure (TM) from the Measure menu or side toolbar.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select one or more objects and press the 1 button. Hold the Shift Key down to select multiple objects.</li>" & vbNewLine
                sBodyText += "<li>Lengths of each object will be added together and the total displayed next to the 1 button.</li>" & vbNewLine
                sBodyText += "<li>Select another set of objects and press the 2 button. The total length will be displayed.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Touch Screen Mode"
                ' This page and the Keys page name each other. The toolbars described here
                ' duplicate the keys listed there.
                sImageName = sImagePath & "touchscreenmode.png"
                sBodyText += "<div>Touch screen mode displays two toolbars that duplicate the Special Keys and the Number Pad.  These toolbars can be used with a touch screen without having to display a virtual keyboard.  To toggle Touch Screen mode on, select it in the Utilities menu.  The Enter, Escape, Shift, Delete, and Pan keys and the Space Bar can be found on one of the toolbars displayed.  A number pad for direct distance entry is displayed on the other toolbar.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div><b>NOTE: </b> See also the Help section on Keys.</div>" & vbNewLine

            Case "Trap Angle"
                sImageName = sImagePath & "orthomode.png"
                sBodyText += "<div>The trap angle is a built in function to aid in drawing exactly horizontal or exactly vertical lines (also known as Ortho Mode).  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.  You can also hold the Control key down to constrain the cursor to Ortho Mode.</div>" & vbNewLine

            Case "Text (TE)"
                ' Text has seven steps covering placing, editing, importing and pasting text, all
                ' through the one Text Editor.
                sImageName = sImagePath & "text.png"
                sBodyText += "<div>Text (TE) is used to add labels or notes to a drawing.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Choose Text (TE) from the Create menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>CLICK or SNAP to place a starting point for the text and the Text Editor appears.</li>" & vbNewLine
                sBodyText += "<li>Set the font, text height, rotation and color as desired and type the text.  To create multiple lines of text, press the Enter key at the end of each line and press Apply to place the text.</li>" & vbNewLine
                sBodyText += "<li>To change text already placed, select the text and choose the Text (TE) command.  The text will appear in the Text Editor.</li>" & vbNewLine
                sBodyText += "<li>To import text from a Notepad text file, press the Import button.  Browse to the desired text file to open it.</li>" & vbNewLine
                sBodyText += "<li>To paste text from the Windows clipboard, place the cursor in the text box and press the Paste button</li>" & vbNewLine
                sBodyText += "<li>Check the box to set the current text properties as the default text properties, if desired.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Undo (Ctrl Z)"
                ' As with Save, no picture rows are written for this item.
                sImageName = ""
                sBodyText += "<div>Undo reverses the last drawing or editing operation performed by a tool. Used repeatedly, it will continue to reverse operations in the opposite order drawn until the last save operation.</div>" & vbNewLine
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>To reverse the last operation performed, press the Undo button on the top toolbar or choose Undo (Ctrl Z) from the Edit menu. The last operation is undone; a drawn object will disappear, an erased object will reappear, etc.</div>" & vbNewLine

            Case "Ungroup (Ctrl U)"
                sImageName = sImagePath & "groupobjects.png"
                sBodyText += "<div>UnGroup Objects (CTRL U) is used to break apart patterns that have been grouped so they can be edited.</div>" & vbNewLine
                sBodyText += "<ol>" & vbNewLine
                sBodyText += "<li>Select the grouped objects to be ungrouped.</li>" & vbNewLine
                sBodyText += "<li>Choose the UnGroup Objects (CTRL U) command from the Utilities menu or top toolbar.</li>" & vbNewLine
                sBodyText += "<li>The objects will be ungrouped and ready for editing.</li>" & vbNewLine
                ' This last step matches Group's statement that construction points disappear once
                ' objects are grouped.
                sBodyText += "<li>If the Construction Points are on and grouped objects are ungrouped, you will now see the Construction Points.</li>" & vbNewLine
                sBodyText += "</ol>" & vbNewLine

            Case "Zooms"
                ' The five zoom commands are facts rather than steps, so they go in an unordered
                ' list.
                sImageName = sImagePath & "zoom.png"
                sBodyText += "<div>Zooms provide the ability to view the entire drawing at its maximum magnification or some smaller portion of the drawing.  This allows precise editing.</div>" & vbNewLine
                sBodyText += "<ul>" & vbNewLine
                sBodyText += "<li>Zoom All (ZA) makes the entire drawing appear on the screen at its largest magnification.</li>" & vbNewLine
                sBodyText += "<li>Zoom Window (ZW) allows you to drag a window around an area to magnify its contents.</li>" & vbNewLine
                sBodyText += "<li>Zoom In (ZI) enlarges the image size.</li>" & vbNewLine
                sBodyText += "<li>Zoom Out (ZO) reduces the image size.</li>" & vbNewLine
                sBodyText += "<li>Zoom Selected (ZS) zooms selected objects to their largest magnification.</li>" & vbNewLine
                sBodyText += "</ul>" & vbNewLine

            ' Empty strings and any text not listed above end up here. The prompt is shown without
            ' a picture.
            Case Else
                ' For the prompt, the picture test after this Select Case sees "" and adds no
                ' border or picture row.
                sImageName = ""
                ' This extra spacer, added to the two around the heading, places the prompt lower
                ' on the page than an item's intro text would be.
                sBodyText += "<div>&nbsp;</div>" & vbNewLine
                sBodyText += "<div>Please select a help item from the list.</div>" & vbNewLine

        End Select

        ' The picture is added after the text, so it appears below the steps.
        If bResize Then
            ' The empty-name check skips the call entirely. The helpers also skip names whose
            ' files do not exist.
            If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        Else
            ' bResize is False from its declaration and no branch changes it, so each tool item
            ' takes this branch. Its picture is shown at natural width, or scaled to 700 pixels
            ' wide.
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName)
        End If

    End Sub

    ''' <summary>
    ''' Builds and writes the standalone print screen help page to gsPrintHelpHTML. It has its own
    ''' header and footer, in a single table. It restarts the module buffer from empty, so anything
    ''' already in sBodyText is lost.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()

        ' This local sImageName hides the module field, so building this page does not change the
        ' picture GetHelpItem last chose.
        Dim sImageName, sImageLoc As String

        ' The local starts empty and is set to a full PrintHelp path before each picture call
        ' below.
        sImageName = ""
        ' gsSystemPath is read on every call here, unlike sImagePath, which was fixed when the
        ' module was initialised.
        sImageLoc = gsSystemPath + "\Help\Images\PrintHelp\"
        Dim iResize As Double = 1.0
        Dim bResize As Boolean = False

        ' The stylesheet name is set here as well, so the print page does not depend on
        ' GeneratePEHelpHTML having run first.
        sCssFile = "help.css"
        ' The blue border is set again because earlier image placements leave sBorderImage on the
        ' green one.
        sBorderImage = "images/grdBlueLg.png"

        'Write the header
        sBodyText = ""
        ' The print page is built in the same module buffer as the tool page. When
        ' GeneratePEHelpHTML calls this, it saves its own partial page before the call and puts it
        ' back after.
        sBodyText += "<!doctype html>" & vbNewLine
        sBodyText += "<html>" & vbNewLine
        sBodyText += "<head>" & vbNewLine
        ' This title differs from the tool page's, so the two written files can be told apart by
        ' their window caption.
        sBodyText += "<title>PatternMaster Print Help</title>" & vbNewLine
        sBodyText += "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText += "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' The print page links the same help.css, so gsPrintHelpHTML must be written to a folder
        ' where that relative name resolves as well.
        sBodyText += "<link href=""" & sCssFile & """ rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText += "</head>" & vbNewLine
        sBodyText += "<body>" & vbNewLine
        ' On this page one table carries the header, every section, the pictures and the footer.
        sBodyText += "<table>"
        sBodyText += "<tr>" & vbNewLine
        ' Here the header class sits on the cell, not on a div as on the tool pages, so help.css
        ' styles the two headers through different selectors.
        sBodyText += "<td class=""textHeader"" colspan=""2"">" & vbNewLine
        ' This border image reads sBorderImage, which was set to blue above. That is what keeps
        ' the header from picking up the green left by a previous picture placement.
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
        ' The title is bold text inside the textHeader cell, rather than a div with its own class
        ' as on the tool page.
        sBodyText += "<div><b>PatternMaster Print Help</b></div>" & vbNewLine
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        ' Each section is a heading row, then a textData row, then zero or more picture rows.
        ' Sections appear on the page in the order they are appended.
        sBodyText += "<tr>" & vbNewLine
        ' Heading cells have no class, while the text cell in the next row carries textData. That
        ' is how help.css can style the two differently.
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Set Up</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        ' textData marks each section's description cell. No width or colspan is set, so column
        ' sizing is left to the browser and help.css.
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div>The Print Setup button launches the properties screen for your printer driver. On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        bResize = True
        iResize = 1.25
        ' All print pictures come from the PrintHelp folder. A missing file silently drops that
        ' picture, and its border, from the page.
        sImageName = sImageLoc & "PrintSetup.png"
        ' Setup gets two pictures in a row: the button, then the driver's properties screen.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        bResize = True
        iResize = 1.5
        ' This second setup picture follows the first with no text between them. Each has its own
        ' green border row above it.
        sImageName = sImageLoc & "PrintSetup1.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)
        bResize = True
        iResize = 1.25
        ' The Scale section begins. Like every section below, it has a heading row and a text row,
        ' each opening with a spacer div.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Scale</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div>Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Each picture call comes right after its section's text rows so the picture sits under
        ' that text.
        sImageName = sImageLoc & "PrintScale.png"
        ' PlaceHalfSizeHelpImageBelow appends to the module field, which is the buffer this method
        ' builds in. The picture lands after the Scale text with no buffer being passed.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Rotate Patterns</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This text mentions Select Pattern mode, which has its own section further down the page.
        sBodyText += "<div>When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintRotate.png"
        ' If PrintRotate.png is missing, the Rotate section ends with its text row and the Flip
        ' section follows at once.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Flip Patterns</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The Flip text refers to Select Page, which is explained in its own section further down.
        sBodyText += "<div>When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintFlip.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>All to Black</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' All to Black and Line Width both say they can be defaults. The Default Print Settings
        ' section below lists both of them.
        sBodyText += "<div>If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintAlltoBlack.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Line Width</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The three widths named here are choices in the print screen. The same setting can be
        ' made a default, as the later section lists.
        sBodyText += "<div>Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintLineWidth.png"
        ' Each section's single picture is placed the same way. Only the file name changes from
        ' call to call.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)


        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Select Pattern</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This text describes dragging in Select Pattern mode. Rotate and Flip above depend on a
        ' pattern being selected this way.
        sBodyText += "<div>Click on a pattern to select it.  It will turn red when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Two pictures for this section; the second follows the first with its own green border.
        sImageName = sImageLoc & "PrintSelectPattern.png"
        ' Together with the call below, this adds four rows: border, picture, border, picture.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sImageName = sImageLoc & "PrintSelectPattern1.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Select Page</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The yellow and white page states described here are what the Middle Mouse Button section
        ' offers through the third button.
        sBodyText += "<div>In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintSelectPage.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        ' As with Select Pattern, the second picture follows the first with its own border row and
        ' no text between them.
        sImageName = sImageLoc & "PrintSelectPage1.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Update Preview</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The NOTE label here is a span with two help.css classes, not the bold tag used on the
        ' tool pages. The doubled quotes produce the quotation marks of its class attribute.
        sBodyText += "<div>The update preview button will remove rows or columns of blank pages.  <span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintUpdatePreview.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Pop Up Menu</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The pop-up menu is opened with the right button here, while on the tool pages the right
        ' button is the snap button.
        sBodyText += "<div>Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintPopUp.png"
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b>Middle Mouse Button</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This section has no picture.
        sBodyText += "<div>If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.</div>" & vbNewLine
        ' This section adds no picture rows, so the Default Print Settings heading follows
        ' directly after its text row.
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This section's text and list sit in one textData cell. The spacer div inside separates
        ' the list from the closing paragraph.
        sBodyText += "<div><b>Default Print Settings</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' Keep this list in step with the settings shown in SystemSettings.png below.
        sBodyText += "<div>The following settings can be set as defaults on the System Tools Settings screen.</div>" & vbNewLine
        sBodyText += "<ul>" & vbNewLine
        sBodyText += "<li>Line Width</li>" & vbNewLine
        sBodyText += "<li>All to Black</li>" & vbNewLine
        sBodyText += "<li>Registration Mark Style</li>" & vbNewLine
        sBodyText += "<li>Suppress Print Marks and Numbering</li>" & vbNewLine
        sBodyText += "</ul>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This paragraph explains the last of the four listed settings. It names plotters and
        ' large format printers as the use for it.
        sBodyText += "<div>Suppress Print Marks and Numbering turns off the printing of the registration marks and the row and column numbers at the bottom of the page.  This is useful if you are printing to a plotter or large format printer.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' This picture must stay before "Assembling the Patterns", because that section's text
        ' points to the System Settings screen "above".
        sImageName = sImageLoc & "SystemSettings.png"
        If sImageName <> "" Then PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' This section's text points back to the System Settings picture, which is the picture
        ' placed just before this heading.
        sBodyText += "<div><b>Assembling the Patterns</b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The text relies on the Default Print Settings section and its picture appearing earlier
        ' on the page.
        sBodyText += "<div>Your patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner.  Select the default registration mark style on the System Settings screen (above).  Overlap each page matching the pie wedges by butting the pie wedges together to form a circle.   Match the L-shaped markings to form a cross.</div>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        ' The row and column numbers mentioned here are the ones the Suppress Print Marks and
        ' Numbering setting turns off.
        sBodyText += "<div>Each page will be numbered with a row and column according to the number of pages needed to create the patterns.  The pages will overlap.  The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.</div>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div>To reduce the number of pages to assemble, try legal size or banner paper. You can create inexpensive banner paper from dot-matrix style paper by tearing the holes off the sides.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sImageName = sImageLoc & "PrintMarks.png"
        ' PrintMarks.png is the last picture on the page. It follows the assembly text it
        ' illustrates.
        PlaceHalfSizeHelpImageBelow(sImageName, iResize)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div><b></b></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td class=""textData"">" & vbNewLine
        sBodyText += "<div>&nbsp;</div>" & vbNewLine
        sBodyText += "<div></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        'Write the exit
        sBodyText += "<tr>" & vbNewLine
        ' The footer sits in the same table as the content, unlike the tool pages, which put it in
        ' a second table.
        sBodyText += "<td class=""textFooter"" colspan=""2"">" & vbNewLine
        ' The footer cell spans two columns like the header row, while the picture rows above span
        ' three.
        sBodyText += "<div>Copyright: 1995-Present Contoso Patterns Ltd.</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        ' This closes the only table on the print page, the one opened after the body tag.
        sBodyText += "</table>"
        sBodyText += "</body>"
        sBodyText += "</html>"

        ' False overwrites the previous print help file. It is only reached when every step above
        ' has succeeded.
        Using swWriteHTML As New IO.StreamWriter(gsPrintHelpHTML, False) ' True to Append flag
            Dim sSet As String = sBodyText
            ' As on the tool page, the whole print page goes out in one write, and WriteLine adds
            ' one line break after the closing html tag.
            swWriteHTML.WriteLine(sSet)
        End Using

    End Sub

    ''' <summary>
    ''' Appends a green border row and then the picture, as two rows spanning three columns.
    ''' Pictures wider than 700 pixels are scaled down to 700 wide with the aspect ratio kept.
    ''' Narrower ones keep their natural size. A missing file appends nothing.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(ByVal sImageName As String)
        'Resize the image if it's too wide for the page

        Dim iResize As Double = 1.0

        'If the image doesn't exist, quietly skip it...
        If System.IO.File.Exists(sImageName) = True Then

            ' The bitmap is loaded only to read its pixel size. If the file exists but is not a
            ' readable image, the constructor throws. Nothing here catches that, so the page is
            ' not written.
            Dim pImage As System.Drawing.Image
            ' IO.Path.GetFullPath resolves a relative name against the process's current
            ' directory, the same base File.Exists used above, so the check and the load see one
            ' file. For an absolute path it only normalises the form.
            pImage = New System.Drawing.Bitmap(IO.Path.GetFullPath(sImageName))

            'Add a green border at top
            sBodyText += "<tr>" & vbNewLine
            ' Picture rows span three columns, against two in the page header rows, so in the tool
            ' page they are the width of the spacer rows.
            sBodyText += "<td colspan=""3"">" & vbNewLine
            ' The border uses a relative URL, while the picture's src is the full file path passed
            ' in.
            sBodyText += "<div><img src=""" & "images/grdGreenLg.png" & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
            ' The border gets a full row of its own, so it sits directly above the picture row
            ' that follows.
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            'Add the image row
            sBodyText += "<tr>" & vbNewLine

            ' Exactly 700 pixels is not over the limit, so a 700-wide picture keeps its size.
            If pImage.Width > 700 Then
                ' This reduces to width / 700. For example, a 1400 x 900 picture gives 1.0 +
                ' 700/700 = 2.0 and is shown at 700 x 450.
                iResize = ((pImage.Width - 700) / 700.0) + 1.0
            End If

            ' The picture cell also spans three columns. The width and height attributes, not the
            ' cell, set the displayed size.
            sBodyText += "<td colspan=""3"">" & vbNewLine
            ' CInt rounds halves to the even number. For example, height 901 with factor 2.0 gives
            ' 450.5, which becomes 450. The width always comes out at 700 when scaling applies, or
            ' at the natural width otherwise.
            sBodyText += "<div><img src=""" & sImageName & """" & "class=""center""" & "alt=""""" & " width=""" & CStr(CInt(pImage.Width / iResize)) & """" & " height=""" & CStr(CInt(pImage.Height / iResize)) & """" & " /></div>" & vbNewLine
            ' Disposing the bitmap releases it, and its hold on the file, as soon as the size has
            ' been read. Both numbers are already in the markup string at this point.
            pImage.Dispose()
            ' These close the cell and row opened before the width test, so the picture occupies
            ' one complete row.
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

        End If

    End Sub

    ''' <summary>
    ''' Appends the same green border row and picture row as PlaceHelpImageBelow, with the same
    ''' 700-pixel width cap worked out from the picture itself. A missing file appends nothing.
    ''' </summary>
    Friend Sub PlaceHalfSizeHelpImageBelow(ByVal sImageName As String, ByVal iResize As Double)
        'Resize the image if it's too wide for the page

        'If the image doesn't exist, quietly skip it...
        If System.IO.File.Exists(sImageName) = True Then

            ' The declaration and load follow PlaceHelpImageBelow. A change to how pictures are
            ' measured has to be made in both helpers.
            Dim pImage As System.Drawing.Image
            ' This is loaded only for its dimensions, and it throws if the file is not a readable
            ' image.
            pImage = New System.Drawing.Bitmap(IO.Path.GetFullPath(sImageName))

            ' This leaves sBorderImage on the green border after returning, which is why both page
            ' builders reset it before writing their headers.
            sBorderImage = "images/grdGreenLg.png"
            iResize = 1.0

            'Add a green border at top
            sBodyText += "<tr>" & vbNewLine
            ' This border row reads sBorderImage, set green just above, while PlaceHelpImageBelow
            ' writes the green path directly. The resulting markup is the same.
            sBodyText += "<td colspan=""3"">" & vbNewLine
            sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            ' This is the same cap as PlaceHelpImageBelow. For example, a 1050-pixel-wide picture
            ' gives 1.5 and is shown 700 wide.
            If pImage.Width > 700 Then
                ' A 701-pixel picture gives 1 + 1/700, that is 701/700, and 701 divided by that
                ' comes back to 700. A 2100 x 600 picture gives 3.0 and is shown at 700 x 200.
                iResize = ((pImage.Width - 700) / 700.0) + 1.0
            End If

            'Add the image row
            sBodyText += "<tr>" & vbNewLine
            ' The picture cell matches the border row's three-column span, so on the print page
            ' both rows are wider than the heading and text cells, which set no colspan.
            sBodyText += "<td colspan=""3"">" & vbNewLine
            ' The src is the full file path, so the picture loads from the help image folder, not
            ' from a path relative to the HTML file.
            sBodyText += "<div><img src=""" & sImageName & """" & "class=""center""" & "alt=""""" & " width=""" & CStr(CInt(pImage.Width / iResize)) & """" & " height=""" & CStr(CInt(pImage.Height / iResize)) & """" & " /></div>" & vbNewLine
            ' As in PlaceHelpImageBelow, the bitmap is released once its size has been written
            ' into the img tag.
            pImage.Dispose()
            sBodyText += "</td>" & vbNewLine
            ' The row closes here. Calling this helper twice in a row adds two border-and-picture
            ' pairs, as the Setup and Select sections of the print page do.
            sBodyText += "</tr>" & vbNewLine

        End If

    End Sub

End Module
