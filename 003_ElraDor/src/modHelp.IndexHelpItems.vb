Partial Module modHelp
    ''' <summary>
    ''' Builds the help page for one index topic by appending HTML rows to sBodyText, then requests
    ''' the topic's screenshots. sBodyText is ByRef, so rows are added to the caller's text rather
    ''' than to a copy. Each Case lists every index key that opens the same page. A key with no Case
    ''' still gets its own heading, then falls to Case Else.
    ''' </summary>
    Friend Sub GetIndexHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)
        ' Starts empty. Every branch that shows a picture sets this before the image call. The
        ' "Settings" and "Stretch Gauge" branches and Case Else never set it and request no image.
        Dim sImageName As String = ""
        ' Default folder for index screenshots. It ends with a backslash so a bare file name can
        ' be appended directly. gsSystemPath is joined with a leading backslash. For example, if
        ' gsSystemPath is "C:\App", the first activation image becomes
        ' "C:\App\Help\Images\IndexHelp\activation1.png". Some branches point this local at
        ' another folder. Because it is reset on every call, such a change never carries over to
        ' the next topic.
        Dim sImagePath As String = gsSystemPath & "\Help\Images\IndexHelp\"
        ' The key itself becomes the page heading, so every alias of a topic shows the name it was
        ' chosen by, not one shared title.
        InsertHelpLabel(sHelpItem, sBodyText)
        ' Separates the heading from the first row of the topic.
        InsertBlankRow(sBodyText)


        ' Keys are compared against the Case lists in order, and the first match wins. A key added
        ' to two Cases would only ever reach the earlier one, so a new alias must go in exactly
        ' one list.
        Select Case sHelpItem
            ' Both keys open the same page. The online steps come first, then the email and
            ' telephone steps, each under its own label.
            Case "Activation", "Product Activation"
                ' Text arguments carry HTML as-is: tags such as strong and entities such as &nbsp;
                ' are written into the page unchanged. Help text that needs a literal angle
                ' bracket or ampersand must be written as an entity.
                InsertHelpRow("Once you have purchased this program, you will receive a product key to activate it.  " &
                              "Follow the instructions below to activate your program online or by email or telephone.", sBodyText)
                ' A blank row follows the intro so that the Activate Online label below stands
                ' apart from it. The same row, label, row spacing frames each section label in
                ' this branch.
                InsertBlankRow(sBodyText)
                ' The section label goes through InsertHelpLabel, the same call that wrote the key
                ' as the page heading, so the online and email routes appear as sub-headings
                ' beneath it.
                InsertHelpLabel("Activate Online", sBodyText)
                ' This blank row under the label matches the heading, then blank row order used at
                ' the top of the method.
                InsertBlankRow(sBodyText)
                ' The requirement for the online route is stated before the troubleshooting row,
                ' so the reader checks the connection before anything else.
                InsertHelpRow("To activate your software online, your computer needs to be connected to the internet.", sBodyText)
                ' Separates the requirement from the troubleshooting row that follows it.
                InsertBlankRow(sBodyText)
                ' The two literals are joined with &, and the trailing space after "your" keeps
                ' the words apart, so the row reads as one sentence.
                InsertHelpRow("If your computer is connected to the internet and the program does not find the connection, you may need to disable your " &
                              "security software to activate online.", sBodyText)
                ' Opens a bullet list sized by sColSpan. Every list opened here must be closed
                ' with EndBulletList before the next label, row or note, or those rows end up
                ' inside the list.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first argument is the marker colour. Topics cycle blue, red, green, gold,
                ' gray and then start again at blue, so a step added mid-list should keep that
                ' rotation.
                AppendBulletItemMarker("blue", "Enter your <strong>REAL FIRST and LAST name</strong>, telephone number, and a valid email address.", sBodyText)
                ' The red item continues the colour rotation started by the blue item above. The
                ' product key step comes after the contact details, in the order the fields are
                ' filled.
                AppendBulletItemMarker("red", "Enter your product key.", sBodyText)
                ' Green is the third and last marker in the online list, so the rotation never
                ' reaches gold before EndBulletList closes it.
                AppendBulletItemMarker("green", "Press the Activate button.", sBodyText)
                ' Closes the online list before the email and telephone section gets its own
                ' label.
                EndBulletList(sBodyText)
                ' A blank row after the closed list separates the online steps from the email and
                ' telephone label.
                InsertBlankRow(sBodyText)
                ' The second section label is written with the same call as the first, so both
                ' routes sit at the same level under the page heading.
                InsertHelpLabel("Activation Via Email or Telephone", sBodyText)
                ' The same blank row under the label as in the online section.
                InsertBlankRow(sBodyText)
                ' The second route opens with its condition, which is the reverse of the online
                ' requirement. Together the two rows cover a computer both with and without a
                ' connection.
                InsertHelpRow("If your computer cannot be connected to the internet, you will need to activate via email or telephone.", sBodyText)
                ' A second, separate list for the email and telephone path. Its first two steps
                ' repeat the online steps word for word, so an edit to one should be made to both.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The new list starts at blue again, because each list in this method begins the
                ' colour rotation from its start.
                AppendBulletItemMarker("blue", "Enter your <strong>REAL FIRST and LAST name</strong>, telephone number, and a valid email address.", sBodyText)
                ' The same red step as in the online list, in the same position, so the two routes
                ' line up for their first two steps.
                AppendBulletItemMarker("red", "Enter your product key.", sBodyText)
                ' The green step names what the email carries: name, telephone number, product key
                ' and both IDs. The address inside the string is only shown text and is not used
                ' by the code.
                AppendBulletItemMarker("green", "Press the Email button to email your name, telephone number, product key, AND System ID and Computer ID to support@brivomex.com.", sBodyText)
                ' The gold item is the fallback for the green step, for when the email program
                ' does not fill in the message itself.
                AppendBulletItemMarker("gold", " If your default email program does not, copy all of the information on this screen and email to support@brivomex.com.", sBodyText)
                ' Gray is the fifth marker and the end of the rotation. It covers the telephone
                ' route, which the heading also names.
                AppendBulletItemMarker("gray", "Press the Telephone button to see our customer service telephone numbers.", sBodyText)
                ' The sixth item wraps the rotation back to blue after gray, and it describes what
                ' happens once the details are received.
                AppendBulletItemMarker("blue", "Once we receive your registration details, product key, and System ID and Computer ID, we will generate an activation code and return it to you.", sBodyText)
                ' The seventh item uses green rather than red, so the colour sequence breaks here.
                ' The marker colour does not change the step order.
                AppendBulletItemMarker("green", "Once your receive your activation code, enter it in the box on the Product Activation screen and press the Activate button.", sBodyText)
                ' This second EndBulletList pairs with the second SetBulletListCounter, so the
                ' branch opens and closes exactly two lists.
                EndBulletList(sBodyText)
                ' Notes follow the closed list so they render as standalone rows, not as further
                ' steps.
                InsertNote("Activation via email may take up to 24 hours to complete.  Please check your email including any spam or junk mail folders to retrieve your activation code. ", sBodyText)
                ' The telephone-hours note comes after the email note, in the same order as the
                ' two routes named in the label.
                InsertNote("Activation via telephone MUST be done during our regular business hours - Monday through Friday 9 AM to 4:30 PM USA central time. ", sBodyText)
                ' A blank row between the last note and the image requests.
                InsertBlankRow(sBodyText)
                ' Screenshots are requested only after all of the topic's text is built, one call
                ' per file, in the order written here. The image call takes only the full path and
                ' does not receive sBodyText.
                sImageName = sImagePath & "activation1.png"
                ' sImageName always contains the folder path at this point, so the test is true
                ' whenever it is reached. The same holds for every identical test below.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' With gsSystemPath "D:\PM" this builds
                ' "D:\PM\Help\Images\IndexHelp\activation2.png", because sImagePath is not changed
                ' anywhere in this branch.
                sImageName = sImagePath & "activation2.png"
                ' Requested after activation1, so the activation screenshots follow their numeric
                ' order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' The one image in this topic that is not a PNG. The full name with extension is
                ' passed on, so this code makes no assumption about the format.
                sImageName = sImagePath & "timezonemap.gif"
                ' The map is requested last, after the notes that mention business hours and a
                ' time zone have been written.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The red and gold items describe the same list-box behaviour as the "Active Style"
            ' and "Chart Functions" topics, and should stay consistent with them.
            Case "Active Chart"
                ' The intro names the Chart Is Active box and the Measurements screen, and every
                ' list item below refers back to them.
                InsertHelpRow("To designate a chart as active or inactive check or uncheck the Chart Is Active box on the Measurements screen.", sBodyText)
                ' Opens a four-item list whose markers run blue, red, green and gold.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The wording stresses that marking a chart inactive hides it but keeps it. The
                ' "Chart Functions" topic says the same.
                AppendBulletItemMarker("blue", "Marking a chart as inactive will not delete it.", sBodyText)
                ' The red item makes hiding depend on Show All Charts being unchecked. With the
                ' box checked, inactive charts still show.
                AppendBulletItemMarker("red", "It will only hide the display of the chart when the Show All Charts box is unchecked.", sBodyText)
                ' Green describes how an active chart is marked. It pairs with the gold item,
                ' which describes an inactive one.
                AppendBulletItemMarker("green", "Active charts will be designated with a green check mark.", sBodyText)
                ' The gold item repeats the Show All Charts condition from the red item, so both
                ' items must change together if that rule changes.
                AppendBulletItemMarker("gold", "Inactive charts will be designated by a red x and will not display in the list box when Show All Charts is unchecked.", sBodyText)
                ' Closes the four-item list before the image requests.
                EndBulletList(sBodyText)
                ' Two screenshots from the default index folder, shown in this order.
                sImageName = sImagePath & "activechart1.png"
                ' activechart1 is requested first, so the pictures follow numeric order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "activechart2.png"
                ' The second and last picture for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Mirrors "Active Chart" item for item, with styles and the Style Catalog screen in
            ' place of charts.
            Case "Active Style"
                ' The intro points to the Style Summary tab of the Style Catalog screen, where the
                ' chart topic points to the Measurements screen.
                InsertHelpRow("To designate a style as active or inactive check or uncheck the Style Is Active box on the Style Catalog screen Style Summary tab.", sBodyText)
                ' Four items, blue to gold, in the same order as the chart topic, so the two pages
                ' read alike.
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItemMarker("blue", "Marking a style as inactive will not delete it.", sBodyText)
                ' In the red item, hiding applies only while Show All Styles is unchecked.
                AppendBulletItemMarker("red", "It will only hide the display of the style when the Show All Styles box is unchecked.", sBodyText)
                AppendBulletItemMarker("green", "Active styles will be designated with a green check mark.", sBodyText)
                ' The gold item uses two sentences where the chart topic uses one. The rule it
                ' states is the same.
                AppendBulletItemMarker("gold", "Inactive styles will be designated by a red x.  Inactive styles will not display in the list box when Show All Styles is unchecked.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' Both files come from the default index folder.
                sImageName = sImagePath & "activestyle1.png"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\IndexHelp\activestyle1.png".
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "activestyle2.png"
                ' The second of two pictures.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share one page. The note points readers of the other programs to the
            ' Stretch Type setting, because this page covers only the Pattern Editor scaling
            ' route.
            Case "Knit Fabrics", "Adjusting for Knits", "Designing for Knits"
                ' The literals join after "in ", whose trailing space keeps the words apart. The
                ' result is one sentence ending with the Pattern Editor.
                InsertHelpRow("Most patterns created in PatternMaster Boutique can be scaled to accommodate the stretch properties of knit fabrics in " &
                              "the Pattern Editor.", sBodyText)
                ' The note sits between the intro and the steps, so readers of the other programs
                ' are sent elsewhere before they reach steps that do not apply to them.
                InsertNote("Patterns created in Child's Play, Curves, Knits, and Tailor Made can be scaled for knits using the Stretch Type " &
                           "setting.  See Stretch Type in the Settings Help.", sBodyText)
                ' Separates the note from the row that introduces the steps.
                InsertBlankRow(sBodyText)
                ' Ends with a colon because it introduces the three-item list opened next.
                InsertHelpRow("To adjust Boutique patterns for knits:", sBodyText)
                ' Opens a three-item list with markers blue, red and green.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The order of these three steps matters to the reader: draft without seam
                ' allowances, scale, then add allowances. Reordering the items would change the
                ' advice.
                AppendBulletItemMarker("blue", "If you plan to adapt patterns drafted in the Style Editor to knit fabrics using the Scale tool in the Pattern Editor," &
                                       " we highly recommend that you create the patterns in the Style Editor without seam allowances.", sBodyText)
                ' The red item gives the reason for the order: seam allowances drafted before
                ' scaling would shrink along with the pattern.
                AppendBulletItemMarker("red", "Scale the patterns according to the instructions Appendix of the Help Guide and then add seam allowances to the " &
                                       "patterns in the Pattern Editor.  Otherwise, the seam allowances will also shrink and become difficult to maintain.", sBodyText)
                ' The green item refers to the gauge, and the link row after the list lets the
                ' reader print it.
                AppendBulletItemMarker("green", "To determine the amount of stretch for a particular fabric, print the Stretch Gauge at full scale and then follow the instructions in the Help Guide " &
                                       "Appendix or the article on Adjusting for Knits on the Help Center Articles tab.", sBodyText)
                ' The gauge link is added after the list is closed so it renders as its own row,
                ' not as a fourth step.
                EndBulletList(sBodyText)
                ' Chr(34) supplies the double quotes around the href value, since a literal quote
                ' would end the VB string. The link points at a PDF under the program folder. The
                ' "Stretch Gauge" topic builds the identical row, so a change to the target or
                ' label should be made in both places.
                InsertHelpRow("Click here to print the stretch gauge.&nbsp;&nbsp;&nbsp;<a href=" & Chr(34) & gsSystemPath & "\Help\Stretch_Gauge.pdf" & Chr(34) & ">Stretch Gauge</a>", sBodyText)
                ' A blank row between the link row and the pictures.
                InsertBlankRow(sBodyText)
                ' Both scale images come from the default index folder.
                sImageName = sImagePath & "scale1.png"
                ' scale1 is requested before scale2, in numeric order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "scale2.png"
                ' The last request of this branch.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share one page. The steps run from the Home screen to saving, in the order
            ' the user performs them.
            Case "Alerts", "Program Alerts"
                ' The trailing space inside the intro string is part of the text passed on.
                InsertHelpRow("Program alerts are useful messages and reminders that you can choose to display. ", sBodyText)
                ' A four-item list: blue, red, green, gold.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step starts from Settings on the Home screen, the same entry point the
                ' backup topic uses.
                AppendBulletItemMarker("blue", "To access Alerts, choose Settings on the Home screen..", sBodyText)
                ' The red step moves on to the Alerts tab of the screen opened by the first step.
                AppendBulletItemMarker("red", "Click the Alerts tab on the Settings screen.", sBodyText)
                ' Each alert has its own On/Off box, so the reader may turn on more than one.
                AppendBulletItemMarker("green", "Check the On/Off box next to each desired alert.", sBodyText)
                ' Chr(34) quotes the class attribute inside the HTML string. The class name must
                ' match a style the hosting page defines, or the word renders plain.
                AppendBulletItemMarker("gold", "Press <span class=" & Chr(34) & "textBold" & Chr(34) & ">Save </span> to save your selections.", sBodyText)
                ' Closes the four-item list before the pictures.
                EndBulletList(sBodyText)
                ' The same settings1.png opens the "Back Up Files" topic, so replacing this file
                ' changes both pages.
                sImageName = sImagePath & "settings1.png"
                ' The Settings screenshot comes first because the first step starts there. The
                ' Alerts tab image follows it.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "alerts.png"
                ' alerts.png is used only by this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one screenshot. This topic has no bullet list.
            Case "Articles"
                ' The two literals join after a double space, so the second sentence follows the
                ' first in the same row.
                InsertHelpRow("The Articles tab found on the Help Center screen displays informative articles written by our technical support staff to enhance your experience using PatternMaster.  " &
                              "New articles will be included as they are written via our free quarterly updates.", sBodyText)
                ' A blank row before the single picture.
                InsertBlankRow(sBodyText)
                ' The only capitalised file name in this folder that this topic uses. Windows file
                ' names are case-insensitive, so the capitals do not affect which file is found.
                sImageName = sImagePath & "ArticlesTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The registration-mark and numbering sentences here also appear in "Registration
            ' Marks" and "Print Numbering". Edits to that wording should be carried to all three.
            Case "Assembling Patterns"
                ' The intro ends with a colon and introduces the five-item list.
                InsertHelpRow("To assemble your patterns after printing:", sBodyText)
                ' Five items, so the markers use the full rotation from blue to gray once.
                SetBulletListCounter(sColSpan, sBodyText)
                ' A trailing double space inside a string adds nothing once the text is rendered
                ' as HTML, because runs of spaces collapse.
                AppendBulletItemMarker("blue", "Your patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner.  Select the default " &
                                       "registration mark style on the System Settings screen.  ", sBodyText)
                ' The red item pairs each mark shape with how to match it: pie wedges butt
                ' together to form a circle, and L shapes to form a cross.
                AppendBulletItemMarker("red", "Overlap each page matching the pie wedges by butting the pie wedges together to form a circle.   " &
                                       "Match the L-shaped markings to form a cross.", sBodyText)
                ' Three literals form one green item. The overlap it describes is why the gold and
                ' gray items suggest longer paper.
                AppendBulletItemMarker("green", "Each page will be numbered with a row and column according to the number of pages needed to create the patterns.  " &
                                       "The pages will overlap.  The amount of overlap may vary depending upon " &
                                       "how the printer pulls the paper through the machine.  We have no control over this behavior.", sBodyText)
                ' Longer paper means fewer pages and so fewer joins to match.
                AppendBulletItemMarker("gold", "To reduce the number of pages to assemble, try legal size or banner paper.", sBodyText)
                ' Gray is the fifth and last item.
                AppendBulletItemMarker("gray", "You can create inexpensive banner paper from dot-matrix style paper by " &
                                       "tearing the holes off the sides.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' Three assembly screenshots in numeric order.
                sImageName = sImagePath & "assemble1.png"
                ' Three screenshots, assemble1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "assemble2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "assemble3.png"
                ' The last request of this branch.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Backing up and restoring share one page. The first three steps cover the backup and
            ' the last two the manual restore, so the list order is the procedure order.
            Case "Back Up Files", "Restore Files"
                ' Three literals join into one row. The last ends with an ellipsis that leads into
                ' the list.
                InsertHelpRow("Back Up backs up the databases and folders that house your measurement charts, settings, and pattern files.  " &
                              "We highly recommend that you back up your program files on a regular  basis.  " &
                              "To back up your files and avoid losing your data...", sBodyText)
                ' Five items, blue to gray.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step opens Settings, then the Back Up tab.
                AppendBulletItemMarker("blue", "Choose Settings on the Home screen and click on the Back Up tab.", sBodyText)
                ' The curly apostrophe in "computer’s" is a literal character in the string and is
                ' passed through like the rest of the text.
                AppendBulletItemMarker("red", "Browse to the location where you wish to save the files.  This location can be another drive, floppy disk, or CD depending upon your computer’s capabilities.", sBodyText)
                ' Green ends the backup half and names the three folders that are copied.
                AppendBulletItemMarker("green", "Once you have specified the back up location, press the Back Up button.  " &
                                       "The Databases, Patterns, and Summaries folders will be copied to the specified location.", sBodyText)
                ' The gold step begins the manual restore, which is done outside the program.
                AppendBulletItemMarker("gold", "To restore the back up file, open Windows File Explorer or Computer " &
                                       "and browse to the location where you saved the files.", sBodyText)
                ' The gray step names the same three folders as the green step, so backup and
                ' restore cover the same data.
                AppendBulletItemMarker("gray", "Copy and paste the Databases, Summaries, and Patterns folders into the correct PatternMaster folder making certain to " &
                                       "replace the existing folders and files.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' settings1.png is shared with "Alerts". The restore images follow the backup
                ' image to match the step order.
                sImageName = sImagePath & "settings1.png"
                ' The backup images come first, in the order the steps describe.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "backupfiles.png"
                ' The backup screen follows the shared settings image.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "restore1.png"
                ' restore1 to restore3 follow in numeric order, matching the restore steps.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "restore2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "restore3.png"
                ' The last of five pictures.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps assume the style is saved first. The Yardage Calculator opens the
            ' just-saved style only when chosen straight after saving.
            Case "Calculating Yardage"
                ' Three literals join into one row that ends with "To calculate yardage:", which
                ' introduces the list.
                InsertHelpRow("You can calculate the yardage needed for any style in the PatternMaster Yardage Calculator. " &
                              "The Yardage Calculator can create cutting guides and determine yardage requirements for any " &
                              "width of fabric.  To calculate yardage:", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Saving comes first because the red step opens the style that was just saved.
                AppendBulletItemMarker("blue", "Create and save your desired style in Style Editor.", sBodyText)
                ' The red item is the route taken straight after saving.
                AppendBulletItemMarker("red", "Choose Yardage Calculator immediately after saving your style to go to the " &
                                       "Yardage Calculator and open the style just saved.", sBodyText)
                ' The green item is the other route, from the Home screen, for patterns and
                ' layouts saved earlier.
                AppendBulletItemMarker("green", "You can also choose Yardage Calculator on the Home screen and open saved patterns and layouts.", sBodyText)
                ' The colour jumps from green to gray, skipping gold. This is the marker colour
                ' only and does not affect the step order.
                AppendBulletItemMarker("gray", "See Program Help in the Yardage Calculator for details on how to create layouts.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)

                ' yardage2 is shown before yardage1, so the picture order follows the text and not
                ' the file numbers.
                sImageName = sImagePath & "yardage2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' yardage1 follows yardage2, and the remaining two then run in numeric order.
                sImageName = sImagePath & "yardage1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' The third picture.
                sImageName = sImagePath & "yardage3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' The last of four pictures.
                sImageName = sImagePath & "yardage4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The 2 inch and 5 cm sizes in the text are one square given in both units. Change
            ' both together.
            Case "Calibration Square"
                ' The intro gives the square's size as 2 inch by 2 inch, with 5 cm by 5 cm in
                ' parentheses.
                InsertHelpRow("To verify the accuracy of your printer, you can automatically add a 2 inch X 2 inch (5 cm X 5 cm) square to your patterns.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item is the permanent setting on the System Settings screen.
                AppendBulletItemMarker("blue", "To set the program to always add a calibration square, check the Always add calibration square " &
                                       "on the System Settings screen.", sBodyText)
                ' The red item is the per-print toggle on the Print or Save screen, the one-off
                ' counterpart to the blue setting.
                AppendBulletItemMarker("red", "To toggle the addition of a calibration square on the Print or Save screen, check or uncheck the " &
                                       "box to add the square.", sBodyText)
                ' Green gives the default placement, which the gray item says can be changed.
                AppendBulletItemMarker("green", "The calibration square will be placed to the right of the patterns.", sBodyText)
                ' Gray comes before gold here. The colours are markers and do not number the
                ' steps.
                AppendBulletItemMarker("gray", "You can move the calibration square to any location on the Print screen just as you move patterns.", sBodyText)
                ' The gold item ends the list with how to check the scale: print only the square's
                ' page and measure it against its stated size.
                AppendBulletItemMarker("gold", "To determine the accuracy of your printer, you can print just the page with " &
                                       "the square on it and measure to be certain it has retained its scale.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' Three calibration screenshots in numeric order.
                sImageName = sImagePath & "calibration1.png"
                ' calibration1 to calibration3, in numeric order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "calibration2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "calibration3.png"
                ' The last request.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. The list follows the heading's blank row directly.
            Case "Chart Functions"
                'Functions
                SetBulletListCounter(sColSpan, sBodyText)
                ' Three literals form the first item. The strong tags bold the button name and the
                ' guide title.
                AppendBulletItemMarker("blue", "To enter a new measurement chart, press <strong>New</strong> on the top menu.  Enter the " &
                                       "first and last name for the chart.  Enter the measurements according to the " &
                                       "measuring instructions in the <strong>Measuring and Fit Guide</strong>.", sBodyText)
                ' The zero rule stated here is the same one given in "Save Measurements" and
                ' "Optional Bra Measures". Keep the three statements consistent.
                AppendBulletItemMarker("red", "Press the <strong>Save</strong> button to add the measurement chart to the database.  " &
                                       "You MUST enter a complete and valid set of measurements.  " &
                                       "You CANNOT enter zero for any of the measurements that do not " &
                                       "have a check box next to them.  See also Calc Measures.", sBodyText)
                ' The green item gives two ways to open a chart: the Open button or a double
                ' click.
                AppendBulletItemMarker("green", "To open an existing chart, select the name from the list box on the left and press the <strong>Open</strong> button OR double click on the name in the list box.", sBodyText)
                ' The gold item carries the only undo warning in this list.
                AppendBulletItemMarker("gold", "To delete an existing chart, select the name from the list box and press the <strong>Delete</strong> button.  " &
                                       "This command CANNOT be undone.", sBodyText)
                ' The gray item has three sentences: print a loaded chart, print a blank one
                ' through New Chart, and print from the Notepad File menu.
                AppendBulletItemMarker("gray", "To print an existing measurement chart, load the desired chart and press the <strong>Print</strong> button.  " &
                                       "To print a blank chart, press New Chart and then press the Print button.  " &
                                       "Choose Print from the Notepad File menu to print the chart.", sBodyText)
                ' Repeats the inactive-chart rule from "Active Chart" inside the general function
                ' list.
                AppendBulletItemMarker("blue", "You can also designate a chart as active or inactive by checking or unchecking the <strong>Chart Is Active box</strong>.  " &
                                       "Marking a chart as inactive will not delete it.  It will only hide the display of the chart when the Show All Charts box is unchecked.", sBodyText)
                ' Red is the seventh item, so the rotation has wrapped once and carries on.
                AppendBulletItemMarker("red", "Choose to display all charts or only active records by checking or unchecking the <strong>Show All Charts</strong> box.", sBodyText)
                ' Green, the eighth and last item, returns to the Home screen, so the list ends
                ' where the session ends.
                AppendBulletItemMarker("green", "Press Done to return to the Home screen.", sBodyText)
                ' Closes the eight-item list.
                EndBulletList(sBodyText)

                ' Taken from the default index folder. "Save Measurements" shows a file with the
                ' same name from the ChartsHelp folder, and the two are different files.
                sImageName = sImagePath & "MeasScreen.png"
                ' The only picture for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The pictures for this topic live in the ChartsHelp folder.
            Case "Chart Photos", "Photos"
                ' The intro row for the Photos tab.
                InsertHelpRow("To assist us with fitting help, you can take and save photos of your fitting garments with your measurement chart.", sBodyText)
                ' Six items, so the rotation wraps to blue on the last one.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Names the three views, front, back and side. Each has its own Camera button in
                ' the next item.
                AppendBulletItemMarker("blue", "To save front, back, and side view photos with the measurement chart, click on the Photos tab on the Measurement Charts screen.", sBodyText)
                AppendBulletItemMarker("red", "Press the Camera button next to each view you would like to open.", sBodyText)
                ' The trailing space in the string is part of the text passed on.
                AppendBulletItemMarker("green", "Browse to the location of the photo to open it. ", sBodyText)
                AppendBulletItemMarker("gold", "To clear a photo, press the Clear button next to the view.", sBodyText)
                ' Saving comes after the photos are added or cleared, so that they are stored with
                ' the chart.
                AppendBulletItemMarker("gray", "Save the measurement chart.", sBodyText)
                ' The sixth item is blue again after gray.
                AppendBulletItemMarker("blue", "The photos will be included when you print the measurement chart or email it to our technical support staff.", sBodyText)
                ' Closes the six-item list before the folder switch.
                EndBulletList(sBodyText)

                ' Switches this call's image folder. Any image requested later in this branch
                ' would also be read from ChartsHelp.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' With gsSystemPath "C:\App" this builds
                ' "C:\App\Help\Images\ChartsHelp\ChartPhotos.png".
                sImageName = sImagePath & "ChartPhotos.png"
                ' The one picture for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture from ChartsHelp.
            Case "Chart Summary"
                ' One row gives the three parts of the summary.
                InsertHelpRow("A summary of the measurement chart including the body measurements, optional data, and photos can be viewed by clicking on the Chart Summary tab.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' The folder must be set before the file name is built, because sImageName copies
                ' the folder at the moment of assignment.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\ChartsHelp\ChartSummary.png".
                sImageName = sImagePath & "ChartSummary.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The two notes and the first sentence also appear in "Designer Interface" and
            ' "Interface Style". Keep the three wordings in step.
            Case "Classic Interface"
                ' The opening sentence names both interface styles.
                InsertHelpRow("PatternMaster v7 provides two options for interface style - Classic and Designer.", sBodyText)
                ' The first note says how to switch between the styles.
                InsertNote("Toggle between the two interface styles by clicking on the Classic or Designer button on the top panel of the Home screen. ", sBodyText)
                ' Four literals form one note that describes what carries over from the Designer
                ' interface into Classic.
                InsertNote("If you began the design process in the Designer interface and pressed Draft Patterns on the Designer toolbar, " &
                           "the Classic interface will open with all of your style options selected. " &
                           "You can now make any changes to style options and select additional pockets. " &
                           "You can also make changes to any of the available design and fit settings.", sBodyText)
                ' Eleven items follow, so the rotation runs through twice and ends on blue.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item places the patterns on the left.
                AppendBulletItemMarker("blue", "The Classic interface displays the garment drafting screens with the patterns drafted on " &
                                       "the Patterns tab on the left side of the screen.", sBodyText)
                ' The red item pairs with blue and places options and settings on the right.
                AppendBulletItemMarker("red", "The style options (darts, collars, sleeve, pockets, etc.) and settings will be displayed on tabs " &
                                       "on the right side of the screen.", sBodyText)
                ' The leading space inside the string is harmless, because leading whitespace
                ' collapses when the HTML is rendered.
                AppendBulletItemMarker("green", " Design your style by selecting the clicking on the corresponding style option buttons.", sBodyText)
                ' The gold item follows from green: each click redraws the patterns.
                AppendBulletItemMarker("gold", "The patterns will appear and update automatically as you click.", sBodyText)
                ' The gray item lists the five tabs on the right side.
                AppendBulletItemMarker("gray", "Select from the available tabs on the right side of the Classic Interface screen to choose Darts, " &
                                       "Sleeves, Collars, Details, and Pockets.", sBodyText)
                ' The sixth item is blue again.
                AppendBulletItemMarker("blue", "Patterns can be further manipulated by changing the design settings such as " &
                                       "armhole depth, neckline depth, neckline width, button size, flare, and length.", sBodyText)
                ' In the red item, the Settings tab enables only the settings that apply to the
                ' chosen options.
                AppendBulletItemMarker("red", "To change the design and fit settings, click the Settings tab on any garment design screen. " &
                                       "The settings available for the style options chosen will be enabled.", sBodyText)
                ' The green item gives a worked case of a disabled option: with a raglan bodice,
                ' only the raglan sleeve stays available.
                AppendBulletItemMarker("green", "Some options will not be available depending upon the option buttons selected. For example, if the " &
                                       "raglan bodice is chosen, the only sleeve available will be the raglan sleeve since it is not possible " &
                                       "to sew other sleeve types into a raglan bodice.", sBodyText)
                ' The gold item names the Summary tab.
                AppendBulletItemMarker("gold", "Choose the <strong>Summary</strong> tab to view the style summary.", sBodyText)
                ' No space separates "the" from the strong tag, so the rendered words run
                ' together. The next item has the same pattern.
                AppendBulletItemMarker("gray", "Choose the<strong>Defaults</strong> tab to view a list of the current default design and fit settings.", sBodyText)
                ' The eleventh item, blue, ends the list.
                AppendBulletItemMarker("blue", "Choose the<strong>Dimensions</strong> tab to view a list of garment dimensions for the currently selected style options.", sBodyText)
                ' Closes the eleven-item list.
                EndBulletList(sBodyText)

                ' Eight screenshots in numeric order. Classic2 is reused by "Designing a Style"
                ' and "Interface Style", and Classic4 by "Components" and "Tabs".
                sImageName = sImagePath & "Classic1.png"
                ' Classic1 comes first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic3.png"
                ' Classic3, the third of eight.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic4.png"
                ' Classic4 is shared with two other topics, so it is the same file they show.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic6.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic7.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Classic8.png"
                ' Classic8, the last of eight.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' ClassicToolbar5 is reused by the Defaults topic and ClassicToolbar8 by "Compare
            ' Patterns", so replacing those files changes other pages too.
            Case "Classic Interface Toolbar"
                ' Two literals joined into one intro row.
                InsertHelpRow("The Classic Interface toolbar provides access to all of the functions needed to " &
                              "draft your style.", sBodyText)
                ' Fourteen items follow, so the rotation runs twice and stops at gold.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first item names the Designer Interface screen. "Designer Interface Toolbar"
                ' mirrors it and names the Classic screen.
                AppendBulletItemMarker("blue", "To change garment types, press the Garments drop down menu and " &
                                       "select the desired garment type from the list. Available garment types will " &
                                       "be the same as those on the Home screen and on the Designer Interface screen.", sBodyText)
                ' The trailing space inside the strong tag keeps "Home" apart from "to" in the
                ' joined text.
                AppendBulletItemMarker("red", "Press <strong>Home </strong>to return to the Home screen.", sBodyText)
                ' The same trailing-space pattern as the red item.
                AppendBulletItemMarker("green", "Press <strong>Charts </strong>to go to the Measurements screen.", sBodyText)
                ' The gold item is Defaults. The Defaults topic shows this toolbar's fifth
                ' screenshot.
                AppendBulletItemMarker("gold", "Press <strong>Defaults</strong> to open the Defaults screen for setting design and " &
                                       "fit default settings.", sBodyText)
                ' The gray item opens the Guide Sheet for the current options.
                AppendBulletItemMarker("gray", "Press <strong>Guide Sheet</strong> to view the Guide Sheet for the currently selected style options.", sBodyText)
                ' The sixth item wraps to blue.
                AppendBulletItemMarker("blue", "Press <strong>Show/Hide Overlay</strong> to toggle the display of the Fit Garment Overlay.", sBodyText)
                ' The View items come next, as a run of five: Zoom All, Zoom Window, Full Screen,
                ' Decimal Chart and Ease Chart.
                AppendBulletItemMarker("red", "Press <strong>View/Zoom All</strong> to view the patterns at their largest possible magnification.", sBodyText)
                AppendBulletItemMarker("green", "Press <strong>View/Zoom Window</strong> to magnify the patterns inside a user-drawn window.", sBodyText)
                ' The second sentence of the Full Screen item is repeated word for word in the
                ' Full Screen topic.
                AppendBulletItemMarker("gold", "Press <strong>View/Full Screen</strong> to open Full Screen.  Full Screen displays all of the patterns for the currently selected style options.  " &
                                       "On this screen, you can draw lines and arcs, use the Align, Intersect, Flip, " &
                                       "and Move Point tools to measure and compare pattern shapes.", sBodyText)
                ' The Decimal Chart item names the View menu. The Decimal Chart topic places it
                ' under Tools.
                AppendBulletItemMarker("gray", "Press <strong>View/Decimal Chart</strong> to display the fractions to decimals conversion chart.", sBodyText)
                AppendBulletItemMarker("blue", "Press <strong>View/Ease Chart</strong> to display the recommended ease settings for various garment types.", sBodyText)
                ' Save follows the View items.
                AppendBulletItemMarker("red", "Press <strong>Save</strong> to save your style selections, patterns, and summary.", sBodyText)
                AppendBulletItemMarker("green", "Press <strong>Print</strong> print your patterns, summary, and guide sheet.", sBodyText)
                ' Gold, the fourteenth item, is the last.
                AppendBulletItemMarker("gold", "Press <strong>Calc</strong> to display a standard calculator.", sBodyText)
                ' Closes the fourteen-item list.
                EndBulletList(sBodyText)

                ' Eight toolbar screenshots in numeric order from the default index folder.
                sImageName = sImagePath & "ClassicToolbar1.png"
                ' ClassicToolbar1 to ClassicToolbar8, in numeric order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar6.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar7.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClassicToolbar8.png"
                ' The last of eight.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Four keys share this page.
            Case "Client Information", "View Clients", "Edit Clients", "Clients"
                ' Three literals form one intro row.
                InsertHelpRow("Clients provides a screen for entering customer information such as name, address, and telephone.  " &
                              "To enter customer information, choose Enter/View Clients on the Home screen or the File " &
                              "menu. ", sBodyText)
                ' This note separates client records from measurement charts. The list steps that
                ' follow describe client records only.
                InsertNote("Client information is in no way connected to the Measurement Chart information. ", sBodyText)
                ' Eleven items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step opens Clients from the Home screen.
                AppendBulletItemMarker("blue", "Choose <strong>Clients</strong> on the Home screen.", sBodyText)
                ' New clears the screen before a record is entered, so the save step follows it.
                AppendBulletItemMarker("red", "Press the <strong>New</strong> button to clear the screen and enter a new record.", sBodyText)
                AppendBulletItemMarker("green", "To add a new client record, enter the client information and press " &
                                       "the <strong>Save</strong> button.", sBodyText)
                AppendBulletItemMarker("gold", "To open an existing client record, select the name from the list box " &
                                       "and press the <strong>Open</strong> button. ", sBodyText)
                ' The gray delete step carries the undo warning.
                AppendBulletItemMarker("gray", "To delete a client record, select the name from the list box and press " &
                                       "the <strong>Delete</strong> button.  This command CANNOT be undone.", sBodyText)
                AppendBulletItemMarker("blue", "To print a client record, load the record and press the <strong>Print</strong> button.", sBodyText)
                ' The red item holds a four-sentence step: open the photo, browse, confirm, then
                ' save.
                AppendBulletItemMarker("red", "To save a photo with the client record, press the Open button below the " &
                                       "Client Photo window.  Browse to the location of the desired image and press " &
                                       "the Open button on the Open File dialog box.  Press the Save button to save " &
                                       "the record.", sBodyText)
                ' The green item clears the photo that the red step added.
                AppendBulletItemMarker("green", "To clear the photo, press the Clear button below the Client Photo window.", sBodyText)
                ' The gold item uses the same inactive wording as the chart and style topics,
                ' applied to the Client Is Active box.
                AppendBulletItemMarker("gold", "You can also designate a client record as active or inactive by " &
                                       "checking or unchecking the <strong>Client Is Active</strong> box.  " &
                                       "Marking a record as inactive will not delete it.  It will only hide the display " &
                                       "of the chart when the Show All Clients box is unchecked.", sBodyText)
                AppendBulletItemMarker("gray", "Choose to display all records or only active records by checking " &
                                       "or unchecking the <strong>Show All Clients</strong> box.", sBodyText)
                ' The eleventh item. Done returns to the Measurement Charts screen.
                AppendBulletItemMarker("blue", "Press the <strong>Done</strong> button to return to the Measurement Charts screen.", sBodyText)
                ' Closes the eleven-item list.
                EndBulletList(sBodyText)


                ' Two screenshots. Clients1 shows the Home entry point and ClientInfo the client
                ' screen itself.
                sImageName = sImagePath & "Clients1.png"
                ' Clients1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "ClientInfo.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The three bullets follow the same enable/disable pattern used by the Darts, Details,
            ' Pockets, Sleeves and Style tab topics.
            Case "Collars Tab"
                ' Four literals form one intro row.
                InsertHelpRow("The Collars tab contains all of the collar styles and settings.  Settings for lapels " &
                              "and notched collars can also be found on the Collars tab.  Linings will also be available on " &
                              "the Collars tab when the garment type is Jackets.  Available collars will vary among the " &
                              "PatternMaster programs.", sBodyText)

                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item says collars depend on the necklines picked on the Styles tab.
                AppendBulletItemMarker("blue", "Available collars will be dependent upon the necklines chosen on the Styles tab.", sBodyText)
                AppendBulletItemMarker("red", "As you select collars, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the collar will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "CollarsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Four keys share this page. The list largely repeats the Full Screen item in "Classic
            ' Interface Toolbar".
            Case "Compare Patterns", "Full Screen", "Show Full Screen", "Measure Patterns"
                ' Two literals form the intro.
                InsertHelpRow("Show Full Screen in the Style Editor provides the means to compare and measure patterns, if " &
                              "desired.  Show Full Screen can accessed from the View menu or top toolbar.", sBodyText)
                ' Nine items, so the rotation wraps once and ends on gold.
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItemMarker("blue", "Show Full Screen displays all of the patterns currently selected for the style.", sBodyText)
                ' This sentence matches the Full Screen item in the Classic toolbar topic word for
                ' word.
                AppendBulletItemMarker("red", "On this screen, you can draw lines and arcs, use the Align, Intersect, Flip, " &
                                       "and Move Point tools to measure and compare pattern shapes.", sBodyText)
                ' In the green item, measuring starts with a left click on a single object.
                AppendBulletItemMarker("green", "To measure the lengths of the lines and arcs, CLICK down with the LEFT mouse " &
                                       "button on the desired line or arc to select it.  The length of the selected " &
                                       "object will appear at the top of the screen just under the Full Screen toolbar. ", sBodyText)
                ' The gold item extends green to many objects, by SHIFT clicks or with the Select
                ' Multiple Objects button. The lengths are summed.
                AppendBulletItemMarker("gold", "To get the total length of multiple objects, hold the SHIFT key down while " &
                                       "clicking on each of the objects to select them.  The lengths will be added " &
                                       "together and the total will appear at the top of the screen just under the Full " &
                                       "Screen toolbar.  You can also press the Select Multiple Objects button on the " &
                                       "left side toolbar, click on each object to select it and then unpress the Select " &
                                       "Multiple Objects button.", sBodyText)
                ' In the gray item, a selected pattern turns red before a flip is applied.
                AppendBulletItemMarker("gray", "To flip patterns, select the desired pattern.  It will turn red once it has " &
                                       "been selected.  Press either the Flip Vertical or Flip Horizontal button.", sBodyText)
                ' The sixth item, blue again, covers the Align tool.
                AppendBulletItemMarker("blue", "The Align tool can be used to rotate a piece to meet another piece.  It " &
                                       "can be used to create collars and facings and to check the shape of  curves and " &
                                       "other pattern parts that must match.", sBodyText)
                ' The red item says Merge brings .las files in for comparison only.
                AppendBulletItemMarker("red", "You can merge patterns saved in the .las format with Save Style onto Show " &
                                       "Full Screen with the Merge command.  Merging files is for comparison purposes " &
                                       "only.  You CANNOT edit and save patterns on this screen.", sBodyText)
                ' The green item refers the reader to the Pattern Editor Guide.
                AppendBulletItemMarker("green", "See the Pattern Editor Guide for more detailed explanations of selecting " &
                                       "objects, drawing lines and arcs, and using the Align, Intersect, Move Point, " &
                                       "and Measure tools. ", sBodyText)
                ' Gold, the ninth item, ends the list.
                AppendBulletItemMarker("gold", "You can also use the native two-letter commands to invoke the Full Screen " &
                                       "tools shown below each toolbar button.", sBodyText)
                ' Closes the nine-item list.
                EndBulletList(sBodyText)

                ' Reuses the toolbar screenshot from "Classic Interface Toolbar" to show where
                ' Full Screen is opened.
                sImageName = sImagePath & "ClassicToolbar8.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' FullScreen2 follows the toolbar screenshot.
                sImageName = sImagePath & "FullScreen2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Components", "Style Components"
                'On Garment Screens
                InsertHelpRow("Style components include sleeves, collars, pockets, hemlines, and darts.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item says which tabs appear depends on the garment type.
                AppendBulletItemMarker("blue", "Access the desired style component by clicking on the tabs available for the selected garment type.", sBodyText)
                ' The red item ties the available components to earlier choices such as neckline
                ' or armhole type.
                AppendBulletItemMarker("red", "Available components such as collars and sleeves will be " &
                                       "determined by style options selected such as neckline or armhole type.", sBodyText)
                ' Names the tab topics by their index keys so the reader can look them up in the
                ' list.
                AppendBulletItemMarker("green", "See Collars Tab, Darts Tab, Details Tab, Pockets Tab, and Sleeve Tab " &
                                       "for additional details.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' Written in lower case here but "Classic4.png" elsewhere. Windows file names are
                ' case-insensitive, so both resolve to the same file.
                sImageName = sImagePath & "classic4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' components2 follows the Classic screenshot.
                sImageName = sImagePath & "components2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This page's only picture lives with the printing screenshots.
            Case "Custom Paper Sizes"
                ' Three literals form one row.
                InsertHelpRow("If your printer has tractor feed or banner capabilities, you may be able to set custom paper sizes for your printer driver " &
                              "using the Server Properties for printers and faxes.  See the Creating Custom Paper Sizes article on the Articles tab on the Home screen or " &
                              "review the steps found in Chapter 4 on Printing in the Help Guide.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)

                ' Switches the folder for this branch only. The next call starts again from the
                ' index folder.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' With gsSystemPath "C:\App" this is "C:\App\Help\Images\PrintHelp\Print5.png".
                sImageName = sImagePath & "Print5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same three-bullet pattern as the other tab topics.
            Case "Darts Tab"
                ' Two literals form the intro.
                InsertHelpRow("The Darts tab contains all of the dart options and settings.  Dart options will vary among the " &
                              "PatternMaster programs.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Darts depend on the style options chosen on the Styles tab.
                AppendBulletItemMarker("blue", "Available darts will be dependent upon the style options chosen on the Styles tab.", sBodyText)
                AppendBulletItemMarker("red", "As you select darts, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the darts will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "DartsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The text tells users that fractions cannot be typed. The chart shown is the
            ' conversion aid for that rule.
            Case "Decimal Chart"
                ' Three literals form one row.
                InsertHelpRow("The PatternMaster programs require input in decimals.  Fractions cannot be entered.  " &
                              "The Decimal Chart shows the conversion chart of fractions to decimals.  " &
                              "Access the Decimal Chart under the Tools menu.", sBodyText)
                ' A blank row before the chart picture.
                InsertBlankRow(sBodyText)
                ' Built from the default index folder.
                sImageName = sImagePath & "DecimalChart.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Five keys share this page. The 90-day figure appears in both a list item and a note,
            ' so change both together.
            Case "Deactivating Program", "Moving to New Computer", "Return for Refund", "Product Deactivation", "Deactivation"
                ' The intro names the two reasons for deactivation, moving and refund.
                InsertHelpRow("Product deactivation is required should you wish to move your program to a new computer or " &
                              "return for a refund within the guarantee time period.", sBodyText)
                ' Seven items, so the rotation wraps once and ends on red.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step starts the program and opens Settings.
                AppendBulletItemMarker("blue", "To deactivate your program, launch the program and Choose Settings on the Home screen.", sBodyText)
                AppendBulletItemMarker("red", "Click on the De-Activation tab.", sBodyText)
                ' The green item names both choices on the tab. The 90-day limit applies only to
                ' refunds.
                AppendBulletItemMarker("green", "Choose Move to New Computer, or if you are within your 90 day evaluation " &
                                       "period, choose Return for Refund.", sBodyText)
                ' The Lock step comes before the moving and refund branches, since both need the
                ' deactivation code it shows.
                AppendBulletItemMarker("gold", "Press the Lock button on the Product Activation screen and record the " &
                                       "deactivation code that will be displayed.", sBodyText)
                ' The gray item is the moving branch.
                AppendBulletItemMarker("gray", "If you are moving the program to a new computer, make note of your Product Key, " &
                                       "install the program on your new computer and use the Product Key to " &
                                       "activate it.", sBodyText)
                ' The sixth item, blue, is the refund branch.
                AppendBulletItemMarker("blue", "If you are returning the product for a refund, follow the instructions that " &
                                       "will appear upon pressing the Lock button.  ", sBodyText)
                ' The red item, seventh and last, says where the code is kept once the Lock step
                ' runs.
                AppendBulletItemMarker("red", "The deactivation code will be saved in the file called unistall.txt in the " &
                                       "root folder for your PatternMaster program. ", sBodyText)
                ' Closes the seven-item list.
                EndBulletList(sBodyText)

                ' These notes follow the closed list so they render as separate rows.
                InsertNote("De-activation must be made within 90 days of purchase of your program to receive a refund.  No refunds " &
                           "will be made without proof of product de-activation.", sBodyText)
                ' The second note covers automatic emailing when online, with a manual fallback.
                InsertNote("If your computer is connected to the internet, the program will attempt to automatically " &
                           "email the deactivation code our technical support staff.  If you receive an error message, you will " &
                           "need to send this deactivation code manually to support@brivomex.com.", sBodyText)
                ' The third note says web-based mail also needs the manual route.
                InsertNote("If you use a web-based email such as GMAIL or Yahoo you will need to send this deactivation code " &
                           "manually to support@brivomex.com.", sBodyText)
                ' The irreversibility warning gets its own note instead of being folded into a
                ' step.
                InsertNote("Once you have locked your program, it cannot be unlocked on the same computer without reinstalling.", sBodyText)
                ' The last note gives response times.
                InsertNote("We typically respond to email within 24 hours.  If you do not hear from us after 48 hours, its likely " &
                           "that we did not receive your email.  Either resend the email or contact us via telephone during our " &
                           "telephone support hours.  See BrivoMex Customer Care under the Help menu for telephone support hours.", sBodyText)

                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "Deactivation.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page. It is built as three separate lists so the middle one
            ' can hold the Style Editor sub-settings named by the last item of the first list.
            Case "Default Program Settings", "System Settings", "Program Settings"
                ' Two literals form the intro.
                InsertHelpRow("The following settings can be made for the PatternMaster program on the System Settings screen.  " &
                              "Please note that these settings can be changed at any time.", sBodyText)
                ' The first list has three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Units can be inches or centimeters. The note after the lists explains that
                ' drafting stays in inches.
                AppendBulletItemMarker("blue", "Display Units - sets the default unit of measure for the program.  " &
                                       "Units can be set to either inches Or centimeters.", sBodyText)
                ' The red item is the skin choice, which the Skins topic also covers.
                AppendBulletItemMarker("red", "Program Skin - select  the desired program skin from the drop down box.", sBodyText)
                ' This item ends with a colon. The next list supplies the items it introduces, so
                ' the two must stay adjacent.
                AppendBulletItemMarker("green", "Style Editor Settings - Style Editor settings include: ", sBodyText)
                ' Closes the first list, so the sub-settings start a list of their own.
                EndBulletList(sBodyText)

                ' The second list holds only the Style Editor sub-settings. "Style Editor
                ' Settings" repeats them, with an extra calibration-square item.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first sub-setting.
                AppendBulletItemMarker("blue", "Always set current fit garment and style settings as defaults on the " &
                                       "Defaults screen  (see the section on Default Style Settings for a detailed " &
                                       "explanation).", sBodyText)
                ' The second sub-setting concerns optional data.
                AppendBulletItemMarker("red", "Always include optional data on charts and summaries (see the section " &
                                       "on the Measurements screen for a detailed explanation).", sBodyText)
                ' The third sub-setting is touch screen mode.
                AppendBulletItemMarker("green", "Always run in touch screen mode.  When enabled, Touch Screen Mode " &
                                       "tells the program that you are using a device with a touch screen.  Additional " &
                                       "buttons will be available for devices with touch screens.", sBodyText)
                ' Closes the middle list.
                EndBulletList(sBodyText)

                ' The third list resumes the top-level settings after the sub-settings.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The third list starts at blue again.
                AppendBulletItemMarker("blue", "Print Settings - determines the settings used for printing patterns  " &
                                       "See the section on Printing for further details of on each setting.", sBodyText)
                ' The red item covers Pattern Editor settings.
                AppendBulletItemMarker("red", "Pattern Editor Settings - set to always ungroup patterns upon opening them " &
                                       "in the Pattern Editor.  See the Pattern Editor Guide for further details.", sBodyText)
                ' The green item covers Yardage Calculator settings.
                AppendBulletItemMarker("green", "Yardage Calculator Settings - set to always rotate patterns upon opening " &
                                       "them in the Yardage Calculator.", sBodyText)
                ' The gold item, the fourth, covers text settings.
                AppendBulletItemMarker("gold", "Text Settings - select the desired font and font size for the text that will " &
                                       "print on your patterns.", sBodyText)
                ' Closes the third list.
                EndBulletList(sBodyText)

                ' Same note as in "Display Units". Keep both wordings identical.
                InsertNote("This program uses inches internally to calculate and draft patterns.  Use of " &
                           "centimeters is for display purposes only.  There will be some rounding and measuring differences when using " &
                           "centimeters.  These differences will not affect the fit of the patterns.", sBodyText)

                ' SystemSettings.png here comes from the index folder. "Registration Marks" shows
                ' a same-named file from PrintHelp, and the two are different files.
                sImageName = sImagePath & "SystemSettings.png"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\IndexHelp\SystemSettings.png".
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' SystemSettings2, which the Skins topic also shows.
                sImageName = sImagePath & "SystemSettings2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page. Intro rows and notes come before the step list so the
            ' warnings are read first.
            Case "Default Settings", "Defaults", "Default Style Settings"
                ' Three literals form the first intro row.
                InsertHelpRow("After you have completed your fitting garments and are satisfied with the fit, " &
                              "the program provides the ability for you to choose your own default settings for many " &
                              "of the settings used fitting such as armhole depth, ease, neckline depth, etc.", sBodyText)
                ' A blank row between intro paragraphs.
                InsertBlankRow(sBodyText)
                ' Defaults are kept per chart and per garment type, so one save does not cover
                ' other charts.
                InsertHelpRow("Once saved, these Defaults will be recalled and used to make the initial settings for each " &
                              "of the garment types.  Defaults must be saved for each measurement chart while it is " &
                              "loaded and for each garment type.", sBodyText)
                ' Separates the paragraphs.
                InsertBlankRow(sBodyText)
                ' The third intro row points to the settings guide.
                InsertHelpRow("We highly recommend that you review the Design and Fit Settings Guide to better " &
                              "understand how each setting affects drafting the patterns.  The Defaults Summaries can be viewed " &
                              "on each garment style screen by clicking on the corresponding tab.", sBodyText)

                ' The factory-settings note.
                InsertNote("The program requires initial settings to draft patterns.  When you launch the program for the " &
                           "first time, the patterns will be drafted to factory settings.  Factory settings ARE NOT " &
                           "our recommendations for your personal settings.  They are simply a place for the program " &
                           "to start.  Your fitting garments and personal preferences will determine your default fit settings.", sBodyText)

                ' Chr(34) wraps the setting name, so it shows as "Always set current settings as
                ' defaults on Defaults screen" inside quotation marks.
                InsertNote("If you make desired settings on any garment style screen and want to save these settings as defaults " &
                           "for future garments, choose Defaults on the garment screen top toolbar.  If " & Chr(34) & "Always set current " &
                           "settings as defaults on Defaults screen" & Chr(34) & " is checked on the System Settings screen, the program will " &
                           "fill in the default settings on the Defaults screen with the settings from the current style screen " &
                           "as a shortcut.", sBodyText)

                ' States the Classic-only rule before the steps, which begin from a Classic
                ' garment screen.
                InsertNote("The Defaults screen can only be accessed from the Classic Interface.", sBodyText)

                ' The steps follow the order the screens are reached: chart, garment, Defaults,
                ' tabs, scope, Save.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Eleven items follow.
                AppendBulletItemMarker("blue", "To set Defaults for a measurement chart, first load the measurement chart " &
                                       "on the Measurements screen.", sBodyText)
                ' The red item chooses a garment type.
                AppendBulletItemMarker("red", "Choose a garment type on the Home screen.", sBodyText)
                ' Green opens Defaults from the garment toolbar.
                AppendBulletItemMarker("green", "Choose Defaults on the garment screen tool bar.", sBodyText)
                ' The gold item describes what appears.
                AppendBulletItemMarker("gold", "The Default Settings screen will appear with the settings set for " &
                                       "the garment type.", sBodyText)
                ' Gray: choose a tab.
                AppendBulletItemMarker("gray", "To set defaults, choose the desired tab at the top of " &
                                       "the Defaults Settings screen.", sBodyText)
                ' The sixth item, blue, makes the changes.
                AppendBulletItemMarker("blue", "Make any desired changes to the available default settings.  As you " &
                                       "select a setting, a description of that setting will appear on the Settings " &
                                       "Description tab on right side of the screen.", sBodyText)
                ' The red item shows the summary.
                AppendBulletItemMarker("red", "To view the summary, click on the Defaults Summary Tab on the right " &
                                       "side of the Defaults screen.", sBodyText)
                ' Green selects the garment types to apply the settings to.
                AppendBulletItemMarker("green", "Once you have made any desired changes to the settings, select the " &
                                       "garment types to which to apply the settings.", sBodyText)
                ' The gold item gives the scope choice: the current chart only, or all future
                ' charts.
                AppendBulletItemMarker("gold", "Select to save the settings for the currently loaded measurement chart only " &
                                       "or to save for all future measurement charts.", sBodyText)
                ' The gray item saves.
                AppendBulletItemMarker("gray", "Press the <strong>Save</strong> button to save the default settings as indicated.", sBodyText)
                ' The eleventh item, blue, gives the three conditions under which defaults are
                ' recalled.
                AppendBulletItemMarker("blue", "The default settings will be recalled the next time the program is " &
                                       "launched, the measurement chart is loaded, and the garment type is chosen.", sBodyText)
                ' Closes the eleven-item list.
                EndBulletList(sBodyText)

                ' Same sentence as the last item of "Fit Garment Overlay" and the second item of
                ' "Fit Overlay Settings".
                InsertNote("Settings made on the Defaults screen Overlay tab will be used to display the Fit Garment Overlay.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Four Defaults screenshots, then the Classic toolbar image that shows where
                ' Defaults is opened.
                sImageName = sImagePath & "Defaults1.png"
                ' Defaults1 to Defaults4 in order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Defaults2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Defaults3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Defaults4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' ClassicToolbar5 follows the four Defaults screenshots.
                sImageName = sImagePath & "ClassicToolbar5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture from the default index folder.
            Case "Defaults Tab"
                ' Two literals form one row.
                InsertHelpRow("To view the current design and fit settings, click on the Defaults tab on any of " &
                              "the Classic Interface garment screens.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' Built from the default index folder.
                sImageName = sImagePath & "DefaultsTab.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The pictures for this topic live in the ChartsHelp folder.
            Case "Delete Chart"
                ' Three literals. The row includes the undo warning.
                InsertHelpRow("To delete an existing chart, go to the Measurements screen, select the name from " &
                              "the list box and press the Delete button.  " &
                              "This command CANNOT be undone.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Switches the folder for this branch only. Both files after it come from
                ' ChartsHelp.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\ChartsHelp\DeleteChart1.png".
                sImageName = sImagePath & "DeleteChart1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' DeleteChart2 follows DeleteChart1.
                sImageName = sImagePath & "DeleteChart2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Patterns that belong to a saved style are sent to the Style Catalog route. The steps
            ' cover only files saved from the Pattern Editor.
            Case "Delete Patterns"
                ' Three literals ending with a colon that introduces the list.
                InsertHelpRow("To delete patterns associated with a saved style, follow the " &
                              "instructions for deleting a style from the Style Catalog.  To delete patterns saved in the " &
                              "Pattern Editor:", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step opens the program folder.
                AppendBulletItemMarker("blue", "Choose Folder on the Home screen.", sBodyText)
                ' The red item says the folder opens in File Explorer.
                AppendBulletItemMarker("red", "The root folder where your program resides will " &
                                       "open in Windows File Explore.", sBodyText)
                ' Green goes into Patterns, then into the garment type folder.
                AppendBulletItemMarker("green", "Double click on the Patterns folder and then double click on the desired " &
                                       "garment type folder to view saved patterns.", sBodyText)
                ' The gold item deletes through the context menu.
                AppendBulletItemMarker("gold", "Right mouse click on the file to delete and choose Delete from the pop " &
                                       "up menu.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' These notes follow the closed list. They warn that the steps assume the default
                ' folders.
                InsertNote("The above steps assume that you have saved patterns and files in the default " &
                           "PatternMaster folders.  If you have saved them elsewhere, you will need to browse to " &
                           "that location to delete the files.", sBodyText)
                ' The second note says the Explorer window may differ.
                InsertNote("Your Windows File Explorer may look different than the one below depending upon " &
                           "how you have set up your computer.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Three folder screenshots in the order the steps reach them.
                sImageName = sImagePath & "FoldersHome.png"
                ' FoldersHome is shown first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersPatterns.png"
                ' FoldersPatterns is also shown by the folder and save topics.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersDeletePatterns.png"
                ' The last of three.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The two notes follow the steps because they spell out what the Delete action
            ' removes.
            Case "Delete Style"
                ' Ends with a colon that introduces the list.
                InsertHelpRow("To delete a style:", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Starts at the Style Catalog.
                AppendBulletItemMarker("blue", "Choose Style Catalog on the Home screen.", sBodyText)
                ' Selecting by the list or by the image.
                AppendBulletItemMarker("red", "Select the style name in the list on the left or click on the image " &
                                       "to view the style.", sBodyText)
                ' The green item triggers the delete.
                AppendBulletItemMarker("green", "Choose Delete Style in the toolbar.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' The first note says Delete removes the record, images, summary and patterns
                ' together.
                InsertNote("Deleting the style will delete ALL items associated with the style including the style " &
                           "record, images, summary, and pattern files.  This command CANNOT be undone.", sBodyText)
                ' The second note extends the deletion to files edited and saved again in the same
                ' place.
                InsertNote("Pattern files saved on your computer, changed in Pattern Editor, and resaved in the " &
                           "same location will also be deleted.  Save any Pattern Editor files to a different folder if you " &
                           "wish to keep them.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "DeleteStyle.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Five keys share this page.
            Case "Design Settings", "Style Settings Tab", "Settings Tab", "Design and Fit Settings", "Fit and Design Settings"
                ' Four literals form one row.
                InsertHelpRow("Design and fit settings are those settings that allow you to customize the style options " &
                              "you have chosen to improve the fit or create a new style.  Design and fit settings are typically found on " &
                              "the Settings tab on the selected style screen.  Design and fit settings can also be found on the Sleeves, Collars, " &
                              "Details, and Pockets tabs.  Style settings will vary among the PatternMaster programs.", sBodyText)
                ' The factory-settings note matches the one in the Defaults topic apart from its
                ' last clause.
                InsertNote("The program requires initial settings to draft patterns.  When you launch the program for the " &
                           "first time, the patterns will be drafted to factory settings.  Factory settings ARE NOT " &
                           "our recommendations for your personal settings.  They are simply a place for the program " &
                           "to start.  Your fitting garments and personal preferences will help you determine " &
                           "design and fit settings.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Settings depend on the options chosen on the Styles tab.
                AppendBulletItemMarker("blue", "Available settings will be dependent upon the style options chosen on the Styles tab.", sBodyText)
                ' Settings that do not apply are disabled.
                AppendBulletItemMarker("red", "Settings that cannot be applied to the selected the style options will be disabled.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)

                ' Two screenshots. The second shows the Settings tab for a different garment type.
                sImageName = sImagePath & "SettingsTab.png"
                ' SettingsTab first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' SettingsTabPants second.
                sImageName = sImagePath & "SettingsTabPants.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Four keys share this page. It points to the two interface topics instead of
            ' repeating them.
            Case "Designing a Style", "Design Styles", "Designing Styles", "Design Style"
                ' Two literals form the first row.
                InsertHelpRow("In the PatternMaster Style Editor, you can create hundreds of garment styles drafted to the measurements entered and the design and fit settings selected.  " &
                              "The Style Editor functions are found on the top toolbar of each garment type screen.", sBodyText)
                ' A blank row between rows.
                InsertBlankRow(sBodyText)
                ' Three literals form the second row.
                InsertHelpRow("After you have taken your measurements and sewn and your fit garments, choose desired the garment type " &
                              "from the PatternMaster Home screen to begin designing your own custom fit styles.  The available garments types " &
                              "will vary among the PatternMaster programs.", sBodyText)
                ' A blank row between rows.
                InsertBlankRow(sBodyText)
                ' Points the reader to the two interface topics.
                InsertHelpRow("See the Help sections on the Classic and Designer Interface Styles for further details.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Classic2 and Designer2 are the same images that the interface topics use.
                sImageName = sImagePath & "Classic2.png"
                ' Classic2 then Designer2, the reverse of the Interface Style topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "Designer2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The first sentence and both notes match "Classic Interface".
            Case "Designer Interface"
                ' The same first sentence as the Classic topic.
                InsertHelpRow("PatternMaster v7 provides two options for interface style - Classic and Designer.", sBodyText)
                ' A blank row between the intro and the notes, which the Classic topic does not
                ' have.
                InsertBlankRow(sBodyText)
                ' The switching note.
                InsertNote("Toggle between the two interface styles by clicking on the Classic or Designer button on the top panel of the Home screen. ", sBodyText)
                ' Four literals form the carry-over note.
                InsertNote("If you began the design process in the Designer interface and pressed Draft Patterns on the Designer toolbar, " &
                           "the Classic interface will open with all of your style options selected. " &
                           "You can now make any changes to style options and select additional pockets. " &
                           "You can also make changes to any of the available design and fit settings.", sBodyText)
                ' Six items, so the last wraps to blue.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Three literals form the blue item.
                AppendBulletItemMarker("blue", "The Designer interface opens with images of each of the main styles " &
                                       "available for the selected garment (such as tops or pants) " &
                                       "on the left side of the screen. ", sBodyText)
                ' The red item places the sketches and summary on the right.
                AppendBulletItemMarker("red", "The style sketches and summary will be displayed on the right side of the " &
                                       "screen.", sBodyText)
                ' The green item: a click on an image drafts and updates the sketches.
                AppendBulletItemMarker("green", "To draft your style, click on an image in the gallery.  " &
                                       "The style sketches will update to reflect all selections that you make.", sBodyText)
                ' Gold moves forward through the options.
                AppendBulletItemMarker("gold", "Press the <strong>Next Option</strong>  button on the toolbar to proceed through " &
                                       "each style option.", sBodyText)
                ' Gray goes back one screen at a time, the counterpart to gold.
                AppendBulletItemMarker("gray", "Press the <strong>Previous Option</strong>  button on the toolbar to go back one " &
                                       "screen at a time to change selected options.", sBodyText)
                ' The sixth item, blue, names the Style Summary tab.
                AppendBulletItemMarker("blue", "Choose the <strong>Style Summary</strong> tab to view the summary.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)

                ' Seven screenshots in numeric order. Designer2, Designer4, Designer5 and
                ' Designer7 also appear in other topics.
                sImageName = sImagePath & "Designer1.png"
                ' Designer1 to Designer7 in order.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer6.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "Designer7.png"
                ' The last of seven.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Mirrors "Classic Interface Toolbar" for the Designer interface.
            Case "Designer Interface Toolbar"
                ' One row intro.
                InsertHelpRow("The Designer Interface toolbar provides access to all of the functions needed to draft your style.", sBodyText)
                ' Nine items, so the rotation ends on gold.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item mirrors the Classic toolbar and names the Classic screen.
                AppendBulletItemMarker("blue", "To change garment types, press the Garments drop down menu and " &
                                       "select the desired garment type from the list. Available garment types will " &
                                       "be the same as those on the Home screen and on the Classic Interface screen.", sBodyText)
                ' The trailing space inside the tag keeps the button name apart from the next
                ' word.
                AppendBulletItemMarker("red", "Press <strong>Home </strong>to return to the Home screen.", sBodyText)
                AppendBulletItemMarker("green", "Press <strong>Charts </strong>to go to the Measurements screen.", sBodyText)
                ' Reset clears all options and returns to the opening screen.
                AppendBulletItemMarker("gold", "Press <strong>Reset </strong>to return to the opening screen of the Designer " &
                                       "interface and clear all selected style options.", sBodyText)
                ' Gray moves forward through options.
                AppendBulletItemMarker("gray", "Press <strong>Next Option</strong> to proceed through each style option.", sBodyText)
                ' The sixth item, blue, goes back.
                AppendBulletItemMarker("blue", "Press <strong>Previous Option</strong> to go back one screen at a time to " &
                                       "change selected options.", sBodyText)
                ' The red item previews patterns, including facings.
                AppendBulletItemMarker("red", "Press <strong>Preview Patterns</strong> to see a preview of the drafted " &
                                       "patterns.  Patterns for all of the currently selected style options including " &
                                       "facings will be displayed.", sBodyText)
                ' The green item hands over to the Classic screen for settings, saving and
                ' printing.
                AppendBulletItemMarker("green", "Once you have made all of the available selections, press <strong>Draft Patterns.</strong> " &
                                       "The patterns will open onto the corresponding Classic interface garment screen so " &
                                       "that you can make changes to the design and fit settings and save and print your " &
                                       "patterns. See the section on Designing A Style - Classic Interface for details.", sBodyText)
                ' Gold, the ninth item, turns on sorting.
                AppendBulletItemMarker("gold", "To sort style options alphabetically, check the <strong>Sort</strong> checkbox.", sBodyText)
                ' Closes the nine-item list.
                EndBulletList(sBodyText)

                ' The images are interleaved with Designer screenshots to match the order the
                ' toolbar items are described.
                sImageName = sImagePath & "DesignerToolbar1.png"
                ' DesignerToolbar1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' DesignerToolbar2 second.
                sImageName = sImagePath & "DesignerToolbar2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' Designer4, shared with the Designer topic, sits between toolbar shots.
                sImageName = sImagePath & "Designer4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' DesignerToolbar3.
                sImageName = sImagePath & "DesignerToolbar3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' Designer7, shared with the Designer topic.
                sImageName = sImagePath & "Designer7.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same three-bullet pattern as the other tab topics.
            Case "Details Tab"
                ' Two literals form the intro.
                InsertHelpRow("The Details tab contains all of the details options such as hemline shapes and treatments and " &
                              "settings.  Detail options will vary among the PatternMaster programs.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Detail options depend on the choices on the Styles tab.
                AppendBulletItemMarker("blue", "Available details options will be dependent upon the style options chosen on the Styles tab.", sBodyText)
                AppendBulletItemMarker("red", "As you select detail options, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the options will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "DetailsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Display Units", "Units"
                ' Two literals form one row.
                InsertHelpRow("Display Units - sets the default unit of measure for the program.  Units can be set to either inches " &
                              "or centimeters.", sBodyText)
                ' Same note as in "Default Program Settings". Keep both identical.
                InsertNote("This program uses inches internally to calculate and draft patterns.  Use of " &
                           "centimeters is for display purposes only.  There will be some rounding and measuring differences when using " &
                           "centimeters.  These differences will not affect the fit of the patterns.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "DisplayUnits.png"
                ' Built from the default index folder.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture. Note that it names the View menu while the Decimal
            ' Chart topic names the Tools menu.
            Case "Ease Chart"
                ' Three literals form one row.
                InsertHelpRow("The Ease Chart displays the recommended ease settings for the various garment types.  " &
                              "See the Measuring and Fit Guide for further details on ease.  Access the Ease Chart " &
                              "under the View menu in the Classic interface.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' Built from the default index folder.
                sImageName = sImagePath & "EaseChart.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The notes after the list state what reopening a style does
            ' not restore.
            Case "Edit Patterns", "Open/Edit Patterns"
                ' Four literals form one row.
                InsertHelpRow("Saving a style in Style Editor saves the style options and settings to a record in a database " &
                              "using the style name you entered.  You can recall this style record and make changes to " &
                              "the style options or settings for the saved style AND you can draft the patterns for the " &
                              "style using a different measurement chart. ", sBodyText)
                ' Six items, so the last wraps to blue.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Starts at the Style Catalog.
                AppendBulletItemMarker("blue", "Choose Style Catalog on the Home screen.", sBodyText)
                ' Selecting from the list or the gallery.
                AppendBulletItemMarker("red", "Select the desired style from the list on the left or by clicking on the image in the gallery.", sBodyText)
                ' The Patterns button loads the style and drafts it.
                AppendBulletItemMarker("green", "Press the <strong>Patterns</strong> button on the Style Catalog screen toolbar to load " &
                                       "the selected style onto the garment design screen.  All of the style options and " &
                                       "settings saved in the style record will be set and the patterns drafted accordingly.", sBodyText)
                ' The gold item warns that another chart may need length settings adjusted.
                AppendBulletItemMarker("gold", "If you have loaded a measurement chart other than the one used to create the " &
                                       "style record, you may need to adjust some of the settings such as garment, sleeve, " &
                                       "or pant length for the new measurement chart.", sBodyText)
                ' Gray: save as a new name or overwrite by keeping the name.
                AppendBulletItemMarker("gray", "Make any desired changes to the style options and settings and press <strong>Save</strong> " &
                                       " on the toolbar to save your changes.  You can choose to create an entirely new " &
                                       "style by entering a new style name or overwrite the existing style by keeping the " &
                                       "current style name.", sBodyText)
                ' The sixth item, blue, covers going on to the editor or calculator after saving.
                AppendBulletItemMarker("blue", "After saving the style, you can go directly to the Pattern Editor or Yardage " &
                                       "Calculator by choosing Pattern Editor or Yardage Calculator from the next screen.  Pattern " &
                                       "Editor or Yardage Calculator will open with the saved style.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)
                ' The first note says the saved pattern files are not reopened with the record.
                InsertNote("Opening the style record in the corresponding garment design screen DOES NOT open the patterns " &
                           "that were saved on your computer when you saved the style.  Pattern files saved on your computer " &
                           "that have been edited in Pattern Editor or Yardage Calculator CANNOT be reopened in Style Editor.", sBodyText)
                ' This limitation is stated only here and not in the steps.
                InsertNote("If the Pattern Editor or Yardage Calculator are already open, the saved style will not appear.  They must be closed first.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' Reuses a Style Catalog screenshot that also appears in the "Style Catalog"
                ' topic.
                sImageName = sImagePath & "StyleCatalog4.png"
                ' StyleCatalog4.png from the default index folder.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Edit Layout Details", "View Layout Details"
                ' Five literals form one row.
                InsertHelpRow("After creating layouts and calculating yardage requirements in the Yardage Calculator, " &
                              "you can save the layout details including the fabric width and length, spread type, " &
                              "fabric description, and fabric swatch to an existing style record.   " &
                              "These layout details can be viewed and edited on the Open/Edit screen in Style Editor " &
                              "when you select the style record.", sBodyText)

                ' Five items whose markers run blue, red, green, gold, then blue again with no
                ' gray.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Starts at the Style Catalog.
                AppendBulletItemMarker("blue", "Choose Style Catalog on the Home screen.", sBodyText)
                ' Red opens the Yardage Details tab.
                AppendBulletItemMarker("red", "To view layout details saved in the Yardage Calculator, select a style and click on " &
                                       "the Yardage Details tab.", sBodyText)
                ' When a style has several layouts, one is picked from the drop-down box.
                AppendBulletItemMarker("green", "If you have saved more than one layout for the style, choose the desired " &
                                       "layout from the drop down box.", sBodyText)
                ' Gold covers editing descriptions and swatches.
                AppendBulletItemMarker("gold", "You can add/edit fabric descriptions and swatches for any layout.", sBodyText)
                ' The last item saves on the tab itself.
                AppendBulletItemMarker("blue", "Press the <strong>Save</strong> button on the Yardage Details tab after making all " &
                                       "desired changes to the layout details", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' The capital Y has no effect on which file is found, because Windows file names
                ' are case-insensitive.
                sImageName = sImagePath & "Yardage4.png"
                ' Yardage4 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' YardageDetails1 then YardageDetails2.
                sImageName = sImagePath & "YardageDetails1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' The last of three.
                sImageName = sImagePath & "YardageDetails2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Enter Measurements", "Measurement Charts"
                ' One row intro.
                InsertHelpRow("To enter, save, or edit measurement charts, choose Measurements on the Home screen.", sBodyText)
                ' Five items, blue to gray.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first step takes and enters measurements.
                AppendBulletItemMarker("blue", "Take and enter the measurements and directed for your PatternMaster program.", sBodyText)
                ' Red says all required measurements must be entered.
                AppendBulletItemMarker("red", "Enter ALL of the required measurements.", sBodyText)
                ' Photos and notes are optional.
                AppendBulletItemMarker("green", "Add photos or notes, if desired.", sBodyText)
                ' So is optional data.
                AppendBulletItemMarker("gold", "Enter any desired optional data.", sBodyText)
                ' Gray saves.
                AppendBulletItemMarker("gray", "Press the <strong>Save</strong> button to save the chart.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' A note that points to the guide and the videos.
                InsertNote("See the Measuring and Fit Guide for measuring instructions.  Watch the measuring videos " &
                           "on the Videos tab on the Home screen.", sBodyText)
                ' Chr(34) puts quotation marks around the setting name. The same note appears in
                ' "Save Measurements".
                InsertNote("If the " & Chr(34) & "Always include optional data on charts and summaries" & Chr(34) & " box is checked " &
                           "on the System Settings screen, any optional data saved with the chart will appear " &
                           "when the chart or summary is saved or printed.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' MeasScreen here comes from the index folder, the same file used by "Chart
                ' Functions".
                sImageName = sImagePath & "MeasurementsHome.png"
                ' MeasurementsHome first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "MeasScreen.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share one page. The text covers error messages first and support tickets
            ' second, and the images follow the same order.
            Case "Error Messages", "Support Ticket"
                'Error Messages
                InsertHelpRow("While we know error messages can be very frustrating, they are helpful to us " &
                              "in solving technical issues with out software.  If you receive an error similar to the one pictured below, " &
                              "follow these steps to help us solve the problem for you.", sBodyText)
                ' A blank row between the two intro rows.
                InsertBlankRow(sBodyText)
                ' Four literals form the ticket intro.
                InsertHelpRow("To obtain technical support for program issues or error messages, you can create and email " &
                              "a support ticket directly from the program.  By creating a support ticket, you can send us " &
                              "necessary information including error messages, measurements, and style summaries that " &
                              "will help us to help you quickly.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The first list is the in-program ticket route. The second, after its own intro
                ' row, is the manual fallback.
                AppendBulletItemMarker("blue", "First, if your computer is connected to the internet, choose Create " &
                                       "Support Ticket from the Help menu.", sBodyText)
                ' Red checks the contact details.
                AppendBulletItemMarker("red", "Make sure your name, telephone, and email address are correct.", sBodyText)
                ' Green enters the description.
                AppendBulletItemMarker("green", "Enter a detailed description of the support issue.", sBodyText)
                ' Gold says error.txt is attached automatically.
                AppendBulletItemMarker("gold", "The program will automatically attach a file called error.txt to an " &
                                       "email message and send it directly to us.", sBodyText)
                ' Closes the four-item ticket list.
                EndBulletList(sBodyText)
                ' This row sits between two separate lists so the fallback steps start a new list.
                InsertHelpRow("If you receive an error message when trying to send the email, follow the steps below.", sBodyText)
                ' The fallback list has five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Starts from the program folder.
                AppendBulletItemMarker("blue", "To find the error.txt file, choose Folder on the Home screen.", sBodyText)
                ' Red finds error.txt, whose extension may be hidden.
                AppendBulletItemMarker("red", "Scroll down until you see a file called error or error.txt.  " &
                                       "You may not see the .txt if you have file extensions hidden.", sBodyText)
                ' Green creates an email.
                AppendBulletItemMarker("green", "Create an email in your email program.", sBodyText)
                ' Gold attaches or pastes the file.
                AppendBulletItemMarker("gold", "Either attach the error.txt file or open the file and copy and paste " &
                                       "the contents into the body of the email.", sBodyText)
                ' Gray, the fifth item, sends.
                AppendBulletItemMarker("gray", "Send the email to support@brivomex.com", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The web-mail note.
                InsertNote("If you use a web-based email such as GMAIL or Yahoo you will need to send the email manually to " &
                           "support@brivomex.com.  See the Sending Support Email on the Articles tab on the Home screen for assistance.", sBodyText)
                ' The fit-support note.
                InsertNote("For measuring and fit support, you will need to send us your measurement chart and/or " &
                           "style summary.  See Send Chart and Send Summary for details.", sBodyText)
                ' The response-time note.
                InsertNote("We typically respond to email within 24 hours.  If you do not hear from us after 48 hours, " &
                           "its likely that we did not receive your email.  Either resend the email or contact us via telephone " &
                           "during our telephone support hours.  See BrivoMex Customer Care under the Help menu for " &
                           "telephone support hours.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Error screenshots first, matching the opening text.
                sImageName = sImagePath & "ErrorMsg.png"
                ' ErrorMsg first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' ErrorFiles follows.
                sImageName = sImagePath & "ErrorFiles.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                'Support Ticket
                sImageName = sImagePath & "SupportTicket1.png"
                ' Support-ticket screenshots last, matching the second half of the text.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' SupportTicket2 after SupportTicket1.
                sImageName = sImagePath & "SupportTicket2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The folders named in the closing row agree with the
            ' "Folders" topic.
            Case "File Types", "Summary Formats"
                ' Two literals ending with a colon that introduces the list.
                InsertHelpRow("File types are those file formats that a software program uses to open, save, or print files.  " &
                              "PatternMaster programs support the following file types:", sBodyText)
                ' Five items, one per file type.
                SetBulletListCounter(sColSpan, sBodyText)
                ' LAS is first.
                AppendBulletItemMarker("blue", "<strong>LAS</strong> - the proprietary PatternMaster file format that all patterns and style sketches are saved to.  " &
                                       "LAS files can only be opened in the PatternMaster Style Editor/Show Full Screen, Pattern Editor, and Yardage Calculator. ", sBodyText)
                ' DOCX is second.
                AppendBulletItemMarker("red", "<strong>DOCX</strong> - the file format for Style Summaries that can be open and edited in Microsoft Word and other word processors that support .DOCX files.", sBodyText)
                ' RTF is third.
                AppendBulletItemMarker("green", "<strong>RTF</strong> - the file format for Style Summaries that can be open and edited in Microsoft Word, Word Pad " &
                                       "and other word processors that support .RTF files.", sBodyText)
                ' PDF is fourth, with four literals.
                AppendBulletItemMarker("gold", "<strong>PDF</strong> - the file format that can be opened by Adobe Reader and similar programs.  " &
                                       "PatternMaster programs can save Style Summaries to the PDF format.  If you have a PDF writer on your computer, " &
                                       "you can also create PDF files for patterns.  See Printing to PDF in the Help documentation and read the " &
                                       "article Printing to PDF on the Articles tab on the Home screen for details.", sBodyText)
                ' LYT is the fifth and last.
                AppendBulletItemMarker("gray", "<strong>LYT</strong> - the proprietary file format for PatternMaster layouts saved in the Yardage Calculator.  ", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The folder for each file type must agree with the "Folders" topic and the last
                ' items of "Save Patterns".
                InsertHelpRow("LAS files are saved in the Patterns folder when a style is saved.  DOCX, RTF, and PDF summary files are saved in the Summaries folder.  " &
                              "Layout files are saved in the Layouts folder.  PDF patterns files are saved where ever you choose to save them.", sBodyText)
                ' The note names a format the program does not export.
                InsertNote("PatternMaster programs CANNOT export to the AutoCAD DXF file format.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' FileFormats.png is also shown in "PDF Files".
                sImageName = sImagePath & "FileFormats.png"
                ' The only picture for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Four paragraphs separated by blank rows, with no list. The note follows the last
            ' paragraph.
            Case "Fit Garments"
                ' Three literals form the first paragraph.
                InsertHelpRow("The most effective method for achieving accurate fit with PatternMaster is to sew fitting garments " &
                              "and try them on.  The fitting garment process is crucial to determining if your measurements are correct.  " &
                              "Without sewing the fitting garments, we will not be able to help you fit styled patterns.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals form the second paragraph.
                InsertHelpRow("To draft the fit garments after taking and saving your measurements, choose Draft Fit Garments " &
                              "on the Home screen or from the Garments drop down menu.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Three literals form the third paragraph.
                InsertHelpRow("Your fit garments can also provide valuable information for settings such as dart length, " &
                              "sleeve cap height, underarm sleeve length, skirt length, inseam length, and knee depth.  " &
                              "Be certain to save your fit garment patterns and measure them as a guide for making style and design settings.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Three literals form the fourth paragraph.
                InsertHelpRow("Before drafting the fit garments, review the Measuring and Fit Guide for details on how to " &
                              "take your measurements and construct the fit garments.  Also, watch the Quick Start and measuring " &
                              "videos on the Videos tab on the Home screen.", sBodyText)
                ' The note follows the last paragraph without a blank row.
                InsertNote("Fit garments will vary among the PatternMaster programs.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Four screenshots. The unnumbered file comes first.
                sImageName = sImagePath & "FitGarments.png"
                ' FitGarments.png first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FitGarments1.png"
                ' FitGarments1 second.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FitGarments2.png"
                ' FitGarments2 third.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FitGarments3.png"
                ' FitGarments3 last.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Fit Help", "Measurement/Fit Help"
                ' Two literals form one row.
                InsertHelpRow("To obtain measuring and fit support, choose Measurement and Fit Support on the Help Center " &
                              "screen and follow the instructions.  See also Send Chart and Send Summary.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Two screenshots in numeric order.
                sImageName = sImagePath & "MeasFitHelp1.png"
                ' MeasFitHelp1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "MeasFitHelp2.png"
                ' MeasFitHelp2 second.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The opening sentence matches "Fit Overlay Settings", and the last item matches the
            ' Defaults topic note.
            Case "Fit Garment Overlay"
                ' Two literals form the intro.
                InsertHelpRow("The fit garment overlay is a representation of your body measurements with the same ease and " &
                              "fit settings set for the Fit Garment defaults.", sBodyText)
                ' Eight items, so the rotation wraps and ends on green.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals form the blue item.
                AppendBulletItemMarker("blue", "The pattern pieces can be viewed with a fit garment overlay to show how each " &
                                       "style changes from the body measurements and default settings.", sBodyText)
                ' The leading space and trailing spaces in several items collapse when the HTML is
                ' rendered.
                AppendBulletItemMarker("red", "This fit garment overlay appears as a pink outline on top of the drafted patterns. ", sBodyText)
                ' The green item toggles the overlay on the Classic screens.
                AppendBulletItemMarker("green", "The on-screen Fit Garment Overlay can be toggled on or off by choosing Show/Hide " &
                                       "Overlay on the Classic Interface garments screens. ", sBodyText)
                AppendBulletItemMarker("gold", " Use the fit garment overlay to see how ease, armhole depth, neckline depth, " &
                                       "shoulder pad allowance, length, and other settings change your style from that of " &
                                       "your fitting garments.", sBodyText)
                ' The gray item ties the overlay to the Fitting Garments defaults.
                AppendBulletItemMarker("gray", "Defaults saved for Fitting Garments will also determine the display of the fit " &
                                       "garment overlay.", sBodyText)
                ' The sixth item, blue, gives the View menu route.
                AppendBulletItemMarker("blue", "The fit garment overlay can be toggled on and off under the View menu.", sBodyText)
                ' Red: the overlay can be saved and printed.
                AppendBulletItemMarker("red", "The fit garment overlay can be saved and printed with the patterns, if desired.", sBodyText)
                ' Green, the eighth item, ends the list.
                AppendBulletItemMarker("green", "Settings made on the Defaults screen Overlay tab will be used to display the " &
                                       "fit garment overlay.", sBodyText)
                ' Closes the eight-item list.
                EndBulletList(sBodyText)

                ' FitGarmentOverlay first.
                sImageName = sImagePath & "FitGarmentOverlay.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' Defaults4 is the same screenshot shown at the end of the Defaults image run.
                sImageName = sImagePath & "Defaults4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page.
            Case "Fit Overlay Settings", "Overlay Tab", "Fit Garment Overlay Settings"
                ' The same intro as the overlay topic.
                InsertHelpRow("The fit garment overlay is a representation of your body measurements with the same ease and " &
                              "fit settings set for the Fit Garment defaults.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item names the Fitting Garments defaults.
                AppendBulletItemMarker("blue", "Defaults saved for Fitting Garments on the  Defaults screen will be used to " &
                                       "display the fit garment overlay.", sBodyText)
                ' Red adds the Overlay tab settings.
                AppendBulletItemMarker("red", "Settings made on the Defaults screen Overlay tab will also be used to display " &
                                       "the fit garment overlay.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "FitOverlaySettings.png"
                ' The only picture for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page. The folder names in the items must agree with "File
            ' Types", "Back Up Files" and "Save Patterns".
            Case "Folders", "Open Program Folder", "Files"
                ' Three literals form one row.
                InsertHelpRow("The PatternMaster programs use several folders for storing data and files " &
                              "saved in the programs.  You can view these folders and access saved files by " &
                              "choosing Open Program Folder on the Home screen.", sBodyText)
                ' Eight items, so the rotation ends on green.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The blue item says where the databases are kept.
                AppendBulletItemMarker("blue", "Your database files that house all of the data saved in the program such as settings and " &
                                       "styles are stored in the Databases folder.  For example, the database for " &
                                       "PatternMaster Boutique v7 is PMB7Charts.sdf.", sBodyText)
                ' Red covers patterns by garment type.
                AppendBulletItemMarker("red", "Your patterns will be saved in the PatternMaster/Patterns folder in the " &
                                       "corresponding garment type sub folder.", sBodyText)
                ' Backslash paths inside the help text are literal display text. They are not
                ' built from gsSystemPath.
                AppendBulletItemMarker("green", "For example, blouse styles will be saved in the \Patterns\Blouses folder as " &
                                       "an LAS file type.  The style sketches in the lower left corner of each garment " &
                                       "design screen will be saved in the Patterns\Blouses\Images folder as a LAS file type.", sBodyText)
                ' Gold repeats the LAS restriction from the file types topic.
                AppendBulletItemMarker("gold", "The LAS file type is a proprietary file type and can only be used in " &
                                       "PatternMaster programs. ", sBodyText)
                ' Gray has six literals on reopening limits.
                AppendBulletItemMarker("gray", "Once saved to your computer, the pattern files and sketches can be edited " &
                                       "in Pattern Editor or used in Yardage Calculator to create cutting guides. " &
                                       "The files saved in the Patterns folder CANNOT be reopened in the PatternMaster " &
                                       "Style Editor.  You cannot edit patterns in Pattern Editor and reopen them in Style " &
                                       "Editor.  You can reopen your style record and edit notes, photos, style options, " &
                                       "and settings in Style Editor.  See Style Catalog for additional details.", sBodyText)
                ' The sixth item, blue, covers summaries and their images.
                AppendBulletItemMarker("blue", "Your Style Summary including images will be saved in the Summaries folder as the " &
                                       "selected file type - DOCX, RTF, or PDF.  Images associated with the Summary will " &
                                       "be saved in the Summaries\Images folder.", sBodyText)
                ' Red covers charts.
                AppendBulletItemMarker("red", "Measurements charts will be saved to the Charts folder.", sBodyText)
                ' Green, the eighth item, covers layouts.
                AppendBulletItemMarker("green", "Layouts saved in the Yardage Calculator will be saved in the Layouts folder " &
                                       "in the PatternMaster .LYT format.  These files can only be reopened " &
                                       "in Yardage Calculator.", sBodyText)
                ' Closes the eight-item list.
                EndBulletList(sBodyText)
                ' Repeats the backup folder set named in "Back Up Files".
                InsertNote("We HIGHLY recommend that you save all files associated with PatternMaster in these folders.  " &
                           "The back up utility will back up the Databases, Patterns, and Summaries folders.  If you " &
                           "choose to save files elsewhere, you will need to back them up manually to avoid loss of " &
                           "data.", sBodyText)
                ' The second note covers the sub-folders.
                InsertNote("The pattern sub folders will correspond to the garment types available in your " &
                           "PatternMaster program.", sBodyText)
                ' The third note is a cross-reference.
                InsertNote("See also File Types.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)

                ' One screenshot per folder, in the order the list describes them.
                sImageName = sImagePath & "FoldersProgram.png"
                ' FoldersProgram first, then one image per folder.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersDatabases.png"
                ' Databases.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersPatterns.png"
                ' Patterns.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersPatternsImages.png"
                ' Patterns images.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersSummaries.png"
                ' Summaries.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersSummariesImages.png"
                ' Summaries images.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersCharts.png"
                ' Charts.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "FoldersLayouts.png"
                ' Layouts, the eighth and last.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Garment Dimensions", "Dimensions Tab"
                ' Two literals. The second begins with two spaces.
                InsertHelpRow("The finished garment dimensions can be viewed on the Dimensions tab on the left side of any garment style screen while in the Classic Interface." &
                              "  The garment dimensions will change as you make changes to the style options and settings.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "DimensionsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row plus a note, with one picture. GarmentsMenus.png is also shown in
            ' "Style Editor".
            Case "Garments Menu"
                ' Five literals form one row.
                InsertHelpRow("The Garments menu and Garments drop down box on the top toolbar provide access to all " &
                              "of the garment design screens in your program.  After loading the desired measurement chart, " &
                              "choose the type of garment that you want to design from the Garments menu.   Each garment design " &
                              "screen provides dozens of styles, style options, and design settings.  Your custom fit patterns " &
                              "are drafted as you make your selections.", sBodyText)
                ' The note follows the row directly.
                InsertNote("The Garments menus will vary among the PatternMaster programs.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)

                sImageName = sImagePath & "GarmentsMenus.png"
                ' GarmentsMenus.png from the index folder.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and two pictures.
            Case "Getting Started"
                ' Two literals form one row.
                InsertHelpRow("The Getting Started article found on the Help Center screen displays an informative " &
                              "article written by our technical support staff to get you started using PatternMasteri", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)

                ' Two screenshots in numeric order.
                sImageName = sImagePath & "GettingStarted1.png"
                ' GettingStarted1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "GettingStarted2.png"
                ' GettingStarted2 second.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture.
            Case "Guide Sheets"
                ' Six literals form one row.
                InsertHelpRow("As you select your style options, the program will generate a guide sheet specific " &
                              "to your style.  The Guide Sheet will include the number of patterns to cut, notions " &
                              "for your style, and specific step-by-step instructions on how to sew your garment " &
                              "together.  You can preview the Guide Sheet by choosing Preview Guide Sheet from the View " &
                              "drop down menu or the top toolbar.  We HIGHLY recommend that you review your Guide Sheet " &
                              "prior to printing and saving.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                sImageName = sImagePath & "GuideSheet.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Each Home screen panel gets its own label and its own list, so each list must be
            ' closed before the next panel label.
            Case "Home Screen"
                ' Two literals form the first row.
                InsertHelpRow("To launch PatternMaster, click on the PatternMaster icon on your desktop or on " &
                              "the Windows Start/Programs menu.  The PatternMaster Home screen will appear.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals form the second row.
                InsertHelpRow("The PatternMaster Home screen provides links to all program functions, instruction guides, " &
                              "tutorials, technical support and updates.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' The third row.
                InsertHelpRow("To access a desired feature or function, simply click on it on the Home screen.", sBodyText)
                ' A blank row before the first panel label.
                InsertBlankRow(sBodyText)

                ' The label text includes markup and is written out as given.
                InsertHelpLabel("Home Screen Top Panel</strong>", sBodyText)
                ' The top panel list has four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Classic/Designer.
                AppendBulletItemMarker("blue", "<strong>Classic/Designer</strong> - toggles the garment design screens between the " &
                                       "Classic Interface style and the Designer Interface style.", sBodyText)
                ' The curly apostrophe is a literal character.
                AppendBulletItemMarker("red", "<strong>Folder</strong> - accesses the folder on your computer’s hard drive where the " &
                                       "program files reside.  Here you will find your saved " &
                                       "patterns, summaries, and charts.", sBodyText)
                ' Help has four literals.
                AppendBulletItemMarker("green", "<strong>Help</strong> – launches the on-screen help.  Here you can also access the " &
                                       "program help guides in PDF format and a list of design and fit settings " &
                                       "in alphabetical order.  To access additional help items, " &
                                       "click on the Help menu on the top toolbar.", sBodyText)
                ' Exit is the fourth item.
                AppendBulletItemMarker("gold", "<strong>Exit</strong> - closes the program.", sBodyText)
                ' Closes the top panel list.
                EndBulletList(sBodyText)

                ' Second panel, same label-then-list pattern.
                InsertHelpLabel("Home Screen Left Panel</strong>", sBodyText)
                ' The left panel list has three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Measurements.
                AppendBulletItemMarker("blue", "<strong>Measurements</strong> - launches the measurement data entry screen.", sBodyText)
                ' Fit Garments has four literals.
                AppendBulletItemMarker("red", "<strong>Fit Garments</strong> - launches the Fit Garments screen.  Fit garments " &
                                       "should be drafted, printed, and sewn for each new measurement chart " &
                                       "to test the measurements before proceeding to design " &
                                       "styles.", sBodyText)
                ' Clients is the third item.
                AppendBulletItemMarker("green", "<strong>Clients</strong> - provides a screen for entering customer information " &
                                       "such as name, address, telephone, and email.", sBodyText)
                ' Closes the left panel list.
                EndBulletList(sBodyText)

                ' The centre panel list holds a single item.
                InsertHelpLabel("Home Screen Center Panel</strong>", sBodyText)
                ' The center panel holds one item.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Three literals form it.
                AppendBulletItemMarker("blue", "<strong>Style Editor - Garment Types</strong> - launches the Style screens that " &
                                       "draft patterns automatically to the measurements, style options " &
                                       "and design settings selected.", sBodyText)
                ' Closes the center list.
                EndBulletList(sBodyText)

                ' Fourth panel.
                InsertHelpLabel("Home Screen Right Panel</strong>", sBodyText)
                ' The right panel has two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Settings.
                AppendBulletItemMarker("blue", "<strong>Settings</strong> - accesses the program’s settings " &
                                       "screen, back up utility, updates, and de-activation.", sBodyText)
                ' Editor.
                AppendBulletItemMarker("red", "<strong>Editor</strong> - provides a word processor similar to Microsoft Word " &
                                       "for editing Style Summaries and Measurement Charts.", sBodyText)
                ' Closes the right list.
                EndBulletList(sBodyText)

                ' Bottom panel, the last list on the page.
                InsertHelpLabel("Home Screen Bottom Panel</strong>", sBodyText)
                ' The bottom panel has four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("blue", "<strong>Style Catalog</strong> - launches the Style Catalog screen that will " &
                                       "display styles that you have saved in the program.", sBodyText)
                ' Wild Styles.
                AppendBulletItemMarker("red", "<strong>Wild Styles</strong> - launches the PatternMaster library of preset " &
                                       "styles for design inspiration and quick pattern drafting.", sBodyText)
                ' Four literals form the Pattern Editor item.
                AppendBulletItemMarker("green", "<strong>Pattern Editor</strong> - launches the CAD tool to edit patterns drafted " &
                                       "in Style Editor into other styles.  The last pattern file saved " &
                                       "in the Pattern Editor " &
                                       "will also be displayed for quick access.", sBodyText)
                ' Three literals form the Yardage Calculator item.
                AppendBulletItemMarker("gold", "<strong>Yardage Calculator</strong> - launches the yardage layout tool to create " &
                                       "cutting guides and determine yardage requirements.  The last layout " &
                                       "file saved in the Yardage Calculator will also be displayed for quick access.", sBodyText)
                ' Closes the bottom list.
                EndBulletList(sBodyText)

                ' An overview screenshot, then one screenshot per numbered view.
                sImageName = sImagePath & "HomeScreen.png"
                ' HomeScreen.png first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "HomeScreen1.png"
                ' HomeScreen1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "HomeScreen2.png"
                ' HomeScreen2.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "HomeScreen3.png"
                ' HomeScreen3.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "HomeScreen4.png"
                ' HomeScreen4, the fifth and last.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The note after the list matches the notes in both interface topics.
            Case "Interface Style"
                ' The intro row names both styles.
                InsertHelpRow("PatternMaster v7 provides to interface styles - Classic and Designer.", sBodyText)

                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The Designer interface opens with style images.
                AppendBulletItemMarker("blue", "The Designer interface opens with images of each of the main styles available for the selected garment (such as tops or pants). ", sBodyText)
                ' Styles are made by selecting images.
                AppendBulletItemMarker("red", "Create your style in the Designer interface by selecting the image for the desired option.", sBodyText)
                ' The Classic layout.
                AppendBulletItemMarker("green", "The Classic interface displays the traditional garment drafting screens with the patterns drafted on the Patterns tab on the left. Style options (darts, collars, sleeve, pockets, etc.) and settings will be displayed on tabs on the right.", sBodyText)
                ' Classic drafting.
                AppendBulletItemMarker("gold", "Draft your style in the Classic interface by clicking on the corresponding option button.  The patterns will update automatically.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)

                ' Three literals form the note.
                InsertNote("If you began the design process in the Designer interface and pressed Draft Patterns on the Designer toolbar, " &
                           "the Classic interface will open with all of your style options selected. You can now make any changes to style " &
                           "options and select additional pockets. You can also make changes to any of the available design and fit settings.", sBodyText)

                ' Designer2 and Classic2 are the same files used by "Designing a Style", in the
                ' opposite order.
                sImageName = sImagePath & "Designer2.png"
                ' Designer2 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "Classic2.png"
                ' Classic2 second.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page.
            Case "Measurement Notes", "Notes", "Chart Notes"
                'Enter Chart Notes
                InsertHelpRow("To add custom notes to the measurement chart, press the Notes button on the Measurement screen " &
                              "toolbar.  The Notes screen will appear.", sBodyText)
                ' Eleven items, so the rotation ends on blue.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The Notes field is not directly editable.
                AppendBulletItemMarker("blue", "The Notes field on the Measurement Charts screen cannot be edited directly.", sBodyText)
                ' States the limit of 10 notes. The check for that limit belongs to the Notes
                ' screen, not to this text.
                AppendBulletItemMarker("red", "You can enter up to 10 custom notes with labels as well as a block of text.", sBodyText)
                ' On/Off enables a label.
                AppendBulletItemMarker("green", "To add a note, check the On/Off button to the right of the label.", sBodyText)
                ' Label and entry.
                AppendBulletItemMarker("gold", "Enter the note label and the note entry.", sBodyText)
                ' Two literals form the Add step.
                AppendBulletItemMarker("gray", "Press the Add button to format the notes and add them to the Notes field " &
                                       "on the Measurement Charts screen.", sBodyText)
                ' The sixth item, blue.
                AppendBulletItemMarker("blue", "To edit or clear notes, press the Notes button.", sBodyText)
                ' Three literals on arrow keys.
                AppendBulletItemMarker("red", "To edit existing notes text, click on the text in the Notes field to highlight it.  " &
                                       "Press the RIGHT ARROW key to move to the end of the text.  Press the LEFT ARROW key " &
                                       "to move to the begging of the text.", sBodyText)
                ' Unchecking hides a label.
                AppendBulletItemMarker("green", "Uncheck any labels you do not wish to display.", sBodyText)
                ' Clear, with the undo warning.
                AppendBulletItemMarker("gold", "Press the Clear button to clear all of the labels.  This command CANNOT be undone.", sBodyText)
                ' Set Labels as Default.
                AppendBulletItemMarker("gray", "Check the Set Labels as Default if you wish to display the same note labels " &
                                       "each time you enter the Notes screen.", sBodyText)
                ' The eleventh item, blue.
                AppendBulletItemMarker("blue", "The notes will be formatted and placed on the measurement chart when you " &
                                       "print the chart.", sBodyText)
                ' Closes the eleven-item list.
                EndBulletList(sBodyText)

                ' The pictures for this topic live in the ChartsHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' With gsSystemPath "C:\App" this builds
                ' "C:\App\Help\Images\ChartsHelp\NotesToolbar.png".
                sImageName = sImagePath & "NotesToolbar.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' MeasNotes.png is also read from ChartsHelp.
                sImageName = sImagePath & "MeasNotes.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture. VideosTab.png is also shown in "Videos".
            Case "Measuring Videos"
                ' Three literals form one row.
                InsertHelpRow("You can access the measuring videos on the Help Center Videos tab.  When you choose " &
                              "Videos on the Measurement screen, the video for the currently selected measurement " &
                              "will play.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' VideosTab.png from the index folder.
                sImageName = sImagePath & "VideosTab.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Optional Bra Measures", "Optional Measurements"
                ' Two literals form the intro.
                InsertHelpRow("The Measurements screen in PatternMaster Curves provides several optional measurements " &
                              "for drafting bras.", sBodyText)
                ' The note follows the intro directly.
                InsertNote("The program can calculate any or all of these measurements as desired.", sBodyText)
                ' Five items, blue, red, green, gold, blue.
                SetBulletListCounter(sColSpan, sBodyText)
                ' The zero rule matches "Chart Functions" and "Save Measurements".
                AppendBulletItemMarker("blue", "To calculate measurements, you must enter a valid NON-zero number for ALL " &
                                       "measurements that do not have a check box next to them.  " &
                                       "<strong>Any measurment that does not have check box next to it is REQUIRED</strong>.", sBodyText)
                ' Two literals on optional boxes.
                AppendBulletItemMarker("red", "Check the boxes next to any of the optional measurements you want to enter and " &
                                       "then enter the measurements in those boxes.", sBodyText)
                ' Saving calculates the bra measures.
                AppendBulletItemMarker("green", "Press <strong>Save</strong> on the toolbar to calculate any bra measurements.", sBodyText)
                ' Two literals on editing calculated values.
                AppendBulletItemMarker("gold", "To make changes to any calculated measurements, check the box next to the " &
                                       "measurement to enable it and change the data as desired.", sBodyText)
                ' The fifth item is blue again.
                AppendBulletItemMarker("blue", "Press <strong>Save</strong> on the toolbar to save the final chart.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' The pictures for this topic live in the ChartsHelp folder. SaveToolbar.png here
                ' is the same file "Save Measurements" uses.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' PMVOptionalMeas.png from ChartsHelp.
                sImageName = sImagePath & "PMVOptionalMeas.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' SaveToolbar.png from ChartsHelp.
                sImageName = sImagePath & "SaveToolbar.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The two notes come before the list so the scope of optional data is stated first.
            Case "Optional Data"
                ' Two literals form the intro.
                InsertHelpRow("To enter and save optional data with the measurement chart, " &
                              "click on the Optional Data tab on the Measurements screen. ", sBodyText)
                ' Three literals form the first note.
                InsertNote("Data entered here is optional.  It is not used directly by " &
                           "the program and will not affect how the patterns draft.  This data can be used as " &
                           "a reference for making design and fit settings.", sBodyText)
                ' Same quoted-setting note as in "Enter Measurements" and "Save Measurements",
                ' written as one longer line.
                InsertNote("If the " & Chr(34) & "Always include optional data on charts and summaries" & Chr(34) & " box is checked on the System Settings screen, any optional data saved with the chart " &
                           "will appear when the chart or summary is saved or printed.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals on pre-set measures.
                AppendBulletItemMarker("blue", "There are several pre-set measurements that you can use as desired.  " &
                                       "Pre-set measurements will vary among the PatternMaster programs.", sBodyText)
                ' Custom measures.
                AppendBulletItemMarker("red", "You can also enter and save additional custom measurements.", sBodyText)
                ' Label then value.
                AppendBulletItemMarker("green", "Enter the measurement label and then enter the desired measurement.", sBodyText)
                ' Two literals on default labels.
                AppendBulletItemMarker("gold", "Check whether to save the measurement labels as default.  " &
                                       "If checked, the labels will appear for each measurement chart.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' The pictures for this topic live in the ChartsHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' OptionalData.png from ChartsHelp.
                sImageName = sImagePath & "OptionalData.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three bullets describing one tab, with no enable/disable pattern.
            Case "Patterns Tab"
                ' The trailing spaces are part of the string.
                InsertHelpRow("The Patterns tab is found on all of the Garment Style screens.  ", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Patterns update as options change.
                AppendBulletItemMarker("blue", "The Patterns tab displays the drafted patterns as the style options and settings change.", sBodyText)
                ' Sketches.
                AppendBulletItemMarker("red", "The Patterns tab also displays the style sketches for the currently selected style options.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "The Style Summary, Defaults Summary, and Garment Dimensions can also be found " &
                                       "on the Patterns tab.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "PatternsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The last intro row and the note match "Printing to PDF" except for the screen named
            ' in the article pointer.
            Case "PDF Files"
                ' Five literals form one row.
                InsertHelpRow("PDF stands for Portable Document Format.  It is a file format that was created to " &
                              "represent documents independent of specific application software and operating systems " &
                              "such as Windows or Mac.  Each PDF file contains all of the information needed to " &
                              "display the document as it looked when it was created by the application.  All of the graphics, " &
                              "fonts, font properties, text, and layout are included in the PDF file.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("PDF files are most typically opened by Adobe Reader or programs such as Word.  " &
                              "Styles summaries can be saved in the PDF format on the Save Style screen.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("If you are unfamiliar with printing to PDF, see the article Printing to PDF on " &
                              "the Articles tab on the PatternMaster Home screen. ", sBodyText)
                ' The same print-to-PDF advice appears in "Printer Setup" and "Printing to PDF".
                InsertNote("We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  " &
                           "The PDF document will allow you to review the pages exactly as they will print including registration marks and " &
                           "row and column numbering to determine if there are any issues with the patterns to be printed.  " &
                           "Reviewing the PDF document prior to printing will help you avoid wasting paper.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' FileFormats.png is shared with "File Types".
                sImageName = sImagePath & "FileFormats.png"
                ' FileFormats.png first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' PDFFile.png from the index folder.
                sImageName = sImagePath & "PDFFile.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same three-bullet pattern as the other tab topics.
            Case "Pockets Tab"
                ' Two literals form the intro.
                InsertHelpRow("The Pockets tab contains all of the pocket styles and settings.  " &
                              "Pocket options will vary among the PatternMaster programs.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Pockets depend on styles.
                AppendBulletItemMarker("blue", "Available pockets will be dependent upon the styles chosen on the Styles tab.", sBodyText)
                AppendBulletItemMarker("red", "As you select pockets, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the pocket will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "PocketsTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The four notes follow the two steps. The last one repeats the print-to-PDF advice.
            Case "Printer Setup"
                ' Two literals form the intro.
                InsertHelpRow("When you first press Print Patterns, the properties screen for your current printer " &
                              "driver will appear.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Printer choices.
                AppendBulletItemMarker("blue", "Select the printer name, paper size, paper orientation, and all other printer settings.", sBodyText)
                ' Two literals on returning to setup.
                AppendBulletItemMarker("red", "Once on the print screen, you can return to the Printer Properties screen by pressing the " &
                                       "Print Setup button.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' Five literals form the first note.
                InsertNote("If you are installing the printer or plotter driver for the first time, it is helpful to print " &
                           "the test page during the driver installation process.  If your printer or plotter does not work in " &
                           "Windows, it will not work in the PatternMaster program.  Printer functions are solely determined by " &
                           "your printer’s device driver.  For example, if your driver does not have a Custom Paper Size option, " &
                           "we cannot provide one.", sBodyText)
                ' Two literals form the second note.
                InsertNote("Be certain your printer name can be selected in the first drop down box in the Print Setup screen.  " &
                           "If not, you will need to install the proper driver through the Windows/Add Printer icon.", sBodyText)
                ' Three literals form the third note.
                InsertNote("The Print Setup screens for your printer driver may look different than those pictured here.  " &
                           "Print Setup screens and properties will vary with your version of Windows. Your printer manual and " &
                           "manufacturer can guide you further.", sBodyText)
                ' Five literals form the fourth note.
                InsertNote("We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  " &
                           "The PDF document will allow you to review the pages exactly as they will print including registration marks and " &
                           "row and column numbering to determine if there are any issues with the patterns to be printed.  " &
                           "Reviewing the PDF document prior to printing will help you avoid wasting paper.  If you are unfamiliar with " &
                           "printing to PDF, review the article on the Articles tab on the Home screen.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' The pictures for this topic live in the PrintHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' The numbered file comes before the unnumbered one.
                sImageName = sImagePath & "PrintSetup1.png"
                ' PrintSetup1 from PrintHelp.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "PrintSetup.png"
                ' PrintSetup after it.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two separate lists, one per route, each with its own intro row. Their last three
            ' items are identical.
            Case "Print Guide Sheet"
                ' Two literals form the intro.
                InsertHelpRow("Your guide sheet can be viewed and printed from the main PatternMaster Print screen " &
                              "or from the Style Catalog screen.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Introduces the first route.
                InsertHelpRow("To print from the PatternMaster Print screen:", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To view and print your guide sheet, create your style and choose " &
                                       "Print on the top toolbar.", sBodyText)
                ' Guide Sheet tab.
                AppendBulletItemMarker("red", "Click on the Guide Sheet tab on the Print screen.", sBodyText)
                ' Print Guide Sheet button.
                AppendBulletItemMarker("green", "Press the Print Guide Sheet button on the Print Style toolbar.", sBodyText)
                ' Preview.
                AppendBulletItemMarker("gold", "The Print Preview screen will appear.", sBodyText)
                ' Settings and Print.
                AppendBulletItemMarker("gray", "Make any desired paper and print settings and press the Print button.", sBodyText)
                ' Two literals. This is the sixth item.
                AppendBulletItemMarker("blue", "Your guide sheet can be printed without the images to save paper," &
                                       " if desired. Check or uncheck the Print Images box as desired.", sBodyText)
                ' Closes the first route list.
                EndBulletList(sBodyText)
                ' Introduces the second route.
                InsertHelpRow("To print from the Style Catalog screen:", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("blue", "To view and print your guide sheet, choose Style Catalog on the Home screen.", sBodyText)
                ' Select the style.
                AppendBulletItemMarker("red", "Select the style for the guide sheet you wish to print.", sBodyText)
                ' Print button.
                AppendBulletItemMarker("green", "Press the Print button on the toolbar.", sBodyText)
                ' Preview.
                AppendBulletItemMarker("gold", "The Print Preview screen will appear.", sBodyText)
                ' Settings.
                AppendBulletItemMarker("gray", "Make any desired paper and print settings and press the Print button.", sBodyText)
                ' The sixth item.
                AppendBulletItemMarker("blue", "Your guide sheet can be printed without the images to save paper," &
                                       " if desired. Check or uncheck the Print Images box as desired.", sBodyText)
                ' Closes the second list.
                EndBulletList(sBodyText)

                ' These files come from the default index folder, because this branch never
                ' switches folders.
                sImageName = sImagePath & "PrintGuideSheet1.png"
                ' PrintGuideSheet1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "PrintGuideSheet2.png"
                ' PrintGuideSheet2.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "PrintGuideSheetCatalog.png"
                ' PrintGuideSheetCatalog.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Both screens are covered. The folder is switched between images to take each file
            ' from where it lives.
            Case "Printing to PDF"
                ' Two literals.
                InsertHelpRow("PDF files are most typically opened by Adobe Reader or programs such as Word.  " &
                              "Styles summaries can be saved in the PDF format on the Save Style screen.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("If you are unfamiliar with printing to PDF, see the article Printing to PDF on " &
                              "the Articles tab on the PatternMaster Help screen. ", sBodyText)
                ' Four literals.
                InsertNote("We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  " &
                           "The PDF document will allow you to review the pages exactly as they will print including registration marks and " &
                           "row and column numbering to determine if there are any issues with the patterns to be printed.  " &
                           "Reviewing the PDF document prior to printing will help you avoid wasting paper.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Sets the default index folder, so PDFFile.png is read from the same place as in
                ' "PDF Files".
                sImagePath = gsSystemPath & "\Help\Images\IndexHelp\"
                ' With gsSystemPath "C:\App" this is "C:\App\Help\Images\IndexHelp\PDFFile.png".
                sImageName = sImagePath & "PDFFile.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' The remaining two files of this branch come from PrintHelp.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\PrintHelp\PrintPDFDriver.png".
                sImageName = sImagePath & "PrintPDFDriver.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' PrintPDFArticle, also from PrintHelp.
                sImageName = sImagePath & "PrintPDFArticle.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The first sentence matches one item in "Assembling Patterns". The note matches
            ' "Registration Marks".
            Case "Print Numbering"
                ' Four literals.
                InsertHelpRow("Each page will be numbered with a row and column according to the number of pages " &
                              "needed to create the patterns.  The pages will overlap.  The amount of overlap may vary " &
                              "depending upon how the printer pulls the paper through the machine.  We have no control over " &
                              "this behavior.", sBodyText)
                ' Three literals.
                InsertNote("You can toggle on/off the print numbering and registration marks on the System Settings " &
                           "screen.  You can also set a program alert to tell you when print number and registration marks " &
                           "have been turned off.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Switch to PrintHelp for the numbering screenshot.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\PrintHelp\PrinterNumbers.png".
                sImageName = sImagePath & "PrinterNumbers.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' Switch back to the index folder. Without this, PrintSettings.png would be looked
                ' up in PrintHelp.
                sImagePath = gsSystemPath & "\Help\Images\IndexHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\IndexHelp\PrintSettings.png".
                sImageName = sImagePath & "PrintSettings.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The flip note explains why a flip checkbox appears among
            ' the steps.
            Case "Printing Patterns", "Print Style"
                ' Two literals.
                InsertHelpRow("To print the patterns, Style Summary, and Guide Sheet choose Print on the top toolbar of " &
                              "the Classic Interface garment screen.", sBodyText)
                ' Two literals.
                InsertNote("If you chose to go to the Print screen directly after saving a style, " &
                           "the Style Name screen will not appear.", sBodyText)
                ' Three literals.
                InsertNote("PatternMaster patterns automatically draft for " &
                           "the left side of the body.  If you are using measurements for the right side of the body, " &
                           "you can choose to flip the patterns before printing.", sBodyText)
                ' Eight items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Enter the style name you wish to print on the patterns, Summary and Guide " &
                                       "Sheet and press Next.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("red", "When the Print Style Screen appears, you will see a window containing all " &
                                       "of the pattern pieces that make up your style including any facings or linings " &
                                       "you may have selected.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "You will also see a front and back sketch of your style on the right side " &
                                       "of the screen.", sBodyText)
                ' Overlay choice.
                AppendBulletItemMarker("gold", "Check whether to print the patterns with the fit garment overlay.", sBodyText)
                ' Flip choice.
                AppendBulletItemMarker("gray", "Check whether to flip the patterns for the right side of the body.", sBodyText)
                ' The sixth item, three literals.
                AppendBulletItemMarker("blue", "Check whether to add a print calibration square to your patterns.  " &
                                       "This calibration square can be measured after printing your patterns on paper " &
                                       "or projecting them to be certain they printed to the correct scale.", sBodyText)
                ' Print button.
                AppendBulletItemMarker("red", "Press the Print Patterns button to print the patterns.", sBodyText)
                ' The eighth item, two literals.
                AppendBulletItemMarker("green", "See the section on the PatternMaster Print Screen later in this chapter " &
                                       "for details on the functions and features of the Print screen.", sBodyText)
                ' Closes the eight-item list.
                EndBulletList(sBodyText)
                ' StyleName.png comes from the default index folder, before the folder is
                ' switched.
                sImageName = sImagePath & "StyleName.png"
                ' StyleName.png from the index folder.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' From here on the images come from PrintHelp. Setting the same path again before
                ' the next file leaves it unchanged.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' PrintScreenLeft.png from PrintHelp.
                sImageName = sImagePath & "PrintScreenLeft.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' PrintScreenRight.png from PrintHelp.
                sImageName = sImagePath & "PrintScreenRight.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two separate lists, one per route, like "Print Guide Sheet".
            Case "Print Summary"
                ' Two literals.
                InsertHelpRow("Your summary can be printed from the main PatternMaster Print screen or from " &
                              "the Style Catalog screen.", sBodyText)
                ' Two literals.
                InsertNote("To save your Style Summary as a DOCX or RTF document that can be edited " &
                           "in Word, choose Save on the toolbar and follow the instructions found under Save Style.", sBodyText)
                ' Introduces the first route.
                InsertHelpRow("To print from the PatternMaster Print screen:", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To view and print your summary, create your style and choose <strong>Print</strong> " &
                                       "on the top toolbar.", sBodyText)
                ' Summary tab.
                AppendBulletItemMarker("red", "Click on the Summary tab on the Print screen.", sBodyText)
                ' Print Summary button.
                AppendBulletItemMarker("green", "Press the Print Summary button on the Print Style screen toolbar.", sBodyText)
                ' Preview.
                AppendBulletItemMarker("gold", "The Print Preview screen will appear.", sBodyText)
                ' The fifth item.
                AppendBulletItemMarker("gray", "Make any desired paper and print settings and press the Print button.", sBodyText)
                ' Closes the first list.
                EndBulletList(sBodyText)
                ' Introduces the second route.
                InsertHelpRow("To print from the Style Catalog screen:", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To view and print your summary, choose <strong>Style Catalog</strong> on " &
                                       "the Home screen.", sBodyText)
                ' Select the style.
                AppendBulletItemMarker("red", "Select the style for the summary you wish to print.", sBodyText)
                ' Print Summary in the menu.
                AppendBulletItemMarker("green", "Choose <strong>Print Summary</strong> on the Print drop down menu on the toolbar.", sBodyText)
                ' Preview.
                AppendBulletItemMarker("gold", "The Print Preview screen will appear.", sBodyText)
                ' The fifth item.
                AppendBulletItemMarker("gray", "Make any desired paper and print settings and press the Print button.", sBodyText)
                ' Closes the second list.
                EndBulletList(sBodyText)
                ' These files come from the default index folder.
                sImageName = sImagePath & "PrintSummary1.png"
                ' PrintSummary1 first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "PrintSummary2.png"
                ' PrintSummary2.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "PrintSummaryCatalog.png"
                ' PrintSummaryCatalog.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single list, with the route through the Style Catalog only.
            Case "Print Yardage Summary"
                ' One row intro.
                InsertHelpRow("Your yardage summary can be printed from the Style Catalog screen.", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("blue", "To view and print your yardage summary, choose Style Catalog on the Home screen.", sBodyText)
                ' Select.
                AppendBulletItemMarker("red", "Select the style for the summary you wish to print.", sBodyText)
                ' Yardage Summary tab.
                AppendBulletItemMarker("green", "Click on the Yardage Summary tab.", sBodyText)
                ' Print.
                AppendBulletItemMarker("gold", "Press the Print button on the toolbar.", sBodyText)
                ' Preview.
                AppendBulletItemMarker("gray", "The Print Preview screen will appear.", sBodyText)
                ' The sixth item.
                AppendBulletItemMarker("blue", "Make any desired paper and print settings and press the Print button.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "PrintYardageCatalog.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three rows separated by blank rows, with one picture. HelpGuides.png is also shown
            ' in "Settings Help".
            Case "Program Guides"
                ' Two literals.
                InsertHelpRow("There are four program guides for the PatternMaster programs - Help Guide, Settings, " &
                              "Guide, Measuring and Fit Guide, and Pattern Editor Guide.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("The Help Guide, Settings Guide, and Measuring and Fit Guide can be accessed at the " &
                              "top of this Help screen.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' One row.
                InsertHelpRow("The Pattern Editor Guide can be accessed from the Help menu in the Pattern Editor.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' HelpGuides.png from the index folder.
                sImageName = sImagePath & "HelpGuides.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and two pictures. HelpCenterTab.png is reused by "Tabs".
            Case "Program Help"
                ' Three literals.
                InsertHelpRow("Program Help can be accessed by clicking on the Help button on most all " &
                              "PatternMaster screens.  The PatternMaster Help Center screen will appear.  " &
                              "All Help items can be accessed from the Help Center.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                sImageName = sImagePath & "HelpButtons.png"
                ' HelpButtons first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "HelpCenterTab.png"
                ' HelpCenterTab.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page.
            Case "Program Updates", "Updates", "Release Notes"
                ' Five literals.
                InsertHelpRow("PatternMaster automatically checks for new updates if you have an internet connection.  " &
                              "If it detects a new update, you will be prompted to download and install the update.  " &
                              "If you choose to install the update later, you can access the update by launching the " &
                              "program and choosing Check for Updates from the top Help menu.  " &
                              "Release Notes detail bug fixes, additions and changes made to the program in each update.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)

                ' The unnumbered screenshot comes before Updates1.
                sImageName = sImagePath & "Updates.png"
                ' Updates.png first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' Updates1.png.
                sImageName = sImagePath & "Updates1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The wording repeats "Assembling Patterns", and the note
            ' repeats "Print Numbering".
            Case "Registration Marks", "Print Registration Marks"
                ' Four literals.
                InsertHelpRow("Your patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner.  " &
                              "Select the default registration mark style on the System Settings screen.  Overlap each page " &
                              "matching the pie wedges by butting the pie wedges together to form a circle.   " &
                              "Match the L-shaped markings to form a cross.", sBodyText)
                ' Three literals.
                InsertNote("You can toggle on/off the print numbering and registration marks on the System Settings screen.  " &
                           "You can also set a program alert to tell you when print number and registration marks " &
                           "have been turned off.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' Every image in this branch comes from PrintHelp. Setting the same folder before
                ' each file does not change it.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\PrintHelp\PrintMarks.png".
                sImageName = sImagePath & "PrintMarks.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' PrintPieMarks.png from PrintHelp.
                sImageName = sImagePath & "PrintPieMarks.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' PrintLMarks.png from PrintHelp.
                sImageName = sImagePath & "PrintLMarks.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' This SystemSettings.png is the PrintHelp copy, which is a different file from
                ' the index-folder one used in "Default Program Settings".
                sImageName = sImagePath & "SystemSettings.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The limits of 5 reminders and 100 characters are stated in
            ' both the intro row and the steps.
            Case "Reminders", "Program Reminders"
                ' Four literals.
                InsertHelpRow("PatternMaster provides useful custom program reminders that you can choose to display.  " &
                              "You can create up to 5 custom reminders and set when to display the custom reminder.  " &
                              "To create new reminders or enable or disable existing reminders, choose Settings on the " &
                              "Home screen and click on the Reminders tab.", sBodyText)
                ' Eight items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' On/Off.
                AppendBulletItemMarker("blue", "To set a custom reminder, check the On/Off box to turn on the reminder.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "Enter the desired reminder text.  You can enter up to 100 characters per " &
                                       "reminder and select when to display the reminder.", sBodyText)
                ' Plus sign.
                AppendBulletItemMarker("green", "Press the Plus sign next to the Reminder to Add it.", sBodyText)
                ' Up to 5.
                AppendBulletItemMarker("gold", "Enter up to 5 custom reminders.", sBodyText)
                ' Save.
                AppendBulletItemMarker("gray", "Press the Save button when finished.", sBodyText)
                ' Chr(34) quotes the checkbox caption. The empty string before it adds nothing to
                ' the joined text.
                AppendBulletItemMarker("blue", "Your reminders will be displayed at the designated point in the program.  " &
                                       "You can disable the display of the reminder when it appears by checking the " &
                                       "" & Chr(34) & "Do not show this message again" & Chr(34) & " box.  You can turn on the display by returning " &
                                       "to the Create/Enable Reminders screen under the Help menu.", sBodyText)
                ' Disable.
                AppendBulletItemMarker("red", "Disable a reminder by unchecking the On/Off box.", sBodyText)
                ' Delete, the eighth item.
                AppendBulletItemMarker("green", "Delete a reminder by click on the X button next to the reminder.", sBodyText)
                ' Closes the eight-item list.
                EndBulletList(sBodyText)

                ' The settings screen first, then a sample reminder.
                sImageName = sImagePath & "RemindersScreen.png"
                ' RemindersScreen first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' Reminder.png second.
                sImageName = sImagePath & "Reminder.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The note before the steps warns that a changed printer can alter a saved layout.
            Case "Reprint Patterns"
                ' Four literals.
                InsertHelpRow("The PatternMaster Print screen will automatically save the layout of your patterns as " &
                              "seen on the Print screen each time you close the Print screen.  Reprint Patterns allows " &
                              "you to recall a style that has been previously printed and reprint it.  " &
                              "You can choose to print one or all patterns. ", sBodyText)
                ' Three literals.
                InsertNote("If settings for the printer you originally selected have changed since saving the selected " &
                           "print layout OR you have a different printer, the printer layout CANNOT reopen exactly " &
                           "the same as it was saved.", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("blue", "To reprint patterns, choose Style Catalog on the Home screen.", sBodyText)
                ' Reprint Patterns menu.
                AppendBulletItemMarker("red", "Choose <strong>Reprint Patterns</strong> on the Print drop down menu.", sBodyText)
                ' The list appears.
                AppendBulletItemMarker("green", "A list of saved print layouts will appear.", sBodyText)
                ' Select.
                AppendBulletItemMarker("gold", "Select the desired layout from the list box to view it.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gray", "Press the <strong>Reprint Patterns</strong> button on the toolbar and the Print " &
                                       "screen will open.", sBodyText)
                ' The sixth item, two literals.
                AppendBulletItemMarker("blue", "To delete the selected layout, press the Delete Print Layout button on " &
                                       "the Print screen toolbar.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)
                ' The picture for this topic lives in the PrintHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PrintHelp\"
                ' ReprintStyle.png from PrintHelp.
                sImageName = sImagePath & "ReprintStyle.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The factory-settings note is a short form of the one in the Defaults topic.
            Case "Reset Defaults"
                ' Two literals.
                InsertHelpRow("Reset Defaults deletes saved personal default settings for the selected garment types " &
                              "and returns the program to factory settings.", sBodyText)
                ' Two literals.
                InsertNote("Factory settings are not our recommendations for your personal " &
                           "settings.  They are simply a place for the program to start.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Choose a garment.
                AppendBulletItemMarker("blue", "To reset defaults, select a garment type on the Home screen.", sBodyText)
                ' Defaults.
                AppendBulletItemMarker("red", "Choose Defaults on the toolbar.", sBodyText)
                ' Select the types.
                AppendBulletItemMarker("green", "Select the desired garment types to reset.", sBodyText)
                ' Reset.
                AppendBulletItemMarker("gold", "Press the Reset button on the Defaults toolbar.", sBodyText)
                ' The fifth item.
                AppendBulletItemMarker("gray", "The program will be returned to factory settings for the selected " &
                                       "garment types.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "ResetDefaults.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The note comes before the steps so the optional-data rule is read before Save.
            Case "Save Measurements"
                ' One row intro.
                InsertHelpRow("To save measurements, choose Measurements on the Home screen.", sBodyText)
                ' Three literals.
                InsertNote("If the " & Chr(34) & "Always include optional data on charts and summaries" & Chr(34) & " box is checked " &
                           "on the System Settings screen, any optional data saved with the chart will appear " &
                           "when the chart or summary is saved or printed.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Enter.
                AppendBulletItemMarker("blue", "Enter or edit the measurements as desired.", sBodyText)
                ' Photos and notes.
                AppendBulletItemMarker("red", "Add any photos or notes.", sBodyText)
                ' The zero and blank rule matches "Chart Functions" and "Optional Bra Measures".
                AppendBulletItemMarker("green", "Press the Save button to add the measurement chart to the database.  " &
                                       "You MUST enter a complete and valid set of measurements.  " &
                                       "You CANNOT enter zero for any of the required measurements or leave " &
                                       "any required measurement boxes blank.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' Switches to ChartsHelp, so MeasScreen.png here is not the index-folder file of
                ' the same name.
                sImagePath = gsSystemPath & "\Help\Images\ChartsHelp\"
                ' With gsSystemPath "C:\App" this is
                ' "C:\App\Help\Images\ChartsHelp\SaveToolbar.png".
                sImageName = sImagePath & "SaveToolbar.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' MeasScreen.png from ChartsHelp.
                sImageName = sImagePath & "MeasScreen.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Three keys share this page. The last three items name the folders, and should agree
            ' with "File Types" and "Folders".
            Case "Save Patterns", "Save Style", "Save Summary"
                ' Six literals.
                InsertHelpRow("To save a style including the style record, patterns, and summary first make all of the " &
                              "desired style option selections and design and fit settings on the garment type screen.  " &
                              "A style record will be created in the database using the name you entered.  " &
                              "You can recall this style record and make changes to the style options or settings for " &
                              "the saved style OR you can draft the patterns for the style using a different " &
                              "measurement chart.", sBodyText)
                ' Same flip note as "Printing Patterns", except it says saving instead of
                ' printing.
                InsertNote("PatternMaster patterns automatically draft for " &
                           "the left side of the body.  If you are using measurements for the right side of the body, " &
                           "you can choose to flip the patterns before saving.", sBodyText)
                ' Ten items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Save.
                AppendBulletItemMarker("blue", "Choose <strong>Save</strong> on the top toolbar on the Classic Interface garment type screen.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("red", "Enter a name for your style in the textbox in the upper left corner of the Save " &
                                       "Style screen OR choose an existing style from the list box on the left should you wish " &
                                       "to replace the existing style with the current one.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "Select the format for the Style Summary. Choose from Word formats .DOCX or " &
                                       ".RTF or Adobe Reader .PDF.", sBodyText)
                ' Overlay.
                AppendBulletItemMarker("gold", "Check whether to save the patterns with the fit garment overlay.", sBodyText)
                ' Flip.
                AppendBulletItemMarker("gray", "Check whether to flip the patterns for the right side of the body.", sBodyText)
                ' The sixth item, three literals.
                AppendBulletItemMarker("blue", "Check whether to add a print calibration square to your patterns.  " &
                                       "This calibration square can be measured after printing your patterns on " &
                                       "paper or projecting them to be certain they printed to the correct scale.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "After entering a style name or selecting an existing style from the list box, " &
                                       "press Save on the Save Style toolbar.", sBodyText)
                ' The catalog.
                AppendBulletItemMarker("green", "The saved style will now be available on the Style Catalog screen.", sBodyText)
                ' Patterns folder.
                AppendBulletItemMarker("gold", "The patterns will be saved in the Patterns folder.", sBodyText)
                ' The tenth item.
                AppendBulletItemMarker("gray", "The style summary and style sketches will be saved in the Summaries folder.", sBodyText)
                ' Closes the ten-item list.
                EndBulletList(sBodyText)
                ' Two literals.
                InsertNote("To create PDF patterns files, see the articles - Printing to PDF and Projecting Your Patterns " &
                           "on the Articles tab.", sBodyText)
                ' Three save screenshots, then four folder screenshots that "Folders" and "Delete
                ' Patterns" also use.
                sImageName = sImagePath & "SaveStyle1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' SaveStyle2.
                sImageName = sImagePath & "SaveStyle2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' SaveStyle3.
                sImageName = sImagePath & "SaveStyle3.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' FoldersPatterns.
                sImageName = sImagePath & "FoldersPatterns.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' FoldersPatternsImages.
                sImageName = sImagePath & "FoldersPatternsImages.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' FoldersSummaries.
                sImageName = sImagePath & "FoldersSummaries.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' FoldersSummariesImages.
                sImageName = sImagePath & "FoldersSummariesImages.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The notes come before the steps. The response-time note is shared with "Send
            ' Summary", "Error Messages" and the deactivation topic.
            Case "Send Chart"
                ' Two literals.
                InsertHelpRow("To aid us in providing you with support for measuring and fitting, " &
                              "we may ask you to send us your measurement chart.", sBodyText)
                ' Two literals.
                InsertNote("If you use a web-based email such as GMAIL or Yahoo you will need to send " &
                           "the summary manually to support@brivomex.com.", sBodyText)
                ' Two literals.
                InsertNote("You can also send the measurement chart with the Style Summary from the Style Catalog screen, " &
                           "if desired.", sBodyText)
                ' Four literals.
                InsertNote("We typically respond to email within 24 hours.  If you do not hear from us " &
                           "after 48 hours, its likely that we did not receive your email.  Either resend the email or " &
                           "contact us via telephone during our telephone support hours.  See BrivoMex Customer Care " &
                           "under the Help menu for telephone support hours.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Measurements.
                AppendBulletItemMarker("blue", "To send us your measurement chart, choose Measurements on the Home screen.", sBodyText)
                ' Open.
                AppendBulletItemMarker("red", "Open the desired measurement chart.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "Be sure to include photos of your fitting garments if you have already made " &
                                       "them.", sBodyText)
                ' Email button.
                AppendBulletItemMarker("gold", "Press the <strong>Email</strong> button on the Measurements screen toolbar.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gray", "Enter your name, email address, phone number and any notes and press the " &
                                       "Send button.  Your information will go directly to our support staff and we will contact you shortly.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The toolbar image first, then the send screen.
                sImageName = sImagePath & "SendChartToolbar.png"
                ' SendChartToolbar first.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' SendChart second.
                sImageName = sImagePath & "SendChart.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The first item announces two routes. The next items give the unsaved-style route,
            ' then the saved-style route.
            Case "Send Summary"
                ' Two literals.
                InsertHelpRow("To aid us in providing technical or fitting support, " &
                              "we may ask you to send us a saved style summary.", sBodyText)
                ' Two literals.
                InsertNote("If you use a web-based email such as GMAIL or Yahoo you will need to send " &
                           "the summary manually to support@brivomex.com.", sBodyText)
                ' Four literals.
                InsertNote("We typically respond to email within 24 hours.  If you do not hear from us " &
                           "after 48 hours, its likely that we did not receive your email.  Either resend the email or " &
                           "contact us via telephone during our telephone support hours.  See BrivoMex Customer Care " &
                           "under the Help menu for telephone support hours.", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two ways.
                AppendBulletItemMarker("blue", "You can access Send Summary two ways.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "If you have not saved the style, make all style options and settings choices " &
                                       "and save the style. After saving the style, choose Send Summary from the next screen.", sBodyText)
                ' Saved route.
                AppendBulletItemMarker("green", "If you have already saved the style, choose Style Catalog on the Home screen.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gold", "Select the desired style from the list on the left or click on the image " &
                                       "to view the style.", sBodyText)
                ' Email button.
                AppendBulletItemMarker("gray", "Press the <strong>Email</strong> button on the Style Catalog toolbar.", sBodyText)
                ' The sixth item, three literals.
                AppendBulletItemMarker("blue", "Enter your name, email address, phone number and any notes and press the " &
                                       "Send button.  Your information will go directly to our support staff and we will " &
                                       "contact you shortly.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)

                ' Three screenshots in numeric order.
                sImageName = sImagePath & "SendSummary1.png"
                ' SendSummary1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "SendSummary2.png"
                ' SendSummary2.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "SendSummary3.png"
                ' SendSummary3.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This key is distinct from "Settings", which is a text-only overview.
            Case "Settings Help"
                'Help Guide
                InsertHelpRow("The Settings Guide provides a description of each and every design and fit setting " &
                              "in the PatternMaster programs.    ", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' PDF.
                AppendBulletItemMarker("blue", "You can access the Settings Guide in PDF form at the top of this Help screen.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "You can also access the Settings descriptions by clicking on the Settings " &
                                       "tab on this Help screen.  All settings are listed in alphabetical order.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "Settings descriptions are also displayed on the Defaults screen when you " &
                                       "select a setting.", sBodyText)
                ' The fourth item.
                AppendBulletItemMarker("gold", "Available settings will vary by PatternMaster program.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)

                ' StyleSettingsTab first. HelpGuides.png is shared with "Program Guides".
                sImageName = sImagePath & "StyleSettingsTab.png"
                ' StyleSettingsTab.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' HelpGuides.
                sImageName = sImagePath & "HelpGuides.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single overview row with no list and no picture, so sImageName stays empty for
            ' this key.
            Case "Settings"
                'Settings
                InsertHelpRow("There are TWO kinds of settings available in the PatternMaster programs.  " &
                              "System (program) settings provide settings for the global functions of the " &
                              "program. Fit and design settings provide customization for your styles.  " &
                              "See the specific Help sections for the desired Settings information.", sBodyText)


            ' A single row and one picture.
            Case "Sewing Help"
                ' Three literals.
                InsertHelpRow("Sewing Help, accessed on the Help Center screen, launches the PatternMaster " &
                              "Sewing Dictionary.  The Sewing Dictionary provides definitions for most " &
                              "common sewing terms and instructions for many sewing tasks.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' SewingHelpTab.png.
                sImageName = sImagePath & "SewingHelpTab.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The note after the rows limits what the sketch represents.
            Case "Sketches", "Style Sketches"
                ' Two literals.
                InsertHelpRow("A front and back sketch of the selected style options will appear in the lower right " &
                              "corner of the Classic Interface garment design screen below the patterns. ", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("A front and back sketch of the selected style options will appear on the right side " &
                              "of the Designer Interface screen. ", sBodyText)
                ' Two literals.
                InsertNote("This sketch is a visual aid only.  The sketch is not an exact representation " &
                           "of the finished garment.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The purpose of this sketch is to demonstrate how the main components (bodice, skirt or " &
                                       "pants, collar, pockets, sleeves, and cuffs) will look together.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("red", "Design options such as ease, armhole depth, button size, button width, " &
                                       "neckline depth, shoulder pad allowance, pocket size, collar width cuff " &
                                       "width, etc. will have no affect on the style depicted.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)

                ' Designer5 is the same image shown in "Designer Interface".
                sImageName = sImagePath & "Sketches.png"
                ' Sketches.png.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' Designer5.png.
                sImageName = sImagePath & "Designer5.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' SystemSettings2.png is the second System Settings screenshot, shared with "Default
            ' Program Settings".
            Case "Skins"
                ' Two literals.
                InsertHelpRow("Program skins allow you to customize the look of your PatternMaster program.  " &
                              "Select the desired program skin from the drop down box on the System Settings screen.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' SystemSettings2.png from the index folder.
                sImageName = sImagePath & "SystemSettings2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same three-bullet pattern as the other tab topics.
            Case "Sleeves Tab"
                ' Two literals.
                InsertHelpRow("The Sleeves tab contains all of the sleeves styles and settings.  " &
                              "Sleeve options will vary among the PatternMaster programs.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Sleeves depend on styles.
                AppendBulletItemMarker("blue", "Available sleeves will be dependent upon the style options chosen on the Styles tab.", sBodyText)
                AppendBulletItemMarker("red", "As you select sleeves, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the sleeve will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' One screenshot from the default index folder.
                sImageName = sImagePath & "SleevesTab.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' No picture is requested for this key. The page ends with the same gauge link row as
            ' the knit topic.
            Case "Stretch Gauge"
                'Design for Knits
                InsertHelpRow("To determine the amount of stretch for a particular fabric, print the Stretch Gauge " &
                              "at full scale and then follow the instructions below.  The Stretch Gauge can be " &
                              "found at the very end of the PatternMaster Help Guide.", sBodyText)
                ' Three literals.
                InsertNote("Percentage of stretch is an estimate only and will vary with " &
                           "the type of fabric selected.  The percentages to scale the patterns are guidelines " &
                           "only can be adjusted as desired.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Two literals.
                InsertHelpRow("See the Help section on Adjusting for Knits or the Appendix in the Help Guide " &
                              "for additional details.", sBodyText)
                ' Identical to the link row in "Knit Fabrics". Keep the target path and label the
                ' same in both.
                InsertHelpRow("Click here to print the stretch gauge.&nbsp;&nbsp;&nbsp;<a href=" & Chr(34) & gsSystemPath & "\Help\Stretch_Gauge.pdf" & Chr(34) & ">Stretch Gauge</a>", sBodyText)

            ' Four keys share this page. The notes after the list say what Update does not save.
            Case "Style Catalog", "Edit Style Record", "Open/Edit Style", "Edit Style Catalog"
                ' Three literals.
                InsertHelpRow("Style records created with <strong>Save</strong> can be opened and edited by choosing " &
                              "Style Catalog on the Home screen bottom panel.  You can choose any measurement chart " &
                              "for Style Catalog.", sBodyText)
                ' Thirteen items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To edit an existing style, first load the desired measurement chart on the " &
                                       "Measurements screen.", sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("red", "Choose <strong>Style Catalog</strong> on the Home screen bottom panel.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("green", "Select the desired style name from the list on the left or click on the " &
                                       "style image view the style summary, notes, and any images associated with the " &
                                       "style record.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("gold", "To set a style as active or inactive, check or uncheck the Style is Active box.  " &
                                       "<strong>Making a style inactive, does not delete the style.</strong>  " &
                                       "It only hides the style name in the list box, if Show All Styles is not checked.", sBodyText)
                ' Photos and notes.
                AppendBulletItemMarker("gray", "Add photos and notes as desired.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Press <strong>Update</strong> on the Style Catalog toolbar after making all desired " &
                                       "changes to the style record.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "Press <strong>Patterns</strong> on the Style Catalog toolbar to reopen the patterns on the garment type screen to draft to a new " &
                                       "measurement chart or make changes to the style options or design and fit settings.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "Press <strong>Delete</strong> on the Style Catalog toolbar to delete the style record, summary, and patterns.  This " &
                                       "command CANNOT be undone.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gold", "To add swatches or fabric descriptions to existing yardage layouts, click on the Yardage Details tab and " &
                                       "select the desired layout from the drop down box.", sBodyText)
                ' Yardage Details Save.
                AppendBulletItemMarker("gray", "Edit the layout details as desired and press the <strong>Save</strong> button on the Yardage Details tab.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To print the Style Summary, select the Style Summary tab and press the " &
                                       "<strong>Print Summary</strong> button on the Print drop down menu.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "To print the Guide Sheet, select the Guide Sheet tab and press the " &
                                       "<strong>Print Guide Sheet</strong> button on the Print drop down menu.", sBodyText)
                ' The thirteenth item, two literals.
                AppendBulletItemMarker("green", "To print the Yardage Summary, select the Yardage Summary tab and press the " &
                                       "<strong>Print Yardage Summary</strong> button on the Print drop down menu.", sBodyText)
                ' Closes the thirteen-item list.
                EndBulletList(sBodyText)
                ' This limit on Update is stated only in this note.
                InsertNote("<strong>Update</strong> only makes changes to the style record such as notes and photos.  " &
                           "It will not make or save any changes to the style options and design settings that you chose on " &
                           "the garment design screen when drafting the patterns.  " &
                           "<strong>Update</strong> does not save changes made to the Yardage Details.  " &
                           "See Edit Patterns for details on making changes to the patterns.", sBodyText)
                ' Three literals.
                InsertNote("The Style Summary displayed on the Style Catalog page DOES NOT contain " &
                           "the finished garment dimensions.  The patterns must be drafted first using the desired " &
                           "measurement chart before the garment dimensions can be calculated.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)

                ' Eight catalog screenshots, then Yardage4, which "Edit Layout Details" also
                ' shows.
                sImageName = sImagePath & "StyleCatalog1.png"
                ' StyleCatalog1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog2.png"
                ' StyleCatalog2.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog3.png"
                ' StyleCatalog3.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog4.png"
                ' StyleCatalog4.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog5.png"
                ' StyleCatalog5.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog6.png"
                ' StyleCatalog6.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog7.png"
                ' StyleCatalog7.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                sImageName = sImagePath & "StyleCatalog8.png"
                ' StyleCatalog8.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' Yardage4.
                sImageName = sImagePath & "Yardage4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The intro row, note and second row are separate so the note sits between them.
            Case "Style Editor"
                ' Three literals.
                InsertHelpRow("In the PatternMaster Style Editor, you can create hundreds of garment styles drafted to the " &
                              "measurements entered and the design and fit settings selected.  To access the PatternMaster Style Editor, " &
                              "choose from the available garment types in the Home screen center panel.", sBodyText)
                ' The note.
                InsertNote("The available garment types will vary among the PatternMaster programs. ", sBodyText)
                ' Two literals.
                InsertHelpRow("Review Chapter 3 in the Help Guide for details on Designing Styles or " &
                              "see the desired Help sections on this screen.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' GarmentsMenus.png is shared with "Garments Menu".
                sImageName = sImagePath & "StyleEditor.png"
                ' StyleEditor.png.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                sImageName = sImagePath & "GarmentsMenus.png"
                ' GarmentsMenus.png.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Repeats the sub-settings list from "Default Program Settings" and adds the
            ' calibration-square item.
            Case "Style Editor Settings"
                ' One row ending with a colon.
                InsertHelpRow("Style Editor settings include:", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Always set current garment settings as defaults on Defaults screen " &
                                       "(see the section on Defaults for a detailed explanation).", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "Always include optional data on charts and summaries (see the section " &
                                       "on Entering Measurements for a detailed explanation).", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("green", "Always run in touch screen mode.  When enabled, Touch Screen Mode " &
                                       "tells the program that you are using a device with a touch screen.  Additional " &
                                       "buttons will be available for devices with touch screens.", sBodyText)
                ' The fourth item, blue.
                AppendBulletItemMarker("blue", "Always add a print calibration square.  This calibration square can be " &
                                       "measured after printing your patterns on paper or projecting them to be " &
                                       "certain they printed to the correct scale.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "SESettings.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps end with Update Style, consistent with the "Style Catalog" note on what
            ' Update saves.
            Case "Style Notes"
                ' One row intro.
                InsertHelpRow("You can enter notes regarding a saved style on the Style Catalog screen.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style Catalog.
                AppendBulletItemMarker("blue", "Choose Style Catalog on the Home screen.", sBodyText)
                ' Select.
                AppendBulletItemMarker("red", "Select and view the desired style.", sBodyText)
                ' Notes tab.
                AppendBulletItemMarker("green", "Click on the Notes tab.", sBodyText)
                ' Enter.
                AppendBulletItemMarker("gold", "Enter a style description or notes as desired.", sBodyText)
                ' Update Style.
                AppendBulletItemMarker("gray", "Choose Update Style to save the information.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' StyleNotes.png.
                sImageName = sImagePath & "StyleNotes.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same three-bullet pattern as the other tab topics.
            Case "Style Tab"
                ' Two literals.
                InsertHelpRow("The Style tab contains all of the main style options for the garment type.  " &
                              "Style options will vary among the PatternMaster programs.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Style depends on options.
                AppendBulletItemMarker("blue", "Available style will be dependent upon the various options chosen.", sBodyText)
                AppendBulletItemMarker("red", "As you select style options, the appropriate settings will also become enabled.", sBodyText)
                AppendBulletItemMarker("green", "Settings that cannot be applied to the selected the style options will be disabled.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' Two screenshots in numeric order.
                sImageName = sImagePath & "StyleTab1.png"
                ' StyleTab1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' StyleTab2.
                sImageName = sImagePath & "StyleTab2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The last item echoes the review advice given for Guide Sheets.
            Case "Style Summary"
                ' Two literals.
                InsertHelpRow("The Style Summary is a comprehensive list of all of the current style options selected " &
                              "and design and fit settings.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The Style Summary includes the current body measurements and finished " &
                                       "garment measurements.", sBodyText)
                ' Sketch.
                AppendBulletItemMarker("red", "The Style Summary also contains the front and back sketch.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("green", "The Style Summary can be printed or saved as a .DOCX or .RTF file that can " &
                                       "be opened and edited in a word processor.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gold", "To view the style summary, select the Summary tab on any Classic or " &
                                       "Designer Interface garment design screen and the Style Catalog and Print screens.", sBodyText)
                ' The fifth item, two literals.
                AppendBulletItemMarker("gray", "We HIGHLY recommend that you review your Style Summary prior to " &
                                       "printing and saving.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The Classic summary tab first, then the Designer one.
                sImageName = sImagePath & "SummaryTab.png"
                ' SummaryTab.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' DesignerSummary.
                sImageName = sImagePath & "DesignerSummary.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page.
            Case "Summary Editor", "Editor"
                'Summary Editor
                InsertHelpRow("The Summary Editor provides basic word processing functions for editing your style summaries " &
                              "and measurement chart summaries.", sBodyText)
                ' Nine items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The Summary Editor will can be accessed on the Home screen, the top File " &
                                       "menu, the Style Catalog screen, or the Measurements screen.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "Summaries can be saved to the the RTF or DOCX Word document formats and the " &
                                       "PDF Adobe Acrobat format.", sBodyText)
                ' Word processor.
                AppendBulletItemMarker("green", "The Summary Editor functions as most any word processor.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("gold", "You can cut, copy, and paste text, insert and delete images, edit fonts, " &
                                       "font size and color, and make page changes such margins and portrait or " &
                                       "landscape orientation.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("gray", "For more extensive editing tools, save the report to the .RTF or .DOCX " &
                                       "format and open the report in Microsoft Word.", sBodyText)
                ' The sixth item, three literals.
                AppendBulletItemMarker("blue", "Press Print on the Summary Editor screen once you have completed any " &
                                       "editing changes. The Print Preview screen will open. Select the desired page " &
                                       "layout, paper size, etc. and the press Print to print the report.", sBodyText)
                ' Open.
                AppendBulletItemMarker("red", "To open a report, choose Open from the top menu.", sBodyText)
                ' Browse.
                AppendBulletItemMarker("green", "Browse to the location of the file to open and select it.", sBodyText)
                ' The ninth item, three literals.
                AppendBulletItemMarker("gold", "To save a summary, press the Save As drop down menu, select the desired " &
                                       "report type and press Save. Summaries will be saved in the PatternMaster " &
                                       "Summaries folder.", sBodyText)
                ' Closes the nine-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "SummaryEditor.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' HelpCenterTab and Classic4 are reused from other topics to show two kinds of tab.
            Case "Tabs"
                ' Four literals.
                InsertHelpRow("Tabs provide access to various program options and features.  You will find tabs on the " &
                              "Help Center screen for help topics, articles and videos.  You will also find tabs on the Style " &
                              "screens, Default Settings screens, and Style Catalog.  Simply click on the desired tab to " &
                              "navigate to that part of the program.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' HelpCenterTab.
                sImageName = sImagePath & "HelpCenterTab.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' Classic4.
                sImageName = sImagePath & "Classic4.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and two pictures.
            Case "Technical Support"
                ' Three literals.
                InsertHelpRow("For details on obtaining technical support and our telephone and email support, " &
                              "choose Customer Care on the Help Center screen.  See also Support Ticket and Measuring and " &
                              "Fit Support.", sBodyText)
                ' A blank row before the pictures.
                InsertBlankRow(sBodyText)
                ' TechSupport1.
                sImageName = sImagePath & "TechSupport1.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' TechSupport2.
                sImageName = sImagePath & "TechSupport2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture.
            Case "Text Settings"
                ' Two literals.
                InsertHelpRow("Select the desired font and font size for the text that will print on your patterns. " &
                              "Access the text settings by choosing Settings on the Home screen.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' TextSettings.png.
                sImageName = sImagePath & "TextSettings.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Chr(34) quotes the setting name inside the bold markup.
            Case "Touch Screen Mode"
                InsertHelpRow("PatternMaster v7 has been optimized to work with touch screen devices.  Touch screen mode will provide " &
                              "additional access to features without the need to launch the virtual keyboard.  Choose Settings on the Home screen " &
                              "and check the box <strong>" & Chr(34) & "Always run in touch screen mode" & Chr(34) & "</strong>.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' TouchScreenMode.png.
                sImageName = sImagePath & "TouchScreenMode.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The list names the record types the wizard imports. It is opened after its own intro
            ' row.
            Case "Upgrade Wizard"
                ' Six literals.
                InsertHelpRow("The PatternMaster Upgrade Wizard provides a mechanism for importing data from " &
                              "PatternMaster v5 and PatternMaster v6 into PatternMaster v7.  The Upgrade Wizard can " &
                              "also copy saved patterns, saved printed charts, and saved summaries to the PatternMaster " &
                              "v7 folder.  Patterns saved in any previous version of PattenMaster can be opened in " &
                              "the PatternMaster v7 Pattern Editor or Yardage Calculator.  Saved printed charts and " &
                              "summaries cannot be opened directly in PatternMaster v7.", sBodyText)
                ' The note text ends with a closing strong tag and is written out as given.
                InsertNote("See the help in the Upgrade Wizard or Chapter 1 in the Help Guide for " &
                           "additional details</strong>", sBodyText)
                ' A label-like row.
                InsertHelpRow("PatternMaster v5 and v6", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Charts.
                AppendBulletItemMarker("blue", "Measurement Charts", sBodyText)
                ' Defaults.
                AppendBulletItemMarker("red", "Default Settings", sBodyText)
                ' Clients.
                AppendBulletItemMarker("green", "Client Information", sBodyText)
                ' Styles.
                AppendBulletItemMarker("gold", "Styles", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)

                ' Two screenshots in numeric order.
                sImageName = sImagePath & "UpgradeWizard1.png"
                ' UpgradeWizard1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' UpgradeWizard2.
                sImageName = sImagePath & "UpgradeWizard2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture shared with "Measuring Videos".
            Case "Videos"
                ' Four literals.
                InsertHelpRow("The Videos tab on the Home screen provides access to all of the tutorial " &
                              "videos for the program.  Select the desired video from the list on the left and it will " &
                              "play embedded in the program.  You can also choose to play it separately with " &
                              "Windows Media Player.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' VideosTab.png.
                sImageName = sImagePath & "VideosTab.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. The list follows the heading directly.
            Case "View Menu"
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Zoom All.
                AppendBulletItemMarker("blue", "Zoom All shows all patterns at the largest possible magnification.", sBodyText)
                ' Zoom Window.
                AppendBulletItemMarker("red", "Zoom Window changes the zoom so that a user defined area fills the screen.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("green", "Show Full Screen enlarges the pattern viewing window to fill the entire " &
                                       "screen.  Show Full Screen also provides functions for measuring the objects " &
                                       "(lines and arcs) that make up each pattern piece.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)

                ' One screenshot from the default index folder.
                sImageName = sImagePath & "ViewMenu.png"
                ' The only image for this topic.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The two blank rows come before the picture.
            Case "BrivoMex Wiki"
                ' Two literals.
                InsertHelpRow("BrivoMex Wiki launches our internet based Wiki which is an organized " &
                              "encyclopedia of information on BrivoMex programs.", sBodyText)
                ' The first blank row.
                InsertBlankRow(sBodyText)
                ' The second blank row.
                InsertBlankRow(sBodyText)

                ' The picture.
                sImageName = sImagePath & "BrivoMexWiki.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same layout as the Wiki topic: a row, two blank rows, then one picture.
            Case "BrivoMex TV"
                ' Two literals.
                InsertHelpRow("BrivoMex TV launches our You Tube channel.  An internet connection " &
                              "is required to access our TV channel.", sBodyText)
                ' The first blank row.
                InsertBlankRow(sBodyText)
                ' The second blank row.
                InsertBlankRow(sBodyText)
                ' The picture.
                sImageName = sImagePath & "BrivoMexTV.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps go from browsing to drafting in order.
            Case "Wild Styles"
                ' Two literals.
                InsertHelpRow("Wild Styles are a small collection of typical saved styles that you can browse through and " &
                              "draft to the current measurement chart.  ", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Choose Wild Styles on the Home screen. Browse through the catalog " &
                                       "collection.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("red", "Click on the down arrows on the left side list to view only those " &
                                       "Wild Styles for that garment type.", sBodyText)
                ' Select.
                AppendBulletItemMarker("green", "Select one of the Wild Styles by clicking on the image or selecting it from the list on the left.", sBodyText)
                ' The summary appears.
                AppendBulletItemMarker("gold", "The Wild Style Summary will appear.", sBodyText)
                ' The fifth item, two literals.
                AppendBulletItemMarker("gray", "Press Open to draft the selected style.  Make any settings changes desired " &
                                       "and save or print your Wild Style.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)

                ' Two screenshots in numeric order.
                sImageName = sImagePath & "WildStyles1.png"
                ' WildStyles1.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

                ' WildStyles2.
                sImageName = sImagePath & "WildStyles2.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The two items match the first two items of "View Menu".
            Case "Zooms"
                'Zooms
                InsertHelpRow("The zoom tools change the magnification of the patterns on the style screens.  Access the " &
                              "Zooms from the View menu.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Zoom All.
                AppendBulletItemMarker("blue", "Zoom All shows all patterns at the largest possible magnification.", sBodyText)
                ' Zoom Window.
                AppendBulletItemMarker("red", "Zoom Window changes the zoom so that a user defined area fills the screen.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' One screenshot per zoom tool.
                sImageName = sImagePath & "ZoomAll.png"
                ' ZoomAll.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)
                ' ZoomWindow.
                sImageName = sImagePath & "ZoomWindow.png"
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Pattern Editor command topics. Their keys include the command code in parentheses,
            ' so a lookup must pass the full key. Each branch sets the PEHelp folder and file name
            ' before the text, but the image is still requested last.
            Case "Align (AL)"
                'Commands
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' With gsSystemPath "C:\App" this is "C:\App\Help\Images\PEHelp\align1.png".
                sImageName = sImagePath & "align1.png"
                ' Two literals.
                InsertHelpRow("Align (AL) rotates a piece to meet another piece.  It can be used to create collars " &
                              "and facings and to check the shape of curves and other pattern parts that must match.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Pattern Editor topics use a single blue marker for every step instead of the
                ' colour cycle.
                AppendBulletItemMarker("blue", "Select the objects to align and choose Align (AL) from the Tools  menu or top toolbar.", sBodyText)
                ' First selected point.
                AppendBulletItemMarker("blue", "SNAP to the first point on the selected objects.", sBodyText)
                ' Second selected point.
                AppendBulletItemMarker("blue", "SNAP to the second point on the selected objects.", sBodyText)
                ' First target point.
                AppendBulletItemMarker("blue", "SNAP to the first point on the target objects.", sBodyText)
                ' Second target point.
                AppendBulletItemMarker("blue", "SNAP to the second point on the target objects.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture is requested last.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps follow the order the tool asks for points: start, end, then mid point.
            Case "Arc (AR)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' arcs.png.
                sImageName = sImagePath & "arcs.png"
                ' Three literals.
                InsertHelpRow("Arc (AR) creates a three point arc when the two end points and a point along the " &
                              "arc are specified.  This object is used to create armscye, neckline, waistline, " &
                              "and other precise curves.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Arc.
                AppendBulletItemMarker("blue", "Choose Arc (AR) from the Create menu or top toolbar.", sBodyText)
                ' Start.
                AppendBulletItemMarker("blue", "CLICK or SNAP to place the start point for the arc.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "CLICK, SNAP, or ENTER a distance to place the end point of the arc.  " &
                                       "A rubberbanding arc will appear to guide you in placing the mid point.", sBodyText)
                ' Mid point.
                AppendBulletItemMarker("blue", "CLICK, SNAP, or ENTER a distance for the arc mid point.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. The list starts right after the heading.
            Case "Change Prop (CH)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' change.png.
                sImageName = sImagePath & "change.png"
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To change the color, style, or width of existing objects, select the desired " &
                                       "objects to change and choose Change Object Properties (CH) from the Utilities menu.", sBodyText)
                ' Check boxes.
                AppendBulletItemMarker("blue", "Check the box next to each property that you wish to change to enable it.", sBodyText)
                ' Apply.
                AppendBulletItemMarker("blue", "Make the desired changes and press Apply.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The intro row is identical to the one in "Snapping", and both show clicksnap.png.
            ' The click rules are here and the snap rules there.
            Case "Clicking"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' clicksnap.png.
                sImageName = sImagePath & "clicksnap.png"
                ' Five literals.
                InsertHelpRow("There is one concept essential to the successful use of the Pattern Editor:  " &
                              "Clicking and Snapping.  Some commands require clicking on an object or anywhere " &
                              "inside the drawing screen and other commands require snapping to an " &
                              "existing point on the screen.  It is critical that these instructions be " &
                              "followed every time.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Clicking is indicated when the program needs input but finding an exact point" &
                                       " is not critical.  ", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "To CLICK, Press down on the LEFT mouse button and then, " &
                                       "without dragging the mouse, let up the LEFT mouse button.  ", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' A single row and one picture, with no list.
            Case "Command Line"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' cmdline.png.
                sImageName = sImagePath & "cmdline.png"
                ' Four literals.
                InsertHelpRow("Once a command has been selected, instructions for using the command appear on " &
                              "the Command Line below the top toolbar.  The Command Line will guide you through " &
                              "using all of the Pattern Editor commands.  Watch the Command Line for instructions " &
                              "on when to Click and when to Snap.", sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Chr(34) puts quotation marks around the x in the description.
            Case "Construction Pts (CP)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' cp1.png.
                sImageName = sImagePath & "cp1.png"
                ' Chr(34) puts quotation marks around the x.
                InsertHelpRow("Construction points appear as a tiny " & Chr(34) & "x" & Chr(34) & " on each object and do not print.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Moving constructions points will change the shape or the location of the " &
                                       "object on the screen.", sBodyText)
                ' Cannot delete.
                AppendBulletItemMarker("blue", "Construction points cannot be deleted without deleting the object.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "They mark the start point and end point of each line; the start point, mid " &
                                       "point, and end point of each arc; the four corners of a rectangle; the mid point " &
                                       "of a circle, and one point on the circumference of the circle.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The display of the Construction Points (CP) can be turned off and on under " &
                                       "the Utilities menu.", sBodyText)
                InsertBlankRow(sBodyText)
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps describe drawing a line. Moving by distance is noted as working the same
            ' way.
            Case "Direct Distance Entry"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' directdistance1.png.
                sImageName = sImagePath & "directdistance1.png"
                ' Two literals.
                InsertHelpRow("Direct distance entry allows you to draw, edit, and move objects to exact dimensions " &
                              "or locations.  To draw a line of a specific length using direct distance entry:", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Line.
                AppendBulletItemMarker("blue", "Choose Line (LI) from the Create menu and CLICK or SNAP to place the first point.", sBodyText)
                ' Drag.
                AppendBulletItemMarker("blue", "Drag the mouse in the direction to draw the line.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "On the keyboard, type the desired length of the line and press the ENTER key.  " &
                                       "The length entered will appear on the command line and the line will be drawn the " &
                                       "specified length.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Direct distance entry will work the same way for moving objects specific " &
                                       "distances.", sBodyText)
                ' The fifth item.
                AppendBulletItemMarker("blue", "Watch the Command Line for direct distance entry prompts in other tools.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)


            ' "Flip Vertical" mirrors this page with the axis and direction swapped.
            Case "Flip Horizontal (FH)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' fliph.png.
                sImageName = sImagePath & "fliph.png"
                ' Two literals.
                InsertHelpRow("Flip Horizontal (FH) changes the orientation of objects right side up or upside down" &
                              " around a horizontal axis.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Select.
                AppendBulletItemMarker("blue", "Select the objects to be flipped.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Choose Flip Horizontal (FH) from the Tools menu or the top toolbar.  The objects " &
                                       "will be flipped up side down or right side up around horizontal axis.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This page describes the vertical-axis flip. Its picture is flipv.png.
            Case "Flip Vertical (FV)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' flipv.png.
                sImageName = sImagePath & "flipv.png"
                ' Two literals.
                InsertHelpRow("Flip Vertical (FV) changes the orientation of objects from left to right or right to" &
                              " left around a vertical axis.", sBodyText)
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Select.
                AppendBulletItemMarker("blue", "Select the objects to be flipped.  ", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Choose Flip Vertical (FV) from the Tools menu or the top toolbar.  The objects " &
                                       "will be flipped left to right or right to left around a vertical axis.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The Ungroup topic shows the same groupobjects.png.
            Case "Group (GP)"
                'Utilities Menu
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' groupobjects.png.
                sImageName = sImagePath & "groupobjects.png"
                ' Chr(34) quotes the word "blocks". The shortcut named is CTRL G, while the key
                ' carries the code GP.
                InsertHelpRow("Group Objects (CTRL G) " & Chr(34) & "blocks" & Chr(34) & " groups of objects so they act as one " &
                              "object. Group Objects also prepares patterns so they can be moved around on the " &
                              "Print screen as a single unit to increase printing efficiency.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Select.
                AppendBulletItemMarker("blue", "Select the objects to be grouped.", sBodyText)
                ' Group.
                AppendBulletItemMarker("blue", "Choose Group Objects (CTRL G) from the Utilities menu or top toolbar. ", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The selected objects will be grouped and can be moved around on the screen " &
                                       "as one unit.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The construction points will disappear when the pattern has been grouped " &
                                       "successfully.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Grouped objects cannot be edited into other shapes. Objects must be " &
                                       "ungrouped before they can be edited.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The note after the list limits which object types the tool accepts.
            Case "Intersect (IN)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' intersect.png.
                sImageName = sImagePath & "intersect.png"
                ' Four literals.
                InsertHelpRow("Intersect (IN) lengthens or shortens objects to meet other objects.  The Intersect " &
                              "(IN) command only functions on lines and arcs.  Intersect is useful for cleaning up areas " &
                              "of the pattern where lines cross but are supposed to end in a point or a T-shaped " &
                              "intersection.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Intersect.
                AppendBulletItemMarker("blue", "Choose the Intersect (IN) command from the Tools menu or the top toolbar. ", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "CLICK on the object to be trimmed or extended.   CLICK directly on the object " &
                                       "and not on a construction point.  The side of the object clicked will be the side " &
                                       "of the object retained after Intersect.  ", sBodyText)
                ' Target.
                AppendBulletItemMarker("blue", "CLICK on the object to trim or extend to. ", sBodyText)
                ' Result.
                AppendBulletItemMarker("blue", "The first object will be trimmed or extended to the second object.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' The note.
                InsertNote("Intersect does not function with the Parabola or Curve objects.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. The Control-key item repeats the "Ortho Mode" text.
            Case "Keys", "Pan"
                'Keys
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' shiftkey.png.
                sImageName = sImagePath & "shiftkey.png"
                ' The title row.
                InsertHelpRow("Special Keys", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' The note.
                InsertNote("See also the Help section on Touch Screen Mode.", sBodyText)
                ' Six items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Space Bar.
                AppendBulletItemMarker("blue", "<strong>Space Bar:</strong>  To speed the editing process, press the Space Bar " &
                                       "to repeat the last command.", sBodyText)
                ' Escape.
                AppendBulletItemMarker("blue", "<strong>Escape Key:</strong>  Press the Escape key to indicate completion of " &
                                       "a task or to abort a command.", sBodyText)
                ' Delete.
                AppendBulletItemMarker("blue", "<strong>Delete Key:</strong>  Select objects to be erased and press the Delete " &
                                       "key to remove them from the drawing.", sBodyText)
                ' Shift.
                AppendBulletItemMarker("blue", "<strong>Shift Key:</strong>  Hold the Shift key down to select or deselect " &
                                       "objects by CLICKING on them one at a time.  Objects will turn red as they " &
                                       "become selected.", sBodyText)
                ' Alt.
                AppendBulletItemMarker("blue", "<strong>Alt Key:</strong>  Hold the Alt key down and click and drag with the " &
                                       "left mouse button to pan the screen.", sBodyText)
                ' Chr(34) quotes "Ortho", "trap angle" and "snap". The same sentences appear in
                ' "Ortho Mode" and "Trap Angle".
                AppendBulletItemMarker("blue", "<strong>Control Key:</strong>  Hold the Control key down to draw a perfectly straight " &
                                       "line.  The Control key constrains the cursor to move orthogonally (exactly " &
                                       "horizontal or exactly vertical).  This is also referred to as " & Chr(34) & "Ortho" & Chr(34) & " mode.  " &
                                       "In addition, you can use the built in " & Chr(34) & "trap angle" & Chr(34) & " to draw orthogonal lines.  As the " &
                                       "cursor gets close to 0, 90,180, or 270 degrees, it will " & Chr(34) & "snap" & Chr(34) & " exactly horizontal " &
                                       "or vertical.", sBodyText)
                ' Closes the six-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. The three steps match the point order the tool asks
            ' for.
            Case "Line (LI)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' lines.png.
                sImageName = sImagePath & "lines.png"
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Line.
                AppendBulletItemMarker("blue", "Choose Line (LI) from the Create menu or top toolbar.", sBodyText)
                ' First point.
                AppendBulletItemMarker("blue", "CLICK or SNAP to place the first point.  A rubberbanding line will appear.", sBodyText)
                ' Second point.
                AppendBulletItemMarker("blue", "CLICK, SNAP, or ENTER a distance for the second point.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Names three methods but explains only the Command Line. The other two have their own
            ' keys.
            Case "Measure"
                'Measuring
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' measure1.png.
                sImageName = sImagePath & "measure1.png"
                ' Two literals.
                InsertHelpRow("PatternMaster provides three methods for measuring objects: the Command Line, " &
                              "Measure Distance (MS), and Measure Angle (MA). ", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' Four literals.
                InsertHelpRow("The Command Line is the fastest way to measure.  Select one or more objects " &
                              "by CLICKING on them or dragging a selection window around them. Hold the Shift key " &
                              "down to select multiple objects. The lengths of all of the selected objects " &
                              "will be displayed on the command line.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The steps snap the vertex first, then the two end points, in the order the tool
            ' expects.
            Case "Measure Angle (MA)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' measure2.png.
                sImageName = sImagePath & "measure2.png"
                ' One row.
                InsertHelpRow("Measure Angle (MA) determines the angle between two lines and reports the result.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Measure Angle.
                AppendBulletItemMarker("blue", "Choose the Measure Angle (MA) command from the Measure menu or side toolbar.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "SNAP to the vertex of the angle (point where two lines intersect or meet at a " &
                                       "point; often the point of a dart.)  A rubberbanding line connects the starting " &
                                       "point to the current cursor location.", sBodyText)
                ' First end.
                AppendBulletItemMarker("blue", "SNAP to the first end point.", sBodyText)
                ' Second end.
                AppendBulletItemMarker("blue", "SNAP to the second end point.", sBodyText)
                ' The result.
                AppendBulletItemMarker("blue", "The angle is displayed in the Measure Angle docker.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. It has only two steps.
            Case "Measure Distance (MS)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' measure4.png.
                sImageName = sImagePath & "measure4.png"
                ' Two items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Measure Distance.
                AppendBulletItemMarker("blue", "Choose Measure Distance from the Measures menu.", sBodyText)
                ' Snap.
                AppendBulletItemMarker("blue", "SNAP to each point to measure.", sBodyText)
                ' Closes the two-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' This topic has no intro row. The steps run from selection to placement.
            Case "Move Objects"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' moveobjects.png.
                sImageName = sImagePath & "moveobjects.png"
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Select.
                AppendBulletItemMarker("blue", "To move objects, select the objects to move.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "The cursor style will change to look like four arrows pointing in opposite " &
                                       "directions as the cursor moves over the selected objects.", sBodyText)
                ' Click or snap.
                AppendBulletItemMarker("blue", "CLICK or SNAP to a point on any of the objects.", sBodyText)
                ' Drag.
                AppendBulletItemMarker("blue", "Drag the mouse in the direction to move the selected objects.", sBodyText)
                ' Place.
                AppendBulletItemMarker("blue", "CLICK, SNAP, or ENTER a distance to move the objects.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two separate lists, one for a single object and one for a shared point, each after
            ' its own intro row.
            Case "Move Point (MP)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' mp1.png.
                sImageName = sImagePath & "mp1.png"
                ' Two literals.
                InsertHelpRow("Move Point (MP) moves a point on an object to a new location changing the size or " &
                              "shape of the objects that are defined by that point.", sBodyText)
                ' Separator.
                InsertBlankRow(sBodyText)
                ' The first case.
                InsertHelpRow("To move one point on one object:", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Move Point.
                AppendBulletItemMarker("blue", "Choose the Move Point (MP) command from the Tools menu or top toolbar.", sBodyText)
                ' Click the object.
                AppendBulletItemMarker("blue", "CLICK on the object containing the point to be moved.", sBodyText)
                ' Snap.
                AppendBulletItemMarker("blue", "SNAP to the point to be moved.", sBodyText)
                ' Place.
                AppendBulletItemMarker("blue", "CLICK, SNAP or ENTER a distance to set the point in the new location.", sBodyText)
                ' Closes the first list.
                EndBulletList(sBodyText)

                ' The second case skips the click-on-object step, because the snap alone picks
                ' every object at that point.
                InsertHelpRow("To move a point shared by two or more objects:", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Move Point.
                AppendBulletItemMarker("blue", "Choose the Move Point (MP) command from the Tools menu or top toolbar.", sBodyText)
                ' Snap.
                AppendBulletItemMarker("blue", "SNAP to the point shared by two or more objects to be moved.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "After the points are selected, all objects with points at the location " &
                                       "defined in step 2 will drag with the cursor to provide a dynamic preview of " &
                                       "the objects.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "CLICK, SNAP, or ENTER a distance to set the points in a new location. " &
                                       "The point is moved to the new location and the size and/or " &
                                       "shape of the selected objects are changed.", sBodyText)
                ' Closes the second list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The intro row contrasts Open with Merge. The steps apply to both.
            Case "Open Files (FO)"
                'Files
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' openfile.png.
                sImageName = sImagePath & "openfile.png"
                ' Four literals.
                InsertHelpRow("To open existing Pattern Editor files, choose Open (CTRL O) or Merge (FM) from " &
                              "the File menu.  The Open command clears the current drawing window before opening the " &
                              "selected file.  The Merge command retains the objects in the current drawing and adds " &
                              "the selected file to existing objects.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "If necessary, change the path and drive to locate the file you wish to open " &
                                       "and then select the desired file to open.  A preview will appear in the " &
                                       "preview window.", sBodyText)
                ' Chr(34) quotes the checkbox caption.
                AppendBulletItemMarker("blue", "Uncheck the " & Chr(34) & "Ungroup All Patterns" & Chr(34) & " box if you do not wish to ungroup " &
                                       "the patterns when they are opened onto the Pattern Editor drawing screen.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Select the file name from the list box and press Open.  " &
                                       "The dialog box closes and the selected file opens.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Same content and picture as "Trap Angle". Keep the two descriptions in step.
            Case "Ortho Mode"
                'Ortho Mode
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' orthomode.png.
                sImageName = sImagePath & "orthomode.png"
                ' Six literals.
                InsertHelpRow("Ortho Mode is the ability to draw a line exactly horizontal or exactly vertical.  " &
                              "Hold the Control key down to draw a perfectly straight line.  The Control key " &
                              "constrains the cursor to move orthogonally (exactly horizontal or exactly vertical).  " &
                              "In addition, you can use the built in " & Chr(34) & "trap angle" & Chr(34) & " to draw orthogonal lines.  " &
                              "As the cursor gets close to 0, 90,180, or 270 degrees, it will " & Chr(34) & "snap" & Chr(34) & " exactly " &
                              "horizontal or vertical.", sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' The closing row on deselecting follows the list as its own paragraph.
            Case "Select Objects"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' selectwindow.png.
                sImageName = sImagePath & "selectwindow.png"
                ' Three literals.
                InsertHelpRow("To edit objects, they must first be selected.  " &
                              "Selecting the correct objects is critical to obtaining the desired results. " &
                              "Selection commands are found on the Edit menu or side toolbar.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Four literals.
                AppendBulletItemMarker("blue", "The Selection Arrow is the default mode for the Pattern Editor.  " &
                                       "Select objects one at a time by CLICKING on them with the LEFT mouse button or several at " &
                                       "once by dragging a selection window around a group of objects.  " &
                                       "When the objects are selected, they will change to the color RED.", sBodyText)
                ' Select All.
                AppendBulletItemMarker("blue", "Select All (SA) selects all visible objects in the drawing.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Select Crossing (SC) selects all visible objects inside or touching a " &
                                       "user-drawn rectangle.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "Select by Color selects all objects the same color as the first selected " &
                                       "object.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' Three literals.
                InsertHelpRow("It is sometimes easier to select a larger set of objects and then deselect unwanted objects than it is to avoid selecting " &
                              "unwanted objects in the first place.   Use the Shift key and click with the left mouse button to build selection sets. " &
                              "To deselect objects, hold down the Shift key and click on the object with the Left mouse button.", sBodyText)
                ' A blank row before the picture.
                InsertBlankRow(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Shares the intro row and picture with "Clicking". Only the list differs.
            Case "Snapping"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' clicksnap.png.
                sImageName = sImagePath & "clicksnap.png"
                ' Five literals.
                InsertHelpRow("There is one concept essential to the successful use of the Pattern Editor:  " &
                              "Clicking and Snapping.  Some commands require clicking on an object or anywhere " &
                              "inside the drawing screen and other commands require snapping to an " &
                              "existing point on the screen.  It is critical that these instructions be " &
                              "followed every time.", sBodyText)
                ' Three items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Snap.
                AppendBulletItemMarker("blue", "Snapping is indicated when an exact location or point is required to execute the command.", sBodyText)
                ' Three literals.
                AppendBulletItemMarker("blue", "To SNAP, move the cursor near the object or point and press down on the " &
                                       "RIGHT mouse button and then let up the RIGHT mouse button.  The right " &
                                       "mouse button has been programmed with the Snap to Nearest Point command.", sBodyText)
                ' Command Line.
                AppendBulletItemMarker("blue", "Watch the Command Line for instructions on when to Click and when to Snap.", sBodyText)
                ' Closes the three-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Uses the same orthomode.png as "Ortho Mode".
            Case "Trap Angle"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' orthomode.png.
                sImageName = sImagePath & "orthomode.png"
                ' Four literals.
                InsertHelpRow("The trap angle is a built in function to aid in drawing exactly horizontal or exactly " &
                              "vertical lines (also known as Ortho Mode).  As the cursor gets close to 0, 90,180, or 270 degrees, " &
                              "it will " & Chr(34) & "snap" & Chr(34) & " exactly horizontal or vertical.  You can also hold " &
                              "the Control key down to constrain the cursor to Ortho Mode.", sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Uses the same groupobjects.png as "Group (GP)". The shortcut named is CTRL U, while
            ' the key carries GX.
            Case "Ungroup (GX)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' groupobjects.png.
                sImageName = sImagePath & "groupobjects.png"
                ' One row.
                InsertHelpRow("UnGroup Objects (CTRL U) is used to break apart patterns that have been grouped so they can be edited.", sBodyText)
                ' Four items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' Select.
                AppendBulletItemMarker("blue", "Select the grouped objects to be ungrouped.", sBodyText)
                ' UnGroup.
                AppendBulletItemMarker("blue", "Choose the UnGroup Objects (CTRL U) command from the Utilities menu or top toolbar.", sBodyText)
                ' Result.
                AppendBulletItemMarker("blue", "The objects will be ungrouped and ready for editing.", sBodyText)
                ' Two literals.
                AppendBulletItemMarker("blue", "If the Construction Points are on and grouped objects are ungrouped, you " &
                                       "will now see the Construction Points.", sBodyText)
                ' Closes the four-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)

            ' Two keys share this page. It also lists zoom tools that have no key of their own.
            Case "Zoom All (ZA)", "Zoom Window (ZW)"
                ' PEHelp folder.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' zoom.png.
                sImageName = sImagePath & "zoom.png"
                ' Two literals.
                InsertHelpRow("Zooms provide the ability to view the entire drawing at its maximum magnification " &
                              "or some smaller portion of the drawing.  This allows precise editing.", sBodyText)
                ' Five items.
                SetBulletListCounter(sColSpan, sBodyText)
                ' ZA.
                AppendBulletItemMarker("blue", "Zoom All (ZA) makes the entire drawing appear on the screen at its largest magnification.", sBodyText)
                ' ZW.
                AppendBulletItemMarker("blue", "Zoom Window (ZW) allows you to drag a window around an area to magnify its contents.", sBodyText)
                ' ZI.
                AppendBulletItemMarker("blue", "Zoom In (ZI) enlarges the image size.", sBodyText)
                ' ZO.
                AppendBulletItemMarker("blue", "Zoom Out (ZO) reduces the image size.", sBodyText)
                ' ZS.
                AppendBulletItemMarker("blue", "Zoom Selected (ZS) zooms selected objects to their largest magnification.", sBodyText)
                ' Closes the five-item list.
                EndBulletList(sBodyText)
                ' The picture.
                If sImageName <> "" Then PlaceHelpImage600Below(sImageName)


            ' Reached by any key not listed above. The page then holds only the key as heading, a
            ' blank row and this prompt, with no picture.
            Case Else
                ' This blank row is added to the one already written after the heading.
                InsertBlankRow(sBodyText)
                ' The prompt asks the reader to pick from the list on the left. This page needs no
                ' image.
                InsertHelpRow("Please select a help item from list on the left.", sBodyText)

        End Select
    End Sub

End Module
