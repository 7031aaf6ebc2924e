''' <summary>
''' Builds an HTML help page for one pattern-drafting setting and saves it as Settings.htm in the
''' program's Contents\HTML folder. GenerateSettingsHTML writes the document head, a header row and
''' a footer around one body cell, and in between it calls GetSettingsItem. GetSettingsItem picks
''' the heading, description and picture paths for the requested name from a long Select Case.
''' PlaceSettingImageBelow reads each picture's pixel size and appends a sized image row. All three
''' write into one module-level string, which GenerateSettingsHTML empties at the start of each
''' page, so one page build must finish before the next begins, and GetSettingsItem must be handed
''' that same field.
''' </summary>
Module modSettingsHelp
    ''' <summary>
    ''' This is the module-level page buffer shared by all three routines. GenerateSettingsHTML
    ''' resets it and writes the frame, GetSettingsItem receives it ByRef, and
    ''' PlaceSettingImageBelow appends to it by name. It holds only one page at a time, and its
    ''' contents are only meaningful between the reset at the start of a build and the write to disk
    ''' at the end.
    ''' </summary>
    Dim sBodyText As String = Nothing
    Dim sCSSFile As String = ""

    ''' <summary>
    ''' Builds the complete settings help page for one setting name and overwrites Settings.htm
    ''' under the program folder with it. Every call starts from an empty page, so the file only
    ''' ever holds the most recent setting. When the Defaults form is active, it first selects the
    ''' first tab of tabPref.
    ''' </summary>
    Friend Sub GenerateSettingsHTML(ByVal sSetting As String)
        Dim sImagePath As String = ""
        Dim sAltTag As String = ""
        Dim sImageFolder As String = ""

        ' This runs only when gsFormFlag is "frmDefaults"; from any other screen no form is
        ' touched. TabPages(0) requires tabPref to have at least one page.
        If gsFormFlag = "frmDefaults" Then frmDefaults.tabPref.SelectedTabPage = frmDefaults.tabPref.TabPages(0)

        ' The page text lives in a module-level field, so it has to be cleared on each call.
        ' Without this, the previous page would end up in front of this one.
        sBodyText = ""
        ' Reset to 0 on every page build, whatever value the last build left behind.
        giGlossaryStepCounter = 0

        ' The doctype puts browsers into standards mode. Without it they fall back to quirks mode
        ' and the stylesheet can lay the page out differently.
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        ' The html, head and title elements are opened in this order and closed in the reverse
        ' order further down. Any tag added here needs its matching close tag in the same relative
        ' place.
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        ' The title is fixed text and does not include the setting name, so every generated page
        ' shows the same browser title whatever setting it describes.
        sBodyText = sBodyText & "<title>Settings Descriptions</title>" & vbCrLf
        ' Asks Internet Explorer based renderers to use their newest document mode rather than an
        ' older compatibility mode, so the stylesheet renders the same way as in a current
        ' browser.
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        ' The declared charset has to match the bytes on disk. StreamWriter without an explicit
        ' encoding writes UTF-8, so this agrees with the writer below. Non-ASCII text, such as the
        ' curly apostrophe in the Stretch Type note, depends on this. If the writer's encoding
        ' changes, this declaration must change with it.
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The href is relative, so the browser looks for help.css in the folder the page is saved
        ' to, Contents\HTML. Saving the page anywhere else would lose the styling unless the
        ' stylesheet moves too. Classes used throughout, such as textHeader, textStepBody,
        ' textTabs and blue-marker, come from that file.
        sBodyText = sBodyText & "<link href=help.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        ' The head is closed before the body opens, so the meta tags and the stylesheet link above
        ' stay in the head, where browsers apply them before rendering.
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf
        ' This content table stays open until after GetSettingsItem returns and the body cell is
        ' closed. The footer gets its own table later.
        sBodyText = sBodyText & "<table>" & vbCrLf
        ' This first row holds only the fixed page header and the blue divider. It is the same on
        ' every page.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Every cell on the page spans three columns, including the body and footer cells. This
        ' keeps them all the same width in the table layout.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""3"">" & vbCrLf
        ' The header text is fixed. The chosen setting's own name is written later by
        ' GetSettingsItem as the heading inside the body cell.
        sBodyText = sBodyText & "<div><strong>PatternMaster Settings Help</strong></div>" & vbCrLf
        ' gsBlueDivider is inserted as-is, so it must already be valid markup.
        sBodyText = sBodyText & gsBlueDivider & vbCrLf
        ' The header cell and its row are closed here, before the row for the body cell is opened,
        ' so the header never contains any setting text.
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' This row holds the single body cell that GetSettingsItem fills with the heading,
        ' description and pictures.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The selected setting's heading, description and pictures all go inside this one cell. It
        ' is opened here and closed only after GetSettingsItem returns.
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""3"">" & vbCrLf
        ' This call must come after the body cell is opened and before it is closed. It must also
        ' be given the module field sBodyText, because the image rows are appended to that field
        ' directly; passing any other string would separate the pictures from their description.
        GetSettingsItem(sSetting, sBodyText)

        ' The body cell is closed only after GetSettingsItem has returned, so any image rows it
        ' added come before these closing tags.
        sBodyText = sBodyText & "</td>" & vbCrLf
        ' The body row is closed after the body cell, matching the tr opened before
        ' GetSettingsItem was called.
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' The content table ends here, and the footer is built as a separate table after it.
        sBodyText = sBodyText & "</table>"

        'FOOTER
        sBodyText = sBodyText & "<table>" & vbCrLf
        ' The footer is appended after the content, whatever setting was chosen, including the
        ' fallback prompt page.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The footer cell reuses the textHeader class and the three-column span of the top header,
        ' so the top and bottom bands share one style and the same width.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""3"">" & vbCrLf
        ' gsGrayDivider goes in unchanged, like the blue divider above, so it must already be
        ' valid markup. It separates the footer text from the content table.
        sBodyText = sBodyText & gsGrayDivider & vbCrLf
        ' The footer notice is fixed text and is the same on every page, including the fallback
        ' prompt page.
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Bluefern Pattern Studio, Inc.  All rights reserved.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' The footer table is closed before the body, so the body holds exactly two tables:
        ' content first, then footer.
        sBodyText = sBodyText & "</table>" & vbCrLf


        ' The body and html close tags are joined with no line break between them. The WriteLine
        ' below adds the only line break after them.
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"


        ' False means overwrite, so the file is replaced on every call and never appended to. The
        ' Contents\HTML folder must already exist. If it does not, or the file is locked, the
        ' constructor throws before the Try is entered, so there is no writer to dispose and
        ' nothing is written.
        Dim writer As New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\Settings.htm", False)
        ' The Try starts only after the writer has been created, so the Finally block never runs
        ' with an unassigned writer.
        Try
            ' WriteLine adds a line break after the closing html tag, which browsers ignore.
            writer.WriteLine(sBodyText)
        Finally
            ' Dispose flushes the buffered text and closes the file even when WriteLine throws.
            ' Without it the file could stay locked or end up only partly written, and the next
            ' call could fail to open it.
            writer.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Appends the heading, description and image rows for one setting to sBodyText. This parameter
    ''' has the same name as the module field, and GenerateSettingsHTML passes that field ByRef. A
    ''' field passed ByRef is passed by reference, not copied, so here the parameter and the field
    ''' are one string. This matters because PlaceSettingImageBelow appends to the module field, not
    ''' to this parameter. The pictures only land in the page, after the text written here, when the
    ''' caller passes the module field itself. Given any other string variable, the description
    ''' would go to that variable and the image rows to the module field.
    ''' </summary>
    Friend Sub GetSettingsItem(ByVal sSetting As String, ByRef sBodyText As String)
        ' The path starts empty, so a branch that never assigns a picture path adds no image at
        ' the shared placement after the Select.
        Dim sImagePath As String = ""
        ' udtImagePath.Settings is joined to bare file names with no separator added. It must
        ' therefore end in a path separator for the names below to resolve inside that folder.
        Dim sImageFolder As String = udtImagePath.Settings

        ' A div that holds only a non-breaking space acts as a blank line, because an empty div
        ' collapses to zero height.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' The setting name becomes the page heading exactly as passed. A Nothing name concatenates
        ' as an empty heading.
        sBodyText = sBodyText & "<div><span class=""textTabs"">" & sSetting & "</span></div>" & vbCrLf
        ' This second blank line separates the heading from the first line of description written
        ' by the matching case.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Setting names must match a Case label as spelled. Anything else, including an empty
        ' string or Nothing (which Visual Basic compares equal to an empty string), goes to Case
        ' Else and shows the prompt to choose a setting, with no picture. When one Case lists
        ' several names, those names share the same description and the same picture.
        Select Case sSetting
            ' Per this text, an armhole depth of 0 gives the fitting garment's armhole, and any
            ' other value moves the armhole at the sideseam. The one picture comes from the shared
            ' placement after the Select.
            Case "Armhole Depth"
                sImagePath = sImageFolder & "armholedepth.png"
                sBodyText = sBodyText & "<div>Armhole depth sets the amount the armhole is raised or lowered at the sideseam.   An armhole depth of zero creates a pattern that fits like the fitting garment.  This setting is arbitrary and set based on the desired tightness or looseness in the armhole area.  Lowering the armhole will result in a larger, looser fitting armhole and sleeve but can make it difficult to raise your arms in some styles.  This setting is not available on all styles.</div>" & vbCrLf

            ' The page has four paragraphs with blank divs between them. All of them are written
            ' before the single armholeshape.png row is added after the Select.
            Case "Armhole Shape"
                sImagePath = sImageFolder & "armholeshape.png"
                sBodyText = sBodyText & "<div>Armhole shape trues the armhole curves, if needed.  A combination of up/down and left/right movements can be used to smooth the armhole shape, if needed.  The Armhole Shape tool can also be used to add or subtract width across the front chest and the back shoulder blades.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' Each click moves the control points by 1/10 inch, so five clicks up move them 5
                ' × 0.1 = 0.5 inch.
                sBodyText = sBodyText & "<div>The up/down buttons move the curve control points up and down 1/10 inch (0.03 cm) per click. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The left/right buttons move the curve control points left and right 1/10 inch (0.03 cm) per click.</div>" & vbCrLf

            ' A one-sentence page. Its backvent.png picture is placed by the shared call after the
            ' Select, below this line.
            Case "Back Vent Height"
                sImagePath = sImageFolder & "backvent.png"
                sBodyText = sBodyText & "<div>Back vent height specifies the height of the jacket back vent.</div>" & vbCrLf

            ' The text ties the two settings together: a change in belt width also changes the
            ' front and back bodice lengths on peplum styles.
            Case "Belt Width"
                sImagePath = sImageFolder & "beltwidth.png"
                sBodyText = sBodyText & "<div>Belt width specifies the width of the peplum front and back belts.  Changes in belt width also change the length of the front and back bodice.</div>" & vbCrLf

            ' Blousing is vertical ease, so it adds to bodice length rather than to any
            ' circumference. It applies to dresses and peplum blouses and jackets with a waistline
            ' seam.
            Case "Blousing"
                sImagePath = sImageFolder & "blousing.png"
                sBodyText = sBodyText & "<div>Specifies an additional amount added to the bodice length for dresses and peplum blouses and jackets.  Blousing provides vertical ease in a garment with a waistline seam for greater freedom of movement.</div>" & vbCrLf

            ' Per this text, the bust cup adjustment changes center front length and dart uptake,
            ' and can be combined with Dart Override. The two settings have separate pages and
            ' pictures.
            Case "Bust Cup Adjustment"
                sImagePath = sImageFolder & "bustcupadj.png"
                sBodyText = sBodyText & "<div>The bust cup adjustment provides more or less room in the garment front for the bustline.  It can be used to lengthen or shorten the center front length and to increase or decrease the dart uptake.  It can be used in conjunction with the dart override setting to fine tune the fit of garments over the bustline.  It can also be used to increase the drape in the cowl and pleated necklines, and the amount of gathers in the pleated and shirred necklines.</div>" & vbCrLf

            ' This page has three paragraphs and a two-rule list. Where the list splits at 0.75
            ' inch, the larger button gets a larger added allowance.
            Case "Button Size"
                sImagePath = sImageFolder & "buttonsize.png"
                ' This div and the one two lines down end without vbCrLf, so the following div
                ' starts on the same source line. Browsers still lay out each div as its own
                ' block.
                sBodyText = sBodyText & "<div>Controls the amount of overlap added to the center front or center back on the single breasted, double breasted, hidden placket, and back button closures for upper garments and the button front on a skirt.</div>"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Changing the button size will change the width of the placket overlap.  Some styles including yoked styles will not be draft with buttonhole markings.   The button size setting will still change the amount of overlap added to the center front or center back even though there are no buttonhole markings.</div>"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' The two list items that follow split button sizes at 0.75 inch. The equal case
                ' falls under the second rule.
                sBodyText = sBodyText & "<div>The placket or overlap is determined as follows: </div>" & vbCrLf
                ' The list-body and blue-marker classes come from help.css, like the other page
                ' classes.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                ' For example, a 1/2 inch button gives 1/4 + 1/4 = 1/2 inch of overlap under this
                ' rule.
                sBodyText = sBodyText & "<li class=""blue-marker"">button size less than 0.75 inches (2 cm) - 1/2 the selected button size + 1/4 inch (0.6cm)</li>" & vbCrLf
                ' At exactly 0.75 inch this rule applies, giving 0.375 + 0.5 = 0.875 inch of
                ' overlap. A 1 inch button gives 0.5 + 0.5 = 1 inch.
                sBodyText = sBodyText & "<li class=""blue-marker"">button size greater than or equal to 0.75 inches (2 cm) - 1/2 the selected button size + 1/2 inch (1.25cm)</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

            ' Per the text, a 1 inch casing adds 1 inch to the overall length, and another 2
            ' inches of blousing are added whenever a casing is chosen, so 1 + 2 = 3 inches in
            ' total.
            Case "Casing Width"
                sImagePath = sImageFolder & "casingwidth.png"
                sBodyText = sBodyText & "<div>Casing width controls the width of the casing on some tops, drBeesses, jackets, jumpsuits, and activewear.  The casing width will be added to the overall length of the garment.  Two inches (5 cm) will be added for blousing whenever a casing is selected for these garment types.</div>" & vbCrLf

            ' This page and Center Back Extension mirror each other: the same wording with front
            ' and back swapped, and separate pictures.
            Case "Center Front Extension"
                sImagePath = sImageFolder & "cfextension.png"
                sBodyText = sBodyText & "<div>Lengthens the center front line at the hemline.  This setting can be used for a protruding tummy or maternity expansion to make the hemline at the center front parallel to the floor or to create a curved hemline for decorative purposes.</div>" & vbCrLf

            ' This is the back counterpart of the Center Front Extension page. It lengthens the
            ' center back at the hemline instead.
            Case "Center Back Extension"
                sImagePath = sImageFolder & "cbextension.png"
                sBodyText = sBodyText & "<div>Lengthens the center back line at the hemline.  This setting can be used for a protruding buttocks to make the hemline at the center back parallel to the floor or to create a curved hemline for decorative purposes.</div>" & vbCrLf

            ' The sign rule is written out here. A value of 1 drops the center back 1 inch below
            ' the natural waist, and -0.5 raises it 0.5 inch above.
            Case "Cb/Waist Drop"
                sImagePath = sImageFolder & "cbwaistdrop.png"
                sBodyText = sBodyText & "<div>Specifies the distance the center back at the waist point is dropped down from the natural waistline for skirts and pants.  A postive number drops the center back down from the natural waist.  A negative number raises the center back up from the natural waist.</div>" & vbCrLf

            ' The same sign rule as the center back page applies, to the center front: 1 drops it
            ' 1 inch, and -0.5 raises it 0.5 inch.
            Case "Cf/Waist Drop"
                sImagePath = sImageFolder & "cfwaistdrop.png"
                sBodyText = sBodyText & "<div>Specifies the distance the center front at the waist point is dropped down from the natural waistline for skirts and pants.  A postive number drops the center front down from the natural waist.  A negative number raises the center front up from the natural waist.</div>" & vbCrLf

            ' This one setting covers both the center front and the center back of pointed dress
            ' waistlines, with a single picture.
            Case "Center Waist Depth"
                sImagePath = sImageFolder & "centerwaistdepth.png"
                sBodyText = sBodyText & "<div>Specifies the distance the center front or center back at waistline is dropped or raised for pointed dress waistlines.</div>" & vbCrLf

            ' This page opens with its own blank div, on top of the two GetSettingsItem writes
            ' after the heading, so the gap before its text is larger than on most pages.
            Case "Chest Ease"
                sImagePath = sImageFolder & "chestease.png"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' The threshold in the text is strict: a chest ease of exactly 3 inches leaves the
                ' shoulder length alone, while 3.5 inches also lengthens it.
                sBodyText = sBodyText & "<div>Specifies the amount to add to the chest circumference.  Chest ease is added to the entire body circumference.  The chest circumference plus chest ease plus retail bra cup size determines the initial placement of the upper sideseam on blouses, dresses, jackets, jumpsuits, and sheaths.  The amount of ease added determines if a garment fits tight or loose around the chest.  Once chest ease is greater than 3 inches (7.5 cm), the shoulder length will also increases.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' The NOTE label uses the txt-dkred and textBold classes. The other pages that
                ' send readers to the guide use the same markup.
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Ease in the Measuring and Fit Guide.</div>" & vbCrLf

            ' Collar Points sets a vertical distance and Collar Spread a horizontal one. Each page
            ' has its own picture.
            Case "Collar Points"
                sImagePath = sImageFolder & "collarpoints.png"
                sBodyText = sBodyText & "<div>Collar points specifies the vertical distance for the points of the collar.  This setting is only available for the convertible, shirt, and dress shirt collars.</div>" & vbCrLf

            ' The text lists four collar types for spread but only three for points, because the
            ' stand/fall collar appears only here.
            Case "Collar Spread"
                sImagePath = sImageFolder & "collarspread.png"
                sBodyText = sBodyText & "<div>Collar spread specifies the horizontal distance between the collar points.  This setting is only available for the convertible, shirt, stand/fall, and dress shirt collars.</div>" & vbCrLf

            ' Per this text, the center back width also drives the collar width at the style line,
            ' so one value sets both.
            Case "Collar Width"
                sImagePath = sImageFolder & "collarwidth.png"
                sBodyText = sBodyText & "<div>Collar width specifies the finished width of the collar at center back.  This setting will also control the width of the collar at the style line.</div>" & vbCrLf

            ' The four cuts are described in the order slack, trouser, jean, culotte. By crotch
            ' length, jean is the shortest, slack and trouser are longer, and culotte has the
            ' longest extensions.
            Case "Crotch Cut"
                sImagePath = sImageFolder & "crotchcut.png"
                sBodyText = sBodyText & "<div>The <span class=""textBold"">slack cut</span> should cup under the buttocks and abdomen slightly. The slack cut falls in between the jean cut and the trouser cut in crotch length.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The <span class=""textBold"">trouser cut</span> is looser than the slack cut. The back crotch extension is longer to provide more room in the seat and buttocks area. The trousers hang straight down from the abdomen and buttocks.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The <span class=""textBold"">jean cut</span> is the closest fitting crotch cut. The crotch extension and front and back crotch lengths are considerably shorter than the slack cut and the jeans should hug the abdomen and buttocks.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The <span class=""textBold"">culotte cut</span> has the longest front and back crotch extensions and hangs away from the abdomen and buttocks. Culottes are a loose fitting flared style.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Pant Styles in the Measuring and Fit Guide.</div>" & vbCrLf

            ' Crotch ease is added to the crotch length measurement, so it moves the crotch point
            ' up or down rather than changing the hip width.
            Case "Crotch Ease"
                sImagePath = sImageFolder & "crotchease.png"
                sBodyText = sBodyText & "<div>Crotch ease specifies the amount to add to the crotch length measurement to increase the length of the pants from the waistline to the crotch point.  The Crotch Ease setting raises or lower the crotch point.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Ease in the Measuring and Fit Guide.</div>" & vbCrLf

            ' Per the text, the default extension comes from the hip circumference: a larger hip
            ' gives larger front and back extensions, and the front starts shorter than the back.
            Case "Crotch Extension"
                sImagePath = sImageFolder & "crotchextension.png"
                sBodyText = sBodyText & "<div>The front and back crotch extension specifies the distance the front and back crotch points on pants are extended.  The default extension is a distance determined by a formula based on the hip circumference.  A larger hip circumference has a greater front and back crotch extension.  The front crotch extension is initially shorter than the back crotch extension.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>This setting can be used to increase or decrease the front and back crotch length. Increasing the crotch extension settings will increase the fabric in the upper thigh area.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Since the front and back crotches are curved, measure in Full Screen mode to determine the exact amount being added.</div>" & vbCrLf

            ' This page uses the same 1/10 inch per click step as Armhole Shape and Neck Shape, so
            ' ten clicks move the midpoint 1 inch.
            Case "Crotch Shape"
                sImagePath = sImageFolder & "crotchshape.png"
                sBodyText = sBodyText & "<div>The crotch shape tool is used to make minor changes to the crotch curve.  It moves the mid point on the crotch curve up and down and left and right which changes the shape of the curve and location where is changes from a straight line to curved under the abdomen or buttocks.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The up/down buttons move the curve control points up and down 1/10 inch (0.03 cm) per click. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The left/right buttons move the curve control points left and right 1/10 inch (0.03 cm) per click.</div>" & vbCrLf

            ' This setting covers leotards, maillot swimsuits and tankini and bikini panties only.
            ' The page has one picture, crotchwidth.png.
            Case "Crotch Width"
                sImagePath = sImageFolder & "crotchwidth.png"
                sBodyText = sBodyText & "<div>Crotch width specifies the finished width of the crotch panel for leotards, maillot swimsuits, and tankini and bikini panties.</div>" & vbCrLf

            ' This name only points readers to two other pages. The image path is the program
            ' folder itself, and File.Exists returns False for a folder, so no picture row is
            ' added.
            Case "Cuff Width"
                sImagePath = gsSystemPath & ""
                sBodyText = sBodyText & "<div>See Pant Cuff Width or Sleeve Cuff Width.</div>"

            ' Both names open the same page, which covers upper, lower and back shoulder dart
            ' lengths together.
            Case "Dart Length", "Back Shoulder Dart Length"
                ' A single picture covers all three subsections on this page, so both case names
                ' show the same image.
                sImagePath = sImageFolder & "dartlengths.png"
                sBodyText = sBodyText & "<div><span class=""textSubHead"">Upper Dart Length</span></div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>For upper bodice darts, this setting specifies the distance the dart point for the front and back bodice waistline darts is raised or lowered and the side bust dart is moved away from the bust point.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""textSubHead"">Lower Dart Length</span></div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>For lower torso and skirt and pant darts, this setting specifies the length of the front and back waist darts down from the waistline.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""textSubHead"">Back Shoulder Dart Length</span></div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>For the upper back shoulder dart, this setting specifies the length of the bodice back shoulder, armscye, neckline, and center darts.</div>" & vbCrLf
                ' Per this text, a longer dart removes more fabric, so lengthening the upper or
                ' lower waist darts makes the garment snugger across the area the dart controls.
                sBodyText = sBodyText & "<div>Changing the lengths of the upper and lower waist darts will affect the ease in the garment.  As the dart length gets longer, more fabric is removed and the garment will become snugger across the area controlled by the dart.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Darts in the Measuring and Fit Guide.</div>" & vbCrLf

            ' The sign rule is spelled out below: a negative value shrinks the bust dart and
            ' enlarges the armhole, and a positive value does the opposite.
            Case "Dart Override"
                sImagePath = sImageFolder & "dartoverride.png"
                sBodyText = sBodyText & "<div>Dart override is used to increase or decrease the amount of the bust dart uptake.  This setting will also increase or decrease the length of the front armhole.  As cup size increases you may need to increase the dart override to provide enough room across the front for the breast mounds.  Changes in the dart override setting influence the amount of fabric or ease drafted in the front bodice.  As chest ease is increased, the dart override should be decreased to reduce the amount of bustline shaping and reduce ""dart pointiness"".</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A negative setting decreases the size of the bust dart and makes the armhole larger.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A positive setting increases the bust dart and makes the armhole smaller. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Darts in the Measuring and Fit Guide.</div>" & vbCrLf

            ' The value is half the bust apex spacing. Apex to apex of 7 inches means entering 7 ÷
            ' 2 = 3.5.
            Case "Dart Point Horizontal"
                sImagePath = sImageFolder & "dartpthorz.png"
                sBodyText = sBodyText & "<div>Specifies the horizontal location of the bust point and the dart point for the side bust and waistline darts.  This setting places the dart points horizontally from the center front of the garment.  On the body, measure the distance from bust apex to bust apex and enter one half of this distance as the Dart Point Horizontal setting.</div>" & vbCrLf

            ' The vertical position is measured down from the shoulder/neck intersection. Raising
            ' or lowering it moves the bust point and the front bodice darts together.
            Case "Dart Point Vertical"
                sImagePath = sImageFolder & "dartptvert.png"
                sBodyText = sBodyText & "<div>Specifies the vertical location of the bust point and the side bust and waistline darts down from the shoulder/neck intersection.  The bust point and front bodice darts are raised or lowered with this setting.</div>" & vbCrLf

            ' Per the text, the front setting applies only to pants and skirts, since bodice darts
            ' follow the bust point. The back settings are measured from center back.
            Case "Dart Position"
                sImagePath = sImageFolder & "dartposition.png"
                sBodyText = sBodyText & "<div>The first front dart position setting specifies the distance from the center front at waist to draw the first front waistline dart.  This setting is only available on pants and skirts.  Location of darts for blouses, jackets, jumpsuits, and sheaths are determined by the location of the bust point as set by the Bust Point Horizontal setting.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The back dart position and back torso dart position settings specify the distance from the center back at waist to draw the first back waistline or back torso dart.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Darts in the Measuring and Fit Guide.</div>" & vbCrLf

            ' This is an umbrella page for the ease settings. The chest, waist, hip and crotch
            ' ease settings each have their own page and picture.
            Case "Ease"
                sImagePath = sImageFolder & "ease.png"
                sBodyText = sBodyText & "<div>Ease specifies the amount to add to the chest, waist, and hip circumference measurements.  The amount of ease added determines if a garment fits tight or loose.  The crotch ease setting changes the depth of the crotch raising or lowering the crotch point.  See also chest ease, waist ease, hip ease, and crotch ease.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Some styles have additional design ease - ease necessary to creating the specific style.  View the patterns with the on-screen sloper displayed to see how fit and design ease affect the drafts.  The pink fitting garment overlay is for display purposes only and does not affect the drafted patterns.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Ease in the Measuring and Fit Guide.</div>" & vbCrLf

            ' One width applies to all three facing types: armhole, neckline and waistline.
            Case "Facing Width"
                sImagePath = sImageFolder & "facings.png"
                sBodyText = sBodyText & "<div>Facing width specifies the width of armhole, neckline, and waistline facings.</div>" & vbCrLf

            ' The amount applies at each sideseam and is not split between them. A flare of 1 adds
            ' 1 inch at every sideseam.
            Case "Flare"
                sImagePath = sImageFolder & "flare.png"
                sBodyText = sBodyText & "<div>Flare controls the amount of flare added to the sideseams for blouses, dresses, sheaths, skirts, and jackets.  The flare setting will have no affect on the amount of flare added to the sideseams of the a-line skirt and skirts for drop waist bodices.  These skirts are drafted based on the amount of dart uptake and so additional flare cannot be added.  The amount of flare specified is added to EACH sideseam.  The flared hemline sweep will add ease across the high hip and hip area based on the amount of flare selected.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>See also Pant Flare</div>" & vbCrLf

            ' Per this text, moving the flare start lower keeps the garment snugger through the
            ' hip, since the flare begins further down.
            Case "Flare Depth"
                sImagePath = sImageFolder & "flaredepth.png"
                sBodyText = sBodyText & "<div>Flare depth specifies the distance down from the waistline that the flare of the skirt hem begins.  The flare depth setting will change the point at which the sideseams and princess seams flare and consequently how loose or snug the garment is through the hip area.</div>" & vbCrLf

            ' This case assigns no picture before its text. Both picture paths are set only after
            ' the last paragraph, so both images appear below all of the description.
            Case "Fit Garment Overlay"
                sBodyText = sBodyText & "<div>The patterns can be viewed with the on-screen Fit Garment Overlay to show how each style changes from fit garments that were sewn.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The on-screen Fit Garment Overlay appears as a pink outline on top of the drafted patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The on-screen Fit Garment Overlay can be toggled on or off by choosing Show/Hide Overlay on the Classic Interface garments screens. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>You can change the appearance of the Fit Garment Overlay by setting defaults for Fit Garments on the Defaults screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> The pink Fit Garment Overlay is for display purposes only and does not affect the drafting of the patterns.</div>" & vbCrLf
                ' The overlay picture is placed here, straight after the text. OverlayDefaults.png
                ' is left in sImagePath for the shared placement after the Select, so the two
                ' pictures appear in that order.
                sImagePath = sImageFolder & "fitgarmentoverlay.png"
                ' The check always passes here, because the path was just assigned a folder plus a
                ' file name. It follows the same pattern as the shared placement.
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                ' This one is assigned rather than placed, because the shared placement after the
                ' Select adds it.
                sImagePath = sImageFolder & "OverlayDefaults.png"

            ' Three names share this page and the rufflegathers.png picture. A ratio of 3 on a 30
            ' inch circumference asks for 3 × 30 = 90 inches of fabric.
            Case "Gathers", "Skirt Gathers", "Hemline Gathers"
                sImagePath = sImageFolder & "rufflegathers.png"
                ' For example, a ratio of 2.5 on a 40 inch circumference calls for 2.5 × 40 = 100
                ' inches of fabric.
                sBodyText = sBodyText & "<div>Gathers specifies the amount of fabric added to create ruffles, gathered skirts, gathered peplums, gathered belts, or gathered midriffs. The amount specified in the drop down box is multiplied by the total circumference of the selected garment option.  Gathers of 2.5"" to 3"" (6 cm to 7.5 cm) is the most common gather ratio.</div>" & vbCrLf

            ' Height and width are separate godet settings, each with its own picture,
            ' godetheight.png and godetwidth.png.
            Case "Godet Height"
                sImagePath = sImageFolder & "godetheight.png"
                sBodyText = sBodyText & "<div>Godet height sets the height of godets selected as a hemline treatment.</div>" & vbCrLf

            Case "Godet Width"
                sImagePath = sImageFolder & "godetwidth.png"
                sBodyText = sBodyText & "<div>Godet width sets the width of godets selected as a hemline treatment at their base.</div>" & vbCrLf

            ' Per the text, this allowance shows only when the seam allowance is above 0. Sleeve
            ' hems have their own page, Sleeve Hem Allowance.
            Case "Hem Allowance"
                sImagePath = sImageFolder & "hemallowance.png"
                sBodyText = sBodyText & "<div>The hem width setting specifies the hem allowance for blouses, dresses, jackets, jumpsuits, pants, sheaths, and skirts.  This setting does not affect the hem allowance for sleeves.  The seam allowances must be set higher than 0 for the hem allowance to be visible.</div>" & vbCrLf

            ' The measuring start depends on the garment. Blouses, dresses, jackets and sheaths
            ' are measured from the center back at the neck, and skirts from the center back at
            ' the natural waist.
            Case "Hem Length"
                sImagePath = sImageFolder & "hemlength.png"
                sBodyText = sBodyText & "<div>Hem length sets the length of garments measured from the center back or waistline to the hemline.  Blouses, dresses, jackets, and sheaths are measured from the center back at neck.  Skirts are measured from the center back at the natural waistline.  You can set default lengths at mini, knee, midi, maxi, and floor lengths.</div>" & vbCrLf

            ' The hemline treatment is not subtracted from the set length, so a 40 inch length
            ' with a 3 inch ruffle reaches 40 + 3 = 43 inches overall.
            Case "Hemline Width"
                sImagePath = sImageFolder & "hemlinewidth.png"
                sBodyText = sBodyText & "<div>Hemline width specifies the width of the hemline treatment from the top to bottom.  The hemline width IS NOT subtracted from the neckline to hem or waistline to hem length set for the garment. This setting applies to ruffles, flounces, graduated flounces, handkerchief, ribbing, and pleats.</div>" & vbCrLf

            ' One depth is used for the front, back and side hem shapes, measured down from the
            ' hemline at the sideseam or center.
            Case "Hem Shape Depth"
                sImagePath = sImageFolder & "hemdepth.png"
                sBodyText = sBodyText & "<div>Hem shape depth specifies the distance as measured down from the hemline at sideseam or center for the front, back, and side hem shapes.</div>" & vbCrLf

            ' Per the text, hip depth also sets the initial pants crotch break. The Pocket Depth
            ' page caps pocket depth at this value.
            Case "Hip Depth"
                sImagePath = sImageFolder & "hipdepth.png"
                sBodyText = sBodyText & "<div>The hip depth setting is measured from the natural waist down the side of the body to where front and back hip curve ends at the sideseam.  This setting determines the initial pants crotch break.  This is the point where the center front and center back crotches change from a straight line to curve between the legs.</div>" & vbCrLf

            ' Hip ease is applied at the hip depth line, so changing Hip Depth changes where this
            ' ease is measured.
            Case "Hip Ease"
                sImagePath = sImageFolder & "hipease.png"
                sBodyText = sBodyText & "<div>Hip ease specifies the amount to add to the hip circumference.  The amount of ease added determines if a garment fits tight or loose around the hip at the hip depth setting.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Ease in the Measuring and Fit Guide.</div>" & vbCrLf

            ' Per this text, a larger value widens the pants across the hip area, because the
            ' sideseam is straightened further below the hip depth.
            Case "Hip Shape"
                sImagePath = sImageFolder & "hipshape.png"
                sBodyText = sBodyText & "<div>Specifies the distance down from the hip depth at the sideseam to straighten the sideseam on pant styles.  The hip shape setting can be used to add or remove ease across the hip, crotch, and upper thigh area in pants.  As the hip shape setting is increased, the pants become wider across the hip area allowing for a more boxy lower torso.</div>" & vbCrLf

            ' The value is a shrink percentage across the width. A 5 setting on a 40 inch
            ' circumference drafts at 40 × 0.95 = 38 inches.
            Case "Horizontal Stretch"
                sImagePath = sImageFolder & "horizontalstretch.png"
                sBodyText = sBodyText & "<div>Horizontal stretch specifies the percentage to shrink the patterns in the horizontal direction to accommodate a stretch knit.  A stretch gauge has been provided so that you may determine they amount of stretch in your fabrics.</div>" & vbCrLf

            ' Both names show the inseamlength.png picture. The Pant Length Settings page uses the
            ' same file.
            Case "Inseam Length", "Pant Inseam Length"
                sImagePath = sImageFolder & "inseamlength.png"
                sBodyText = sBodyText & "<div>Inseam length specifies the length of the pants inseam as measured from the crotch point down to the hemline.</div>" & vbCrLf

            ' This page covers both the front and the back skirt kick pleats, with one picture.
            Case "Kick Pleat Height"
                sImagePath = sImageFolder & "kickpleatheight.png"
                sBodyText = sBodyText & "<div>Kick pleat height specifies the height of the front and back skirt kick pleats.</div>" & vbCrLf

            ' Two names share this page. Per the text, for flared and boot cut legs the knee line
            ' is also where the flare starts.
            Case "Knee Depth", "Pant Knee Depth"
                sImagePath = sImageFolder & "kneedepth.png"
                sBodyText = sBodyText & "<div>Knee depth specifies the location of the knee line for slim cut, flared, and boot cut leg styles.  The knee line is the flare depth line for flared and boot cut leg styles.  Raising or lowering the knee line with the knee depth setting will change the fit of the pants through the upper thigh area.</div>" & vbCrLf

            ' Two names share this page. At 0 the knee width equals the pants hem circumference,
            ' as the text states.
            Case "Knee Width", "Pant Knee Width"
                sImagePath = sImageFolder & "kneewidth.png"
                ' For example, 0.5 added on each side of the grain line on both front and back
                ' gives 4 × 0.5 = 2 inches in total.
                sBodyText = sBodyText & "<div>For a knee width of 0 the knee width is the same as the pants hem circumference.  A knee setting of .5 would add .5 to front and back on each side of the grain line or a total of 2 inches.  Increasing the knee width setting will add ease to the upper thigh area.</div>" & vbCrLf

            ' Sign rule: 0 is straight across, positive angles the lapel upward and negative
            ' downward. The Notch Angle page uses the same convention.
            Case "Lapel Angle"
                sImagePath = sImageFolder & "lapelangle.png"
                sBodyText = sBodyText & "<div>Lapel angle specifies the angle for the lapel portion of the lapel neckline.  An angle of 0, creates a lapel that is straight across. A positive number angles the lapel upward.  A negative number angles the lapel downward.  See also Notch Angle.</div>" & vbCrLf

            ' Lapel width and notch width are separate settings. This page points to the other
            ' one.
            Case "Lapel Width"
                sImagePath = sImageFolder & "lapelwidth.png"
                sBodyText = sBodyText & "<div>Lapel width specifies the horizontal width of the lapel portion of the lapel neckline.  See also Notch Width.</div>" & vbCrLf

            ' Per the text, a neckline that is too shallow keeps lapel and shawl collars from
            ' drafting properly, because the depth sets the collar break.
            Case "Neck Depth"
                sImagePath = sImageFolder & "neckdepth.png"
                sBodyText = sBodyText & "<div>The front and back neck depth settings specify the depth of the neckline down from the center front at neck or center back at neck.  You may need to experiment with neckline depth to produce the desired results on a lapel or shawl collar.  If the depth is too shallow, these collars will not draft properly.  The neckline depth setting determines the break of a lapel or shawl collar.</div>" & vbCrLf

            Case "Neck Width"
                sImagePath = sImageFolder & "neckwidth.png"
                sBodyText = sBodyText & "<div>The neck width setting moves the neckline out along the shoulder line the specified distance making the neck opening larger and the shoulder line shorter.</div>" & vbCrLf

            ' Sign rule: positive narrows the front neck and shoulder and widens the back, and
            ' negative does the reverse. The total is only redistributed.
            Case "Neck Split"
                sImagePath = sImageFolder & "necksplit.png"
                sBodyText = sBodyText & "<div>The neck split setting shifts the neck point at the shoulder to change the width across the front and back necklines.  This setting will also shift the front and back shoulder points.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A positive setting makes the front neck width and front shoulder width smaller and the back neck width and back shoulder width larger.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A negative setting makes the front neck width and front shoulder width larger and the back neck width and back shoulder width smaller.</div>" & vbCrLf

            ' Per the text, moving the neck point forward makes the front neck shallower and the
            ' back deeper, while the total neck circumference stays the same.
            Case "Neck Point"
                sImagePath = sImageFolder & "neckpoint.png"
                sBodyText = sBodyText & "<div>A positive neck point number moves the shoulder point at the neckline forward toward the front of the garment.  The front neck depth will become more shallow and the back neck depth will become deeper.</div>"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A negative neck point number moves the shoulder point at neckline backward toward the back of the garment.  The back neck depth will become more shallow and the front neck depth will become deeper.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>This setting does not change the total neck circumference or change the shape of the neck.  </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>You may need to increase the front and back neck depth to make a more comfortable jewel neckline.  Use the front and back neck depth settings to raise or lower CF and Cb neck.</div>" & vbCrLf

            ' This page uses the same 1/10 inch per click step as the other shape tools. Its note
            ' uses plain strong markup, not the txt-dkred span.
            Case "Neck Shape"
                sImagePath = sImageFolder & "neckshape.png"
                sBodyText = sBodyText & "<div>The neck shape tool changes the shape of the front and back neckline curves.  A combination of up/down and left/right movements can be used to smooth the neckline shape, if needed and to create new neckline shapes.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The up/down buttons move the curve control points up and down 1/10 inch (0.03 cm) per click.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The left/right buttons move the curve control points left and right 1/10 inch (0.03 cm) per click.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><strong>NOTE: </strong> The neck shape tool is not available for the jewel neckline.</div>" & vbCrLf

            ' The sign rule matches Lapel Angle: 0 is straight across, positive angles upward and
            ' negative downward.
            Case "Notch Angle"
                sImagePath = sImageFolder & "notchangle.png"
                sBodyText = sBodyText & "<div>Notch angle specifies the angle of the notch for the notched collar.  An angle of 0, creates a notch that is straight across. A positive number angles the notch upward.  A negative number angles the notch downward.</div>" & vbCrLf

            ' This page covers the collar point width on the notched collar of the lapel neckline.
            ' Its picture file is notchcollarpoint.png.
            Case "Notch Collar Point"
                sImagePath = sImageFolder & "notchcollarpoint.png"
                sBodyText = sBodyText & "<div>Collar point specifies the width of the collar point on the notched collar for the lapel neckline.</div>" & vbCrLf

            ' The notch is measured down from the center front at the neck.
            Case "Notch Depth"
                sImagePath = sImageFolder & "notchdepth.png"
                sBodyText = sBodyText & "<div>Notch depth specifies the distance the notched collar notch is drawn down from the center front at the neck.</div>" & vbCrLf

            ' This page is paired with the Lapel Width page, which refers to it. The two settings
            ' are separate.
            Case "Notch Width"
                sImagePath = sImageFolder & "notchwidth.png"
                sBodyText = sBodyText & "<div>Notch width specifies the horizontal width of the notched collar notch.</div>" & vbCrLf

            ' Per this text, only the top button has a fixed position. The rest are spaced evenly
            ' below it, and none is placed at bust level by rule.
            Case "Number of Buttons"
                sImagePath = sImageFolder & "numbuttons.png"
                ' For example, with a 1 inch button the top button sits 0.5 + 0.375 = 0.875 inch
                ' below the neckline or waistline seam.
                sBodyText = sBodyText & "<div>The number of buttons places the specified number of buttons on the center front or center back line.  Some styles including the yoked styles will not draft with buttonholes markings.  The top button is placed 1/2 the button width + 3/8"" (1 cm) below the neckline or waistline seam.  The other are evenly spaced below the top button.  The program does not automatically place a button at bust level.  Change the number of buttons to get the desired placement.</div>" & vbCrLf

            ' This page holds only the number of pleats. Pleat depth and width have their own
            ' pages.
            Case "Number of Pleats"
                sImagePath = sImageFolder & "numpleats.png"
                sBodyText = sBodyText & "<div>Number of pleats specifies the number of pleats for pleated options such as the knife pleated skirt.</div>" & vbCrLf

            ' The Cuff Width cross-reference page sends readers here or to Sleeve Cuff Width.
            Case "Pant Cuff Width"
                sImagePath = sImageFolder & "pantcuffwidth.png"
                sBodyText = sBodyText & "<div>Pant cuff width specifies the width of pant cuffs when selected as a hemline treatment.</div>" & vbCrLf

            ' The flare is halved between inseam and sideseam as the text states. It applies only
            ' to the flared and boot cut leg styles.
            Case "Pant Flare"
                sImagePath = sImageFolder & "pantflare.png"
                ' For example, 2 inches of pant flare puts 1 inch on each inseam and 1 inch on
                ' each sideseam.
                sBodyText = sBodyText & "<div>Pant flare Sets the amount of flare added to the sideseam and inseam of the pant leg when the flared or boot cut pant leg styles are selected.  The amount of flare selected is divided by 2 and added to each inseam and sideseam.  Finished hem circumference is based on the amount of flare selected.  You can measure the finished circumference in Show Full Screen.</div>" & vbCrLf

            ' Sign rule: positive moves the hem toward the sideseams and negative toward the
            ' inseams. Both names share one picture.
            Case "Pant Hem Move", "Hem Move"
                sImagePath = sImageFolder & "panthemmove.png"
                sBodyText = sBodyText & "<div>Pant hem move specifies the amount to move the pants hemline forward or backward.  A positive setting moves the hemline toward the sideseams.  This setting is typically made for bow legs.  A negative setting moves the hemline toward the inseams.  This setting is typically made to accommodate knock knees.</div>" & vbCrLf

            ' Two names share this page. Per the text, hem circumference affects only the tapered
            ' and slim cut legs, not straight, flared or boot cut legs.
            Case "Pant Hem Circum", "Hem Circum"
                sImagePath = sImageFolder & "panthemcir.png"
                sBodyText = sBodyText & "<div>Pant hem circumference specifies the finished circumference of pant legs for the tapered and slim cut leg styles.  This setting is available for pants and jumpsuits.  Default settings for pant hem circumferences at various pant lengths can be made on the Defaults screen.  Hem circumference does not affect straight, flared, or boot cut leg styles.  Increasing the pant hem circumference will add ease to the upper thigh area for the tapered pant leg style.</div>" & vbCrLf

            ' This page covers only the side panel of the panel pant.
            Case "Pant Panel Width"
                sImagePath = sImageFolder & "pantpanelwidth.png"
                sBodyText = sBodyText & "<div>Pant panel width specifies the width of the side panel for the panel pant.</div>" & vbCrLf

            ' This value excludes waist ease. Per the text, it should grow as the drop settings
            ' lower the pants from the natural waist.
            Case "Pant Waist Circum"
                sImagePath = sImageFolder & "pantwaistcir.png"
                sBodyText = sBodyText & "<div>Pant waist circumference specifies the circumference of the waistline on pants.  The setting does not include any waist ease settings.  The pant waist circumference should be increased as you drop the pants down from the natural waistline using the CF/Drop, CB/Drop and SS/Drop settings.</div>" & vbCrLf

            ' Peak depth applies only when the semi peaked notch type is selected.
            Case "Peak Depth"
                sImagePath = sImageFolder & "peakdepth.png"
                sBodyText = sBodyText & "<div>Peak depth specifies the depth of the notched collar peak when the semi peaked notch type is selected.</div>" & vbCrLf

            ' Pleat depth and pleat width are separate pages with separate pictures. This one
            ' lists the items that use a pleat depth.
            Case "Pleat Depth"
                sImagePath = sImageFolder & "pleatdepth.png"
                sBodyText = sBodyText & "<div>Specifies the pleat depth for the pleated items such as the knife pleat skirt, pleated peplum, box pleated pants, and pleated hemline treatment.</div>" & vbCrLf

            ' Pleat width applies to the pleated skirt, trouser pleated pants and knife pleats.
            Case "Pleat Width"
                sImagePath = sImageFolder & "pleatwidth.png"
                sBodyText = sBodyText & "<div>Pleat width specifies the width of pleats when the pleated styles such as the pleated skirt, trouser pleated pants, or knife pleats are selected.</div>" & vbCrLf

            ' Bag depth is separate from the opening depth on the Pocket Depth page. It sizes the
            ' bag inside, not the opening.
            Case "Pocket Bag Depth"
                sImagePath = sImageFolder & "pocketbagdepth.png"
                sBodyText = sBodyText & "<div>Pocket bag depth sets the depth of the pocket bag for control inseam, trouser, scoop, western, jeans, and pointed pockets.</div>" & vbCrLf

            ' Per the text, pocket depth may not exceed hip depth, so with an 8 inch hip depth the
            ' pocket opening can reach at most 8 inches down the sideseam.
            Case "Pocket Depth"
                sImagePath = sImageFolder & "pocketdepth.png"
                sBodyText = sBodyText & "<div>Pocket depth sets the depth of the pocket opening from the waistline down along the sideseam for the trouser, western, and scoop, jeans, and pointed pockets.  The depth available is controlled by the hip depth.  Pocket depth may not be greater than the hip depth.</div>" & vbCrLf

            ' Height and width of applied pockets and flaps are set separately, on this page and
            ' the Pocket Width page.
            Case "Pocket Height"
                sImagePath = sImageFolder & "pocketheight.png"
                sBodyText = sBodyText & "<div>Pocket height sets the height of applied pockets and flaps.</div>" & vbCrLf

            ' The opening is measured from the waistline at the sideseam toward the center front.
            Case "Pocket Opening"
                sImagePath = sImageFolder & "pocketopening.png"
                sBodyText = sBodyText & "<div>Pocket opening sets the width of the pocket opening from the waistline at sideseam toward the center front for the trouser, western, jeans, scoop, and pointed pockets.</div>" & vbCrLf

            ' This is the width counterpart of the Pocket Height page for applied pockets and
            ' flaps.
            Case "Pocket Width"
                sImagePath = sImageFolder & "pocketwidth.png"
                sBodyText = sBodyText & "<div>Pocket width sets the width of applied pockets and flaps.</div>" & vbCrLf

            ' This applies only to the styleline of the Drop, Empire and Midriff bodices, moving
            ' it relative to the natural waistline.
            Case "Raise Waistline"
                sImagePath = sImageFolder & "raisewaistline.png"
                sBodyText = sBodyText & "<div>Raise waistline sets the amount the styleline on the Drop, Empire, and Midriff bodices can be raised or lowered from the natural waistline.</div>" & vbCrLf

            ' The stated range runs from 0 to 1.25 inches.
            Case "Seam Allowance"
                sImagePath = sImageFolder & "seams.png"
                ' At 0 only the stitching lines are drawn. This is why the hem allowance pages say
                ' the seam allowance must be above 0 before a hem allowance becomes visible.
                sBodyText = sBodyText & "<div>Seam allowances from 0 to 1.25 inch (3 cm) are available.  When the seam allowances are set higher than 0, you will see both the stitching lines and the cutting lines around the perimeter of your patterns.</div>" & vbCrLf

            ' This page places the shoulder dart opening, or the shoulder princess seam, along the
            ' shoulder line.
            Case "Shoulder Dart Position"
                sImagePath = sImageFolder & "shoulderdartpos.png"
                sBodyText = sBodyText & "<div>Shoulder dart position specifies the location of the shoulder dart opening or shoulder princess seam line on the shoulder line.</div>" & vbCrLf

            ' Raising or lowering the shoulder point changes the shoulder angle. The text also
            ' suggests using it to make room for a shoulder pad.
            Case "Shoulder Height"
                sImagePath = sImageFolder & "shoulderheight.png"
                sBodyText = sBodyText & "<div>Shoulder height determines the amount that the shoulder point is raised or lowered to change the angle of the shoulder line and add or subtract ease in the shoulder/armscye area.  The shoulder height setting can also be used to accommodate a shoulder pad .</div>" & vbCrLf

            ' The sign rule is three-way per the text: above 0 gives a casual armhole, below 0 a
            ' sleeveless one, and exactly 0 neither.
            Case "Shoulder Length"
                sImagePath = sImageFolder & "shoulderlength.png"
                sBodyText = sBodyText & "<div>Shoulder length specifies the distance to length or shorten the shoulder line.  This setting is used to draft different styles and should NOT be used to adjust the body measurements.  Increasing or decreasing the shoulder length setting changes the amount of ease in the upper shoulder/armscye area.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A shoulder length setting greater than 0 creates a casual armhole and flatter sleeve cap.  Some sleeve styles will not be available when the shoulder setting is greater than 0.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A shoulder length setting less than 0 creates a sleeveless armhole and disables all sleeve styles except the binding and armhole facing. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' The text names a fixed starting point for three sleeve styles: they draft with
                ' the shoulder length at 0.5 inch.
                sBodyText = sBodyText & "<div>This setting also controls the initial sleeve cap height for some sleeves. The puff, leg o-mutton, and juliette sleeves are drafted with the shoulder length setting at 0.5"" (1.25 cm).</div>" & vbCrLf

            ' Sign rule: positive moves the shoulder point at the armscye forward, and negative
            ' moves it backward.
            Case "Shoulder Point"
                sImagePath = sImageFolder & "shoulderpoint.png"
                sBodyText = sBodyText & "<div>The shoulder point setting specifies the distance to move the shoulder point at the armscye forward or backward.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A positive shoulder point number moves the shoulder point at the armscye forward toward the front of the garment.</div>"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>A negative shoulder point number moves the shoulder point at the armscye backward toward the back of the garment."

            ' The chest total is only redistributed. Moving the point 0.25 toward the back adds
            ' 0.25 to the front and takes the same from the back.
            Case "Side/Arm Point"
                sImagePath = sImageFolder & "sidearmpoint.png"
                sBodyText = sBodyText & "<div>Side/arm point specifies the amount to move the point where the sideseam intersects the armscye.  A positive number moves the side/arm point towards the bodice back adding more fabric to the bodice front.  A negative number moves the side/arm point towards the bodice front adding more fabric to the bodice back.  This setting does not change the finished chest circumference.  It can only change the distribution of the chest circumference plus chest ease between the front and back garment patterns.</div>" & vbCrLf

            ' Sign rule per the text: positive shrinks the front waist darts and grows the back
            ' ones, and negative does the reverse, with the waist total unchanged.
            Case "Side/Waist Point"
                sImagePath = sImageFolder & "sidewaistpoint.png"
                sBodyText = sBodyText & "<div>Side/waist point specifies the amount to change the distribution of fabric between the front and back of the garment at the waist.  A positive number decreases the size of the front waist darts and increases the size of the back waist darts add fabric to the front.  A negative number decreases the width of the back waist darts and increases the width of the front waist darts to add fabric to the back.  This setting does not change the total waist circumference plus ease.  It can only change the distribution of the waist circumference plus waist ease between the front and back garment patterns.</div>" & vbCrLf

            ' This works like Side/Arm Point but at the hipline, and the hip total is unchanged.
            Case "Side/Hip Point"
                sImagePath = sImageFolder & "sidehippoint.png"
                sBodyText = sBodyText & "<div>Side/hip point specifies the amount to move the point where the sideseam intersects the hipline.  A positive number moves the side/hip point towards the bodice back adding more fabric to the bodice front.  A negative number moves the side/hip point towards the bodice front adding more fabric to the bodice back.  This setting does not change the finished hip circumference.  It can only change the distribution of the hip circumference plus hip ease between the front and back garment patterns.</div>" & vbCrLf

            ' Per the text, the starting sideseam sits at a quarter of hip plus ease. A 40 inch
            ' hip with 2 inches of ease gives (40 + 2) ÷ 4 = 10.5 inches before any movement.
            Case "Sideseam Movement"
                sImagePath = sImageFolder & "sideseammovement.png"
                sBodyText = sBodyText & "<div>Sideseam movement moves the sideseam forward or backward on pants and skirts.  The initial placement of the sideseam on pants and skirts is one quarter of the hip circumference measurement plus specified hip  ease.  The sideseam movement setting can be used to add more fabric to the front pant or skirt or more fabric to the back pant or skirt.  A positive number increase the width across the front and decreases the width across the back.  A negative number increases the width across the back and decreases the width across the front. This setting does not change the total circumference of measurements plus ease.  It can only change the distribution of the hip circumference plus hip ease between the front and back garment patterns.</div>" & vbCrLf

            ' Same sign rule as the center front and center back drop pages: 1 drops the sideseam
            ' 1 inch, and -0.5 raises it 0.5 inch.
            Case "Side/Waist Drop"
                sImagePath = sImageFolder & "ssdrop.png"
                sBodyText = sBodyText & "<div>Side/waist drop specifies the distance the sideseam at the waist point is dropped down from the natural waistline for skirts and pants.  A postive number drops the sideseam down from the natural waist.  A negative number raises the sideseam up from the natural waist.</div>" & vbCrLf

            ' Three waist circumference pages exist: pants only, skirts only, and this combined
            ' one. Each has its own picture.
            Case "Skirt/Pant Waist Circum"
                sImagePath = sImageFolder & "skirtpantwaist.png"
                sBodyText = sBodyText & "<div>Skirt/pant waist circumference specifies the circumference of the waistline on pants and skirts.  The setting does not include any waist ease settings.  The skirt/pant waist circumference should be increased as you drop the garment down from the natural waistline using the CF/Drop, CB/Drop and SS/Drop settings.</div>" & vbCrLf

            ' Like the pants page, this value excludes waist ease and should grow as the drop
            ' settings lower the skirt.
            Case "Skirt Waist Circum"
                sImagePath = sImageFolder & "skirtwaist.png"
                sBodyText = sBodyText & "<div>Skirt waist circumference specifies the circumference of the waistline on skirts.  The setting does not include any waist ease settings. The skirt waist circumference should be increased as you drop the skirt down from the natural waistline using the CF/Drop, CB/Drop and SS/Drop settings.</div>" & vbCrLf

            ' Two names share this page. Per the text, lowering cap ease shortens the cap and can
            ' make the sleeve too tight to raise the arm.
            Case "Sleeve Cap Ease", "Cap Ease"
                sImagePath = sImageFolder & "capease.png"
                sBodyText = sBodyText & "<div>Sleeve cap ease increases or decrease the amount of ease in the sleeve cap as compared to the length of the front and back armholes.  The length of the sleeve cap will increase or decrease as you change this setting.  Decreasing the sleeve cap ease can reduce the amount of fabric in the cap area over the upper arm causing the sleeve to become too tight and making it difficult to raise your arm.</div>" & vbCrLf

            ' This ratio works like the Gathers page: a ratio of 2 on a 15 inch cap line gives 2 ×
            ' 15 = 30 inches to gather.
            Case "Sleeve Cap Gathers"
                sImagePath = sImageFolder & "sleevegathers.png"
                sBodyText = sBodyText & "<div>Sleeve cap gather ratio sets the amount of fabric added to the sleeve cap line for gathering to the armhole.</div>" & vbCrLf

            ' Two names share this page. Per the text, raising the cap also raises the sleeve cap
            ' ease.
            Case "Sleeve Cap Height", "Cap Height"
                sImagePath = sImageFolder & "sleevecapheight.png"
                sBodyText = sBodyText & "<div>Cap height specifies the amount to raise or lower the sleeve cap from the initial cap height drafted.  Raising the sleeve cap increases the sleeve cap ease.  See the section on <span class=""textBold"">Understanding Armholes and Sleeves in the Measuring and Fit Guide</span> for a discussion of how cap height affects the overall fit of a sleeve.  This setting is not available on all sleeve styles.</div>" & vbCrLf

            ' Two names share this page. With the straight hem shape, the sleeve circumference
            ' drafts to this cuff length.
            Case "Sleeve Cuff Length", "Cuff Length"
                sImagePath = sImageFolder & "sleevecufflength.png"
                sBodyText = sBodyText & "<div>Sleeve cuff length specifies the length of the finished cuff from the left to the right side.  This setting will determine how tight or loose the cuff is around the wrist, forearm, or bicep. For the straight hem shape the sleeve circumference drafts to the sleeve cuff length.  For sleeves that are to be pleated or gathered to a cuff select the desired hem shape.</div>" & vbCrLf

            ' Per the text, some cuffs draft at twice the setting so they can be turned, so a 2
            ' inch cuff drafts 4 inches wide. The sleeve length is not changed for the cuff.
            Case "Sleeve Cuff Width"
                sImagePath = sImageFolder & "sleevecuffwidth.png"
                sBodyText = sBodyText & "<div>Sleeve cuff width sets the finished width of sleeve cuffs for both bicep and wrist locations.  Some cuff patterns will be drafted at twice the amount specified so that the cuff  can be turned and stitched.  The program does not change the sleeve length for a cuff.  Determine the sleeve length based on the width of cuff selected and the desired sleeve blousing.</div>" & vbCrLf

            ' Two names share this page. It applies to the flared underarm seam and is not
            ' available on every sleeve.
            Case "Sleeve Elbow Circum", "Elbow Circum"
                sImagePath = sImageFolder & "sleeveelbowcir.png"
                sBodyText = sBodyText & "<div>Sleeve elbow circumference specifies the circumference of the sleeve around the elbow for the flared underam seam. Increasing the elbow circumference will determine how tight or loose the sleeve fits at the elbow line.  This setting is not available for all sleeves.</div>" & vbCrLf

            ' Two names share this page. The elbow line is measured down from the underarm.
            Case "Sleeve Elbow Depth", "Elbow Depth"
                sImagePath = sImageFolder & "sleeveelbowdepth.png"
                sBodyText = sBodyText & "<div>Sleeve elbow depth specifies the location of the elbow line down from the underarm.  This setting applies to the flared underarm seam and sleeves incorporating an elbow dart.</div>" & vbCrLf

            ' The flare goes on both sides of the underarm seam, so a 1 inch flare widens the
            ' sleeve by 1 + 1 = 2 inches at the hem.
            Case "Sleeve Flare"
                sImagePath = sImageFolder & "sleeveflare.png"
                sBodyText = sBodyText & "<div>Sleeve flare specifies the amount of flare added to both sides of the sleeve underarm seam when the flared sleeve is selected.</div>" & vbCrLf

            ' Per the text, shorter sleeves may need a larger hem circumference so they still
            ' clear the bicep.
            Case "Sleeve Hem Circum"
                sImagePath = sImageFolder & "sleevehemcir.png"
                sBodyText = sBodyText & "<div>Sleeve hem circumference sets the finished circumference of the sleeve at the hemline.  The sleeve hem circumference may  need to be increased as the sleeve gets shorter to accommodate the bicep.</div>" & vbCrLf

            ' Like the garment Hem Allowance page, this one shows only when the seam allowance is
            ' above 0.
            Case "Sleeve Hem Allowance"
                sImagePath = sImageFolder & "sleevehemwidth.png"
                sBodyText = sBodyText & "<div>Sleeve Hem Allowance specifies the width of the hemline for sleeves.  The seam allowances must be set higher than 0 for the sleeve hem allowance to be visible.</div>" & vbCrLf

            ' The sleeve is not shortened for cuffs, so with a 2 inch cuff the reader reduces the
            ' length by hand.
            Case "Sleeve Length"
                sImagePath = sImageFolder & "sleevelength.png"
                sBodyText = sBodyText & "<div>Sleeve length specifies the under arm sleeve length as measured from underarm seam to the sleeve hemline.  The sleeve length is not shortened when cuffs are selected.  Reduce the sleeve length the desired amount depending on the amount of blousing desired.</div>" & vbCrLf

            ' This page applies to the flange sleeves only.
            Case "Sleeve Pleat Width"
                sImagePath = sImageFolder & "sleevepleatwidth.png"
                sBodyText = sBodyText & "<div>Sleeve pleat width specifies the width of the sleeve pleat the flange sleeves.</div>" & vbCrLf

            ' The depth is measured down from the sleeve hemline for the back pointed hem shape.
            Case "Sleeve Point Depth"
                sImagePath = sImageFolder & "sleevepointdepth.png"
                sBodyText = sBodyText & "<div>Sleeve point depth specifies the distance the back pointed sleeve hem shape is drawn down from the sleeve hemline.</div>" & vbCrLf

            ' Per the text, the adjustment starts out applied only when the waist is larger than
            ' the chest: a 38 inch waist over a 36 inch chest qualifies, and equal measurements do
            ' not.
            Case "Tummy Adjustment"
                sImagePath = sImageFolder & "tummyadj.png"
                sBodyText = sBodyText & "<div>The tummy adjustment changes the front pattern to accommodate a protruding belly.  This adjustment will be initially applied when the waist circumference is larger than the chest circumference.  The tummy adjustment setting can be set to zero if you do not wish to apply the adjustment.  The tummy adjustment rotates the front armscye at sideseam and the front sideseam at the hemline.  The Center Front Extension setting can be used in conjunction with the tummy adjustment to provide additional length over the belly.  The tummy adjustment setting can be set in Defaults once the fit garment has been perfected.</div>" & vbCrLf

            ' Per the text, princess seams count as darts, so a princess style still uses this
            ' number.
            Case "Torso Darts"
                sImagePath = sImageFolder & "torsodarts.png"
                sBodyText = sBodyText & "<div>Torso darts specifies the number of front and back torso darts for blouses, jackets, sheaths, and drop length dresses.  Please note, princess seams are also considered darts.  Ease can be added and the garment appearance changed by drafting multiple torso darts and sewing fewer darts than drafted.</div>" & vbCrLf

            ' This is the vertical counterpart of Horizontal Stretch. A 10 setting drafts a 20
            ' inch length at 20 × 0.9 = 18 inches.
            Case "Vertical Stretch"
                sImagePath = sImageFolder & "verticalstretch.png"
                sBodyText = sBodyText & "<div>Vertical stretch specifies the percentage to shrink the patterns in the vertical direction to accommodate a stretch knit.  A stretch gauge has been provided so that you may determine they amount of stretch in your fabrics.</div>" & vbCrLf

            ' This page lists four upper back dart styles, and the choice sets the default.
            Case "Upper Back Dart"
                sImagePath = sImageFolder & "upperbackdart.png"
                sBodyText = sBodyText & "<div>Upper back dart specifies the default upper back dart style as shoulder, armscye, neckline, or center back darts.</div>" & vbCrLf

            ' Per the text, the band is drawn at twice the width, so a 1.5 inch waistband drafts 3
            ' inches wide.
            Case "Waistline Width"
                sImagePath = sImageFolder & "waistbandwidth.png"
                sBodyText = sBodyText & "<div>Waistline width specifies the finished width of the waistband or elastic casing.  The waistband or elastic casing will be drawn to twice the amount specified so that the waistband or elastic casing can be turned and stitched.</div>" & vbCrLf

            ' Waist darts cover skirts, pants and dresses with waistline seams. Torso Darts covers
            ' the longer garments.
            Case "Waist Darts"
                sImagePath = sImageFolder & "waistdarts.png"
                sBodyText = sBodyText & "<div>Waist darts specifies the number of front and back waistline darts for skirts, pants, and dresses with waistline seams.  Ease can be added and the garment appearance changed by drafting multiple waist darts and sewing fewer darts than drafted.</div>" & vbCrLf

            ' Waist ease is applied at the natural waist. It has the same guide reference as the
            ' other ease pages.
            Case "Waist Ease"
                sImagePath = sImageFolder & "waistease.png"
                sBodyText = sBodyText & "<div>Waist ease specifies the amount to add to the waist circumference.  The amount of ease added determines if a garment fits tight or loose around the natural waist.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred textBold"">NOTE:  </span> See the chapter on Understanding Ease in the Measuring and Fit Guide.</div>" & vbCrLf

            ' Per the text, the back crotch is raised about 1 inch, adding crotch length without
            ' widening the thigh.
            Case "Wild Cut"
                sImagePath = sImageFolder & "wildcut.png"
                sBodyText = sBodyText & "<div>The Wild Cut increases the back crotch length upward about 1"" (2.5 cm) and at an slight angle.  The side seam is also straightened.  The Wild Cut ""removes"" a dart at the center back seam and is useful for the sway back figure.  It also adds length to the back crotch curve without increasing the width across the thigh area.</div>" & vbCrLf

            ' One setting covers two measuring starts: the center back at the neck for upper
            ' garments, and the waist for yoked skirts and pants.
            Case "Yoke Depth"
                sImagePath = sImageFolder & "yokedepth.png"
                sBodyText = sBodyText & "<div>Front and back yoke depth specifies the yoke depth measured down from the center back at neck for upper body garments and front and back yoke depth measured from center front or center back at waist for yoked skirts and pants.</div>" & vbCrLf

            ' The length Settings pages reuse the hemlength.png, inseamlength.png and
            ' sleevelength.png pictures from the single-setting pages. Replacing one of those
            ' files changes every page that uses it.
            Case "Blouse Length Settings"
                sImagePath = sImageFolder & "hemlength.png"
                sBodyText = sBodyText & "<div>Blouse length settings set the length of blouses measured from the center back at neck to the hemline at the corresponding location.</div>" & vbCrLf

            ' An empty path means the shared placement after the Select skips it, so this page,
            ' like the other length Options pages, has text only.
            Case "Blouse Length Options"
                sImagePath = ""
                sBodyText = sBodyText & "<div>Blouse length options specifies the default length for blouses.</div>" & vbCrLf

            Case "Sheath Length Settings"
                sImagePath = sImageFolder & "hemlength.png"
                sBodyText = sBodyText & "<div>Sheath length settings set the length of jackets, and sheaths measured from the center back at neck to the hemline at the corresponding location.</div>" & vbCrLf

            Case "Sheath Length Options"
                sImagePath = ""
                sBodyText = sBodyText & "<div>Sheath length options specifies the default length for jackets, and sheaths.</div>" & vbCrLf

            ' Unlike the other length Settings pages, this one reuses inseamlength.png, matching
            ' the Inseam Length page.
            Case "Pant Length Settings"
                sImagePath = sImageFolder & "inseamlength.png"
                sBodyText = sBodyText & "<div>The inseam length setting specifies the length of the pants inseam as measured from the crotch point down to the hemline.  The hem circumference setting specifies the finished circumference of the pant legs at the corresponding inseam length.</div>" & vbCrLf

            Case "Pant Length Options"
                sImagePath = ""
                sBodyText = sBodyText & "<div>Pant length options specifies the default inseam length for pants and jumpsuits.</div>" & vbCrLf

            Case "Skirt Length Settings"
                sImagePath = sImageFolder & "hemlength.png"
                sBodyText = sBodyText & "<div>Skirt length settings set the length of skirts and dresses measured from the center back at waist to the hemline at the corresponding locaton.</div>" & vbCrLf

            Case "Skirt Length Options"
                sImagePath = ""
                sBodyText = sBodyText & "<div>Skirt length options sets the length of dresses and skirts measured from the waistline to the hemline.</div>" & vbCrLf

            ' This page reuses sleevelength.png, the same picture as the single Sleeve Length
            ' page.
            Case "Sleeve Length Settings"
                sImagePath = sImageFolder & "sleevelength.png"
                sBodyText = sBodyText & "<div>Sleeve length setttings specifies the under arm sleeve length as measured from underarm point to the sleeve hemline and sets the finished circumference of the sleeve at the hemline.  The sleeve hem circumference may  need to be increased as the sleeve gets shorter to accommodate the bicep.  The sleeve length is not reduced when cuffs are selected.  Reduce the sleeve based on the amount of blousing desired.</div>" & vbCrLf

            Case "Sleeve Length Options"
                sImagePath = ""
                sBodyText = sBodyText & "<div>Sleeve default options specifies the default sleeve length and sleeve hem circumference at the default sleeve length.</div>" & vbCrLf

            Case "Dart Width"
                sImagePath = sImageFolder & ".png"
                sBodyText = sBodyText & "<div>Sets the width of waist darts.</div>" & vbCrLf

            Case "Strap Offset"
                sImagePath = sImageFolder & ".png"
                sBodyText = sBodyText & "<div>Moves the front or back strap placement to the left or right of the bra bust point on the full cup and strap tab styles only.</div>" & vbCrLf

            ' The bra and strap pages build their image paths from gsSystemPath and
            ' Drawings\Settings rather than from udtImagePath.Settings. Moving the settings image
            ' folder therefore does not move these pictures.
            Case "Bra Strap Offset"
                ' Each bra page builds a full path from gsSystemPath. The picture is shown only if
                ' that exact file exists.
                sImagePath = gsSystemPath & "\Drawings\Settings\BraStrapOffset.png"
                ' The bra pages append bare text with no div around it, so it sits directly in the
                ' body cell, above any picture row.
                sBodyText = sBodyText & "Moves the front or back strap placement to the left or right of the bra bust point on the full cup and strap tab styles only." & vbCrLf

            Case "Bra Cup Shape"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraCupShape.png"
                ' The text recommends a first test bra with the Roundest cup shape before trying
                ' the others.
                sBodyText = sBodyText & "Sets the desired shape of the upper and lower bra cups.  We recommend that you first sew a test bra using the Roundest bra cup shape.  The bra cup shapes can be used to create a minimizer or padded style, as desired." & vbCrLf

            Case "Bra Upper Cup Height"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraUpperCupHeight.png"
                sBodyText = sBodyText & "Sets the height of the upper bra cup seam ABOVE the bustline." & vbCrLf

            Case "Bra Underarm Height"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraUnderarmHeight.png"
                sBodyText = sBodyText & "Specifies the height added to the underarm point on full band and partial band bras." & vbCrLf

            Case "Bra Center Piece Height"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraCFHeight.png"
                ' Per this text, only the part above the bustline is set. The total height follows
                ' from the curve that fits the lower cup.
                sBodyText = sBodyText & "Sets the height of the bra center piece ABOVE the bustline.  The total height of the bra center piece will be determined by the curve required to shape the bra center piece to the lower bra cup." & vbCrLf

            Case "Bra Center Piece Width"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraCFWidth.png"
                sBodyText = sBodyText & "Sets the width of the bra center piece." & vbCrLf

            Case "Bra Center Back Height"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraCBHeight.png"
                sBodyText = sBodyText & "Sets the height of the bra back at center back." & vbCrLf

            Case "Bra Lower Band Width"
                sImagePath = gsSystemPath & "\Drawings\Settings\BraLowerBandWidth.png"
                sBodyText = sBodyText & "Sets the finished width of the lower bra band on the full band bra styles only." & vbCrLf

            ' The name has no Bra prefix, but the picture comes from the same Drawings\Settings
            ' folder as the bra pages.
            Case "Strap Width"
                sImagePath = gsSystemPath & "\Drawings\Settings\StrapWidth.png"
                sBodyText = sBodyText & "Sets the width of the straight and shaped straps for bras, body shapers, teddies, and swimwear." & vbCrLf

            ' This page has seven pictures. The first six are placed inside this case after all of
            ' the text, in order. Stretch7.png is only assigned here and is placed by the shared
            ' call after the Select.
            Case "Stretch Type", "Bra Stretch Type"
                sBodyText = sBodyText & "<div>Garments made from moderate, stretch, and super stretch fabrics are usually made smaller than the body measurements.  The inherent stretch of the fabric is used to achieve the desired fit. The stretch type setting reduces the circumference of the garment based on the type of knit selected. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE: </strong></span>Stretch Type is found only in PatternMaster Child’s Play, Knits, Curves, and Tailor Made.  Stretch Type is not available in Boutique.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>We HIGHLY recommend that you sew a fitting garment from each of the types of stretch fabric you plan to use. Stretch and recovery roperties vary drastically from knit to knit. For tops, be certain that the garment can be pulled over your head when no closure is elected. For skirts and pants, be certain that the garment waistline can be pulled over your hips.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>To determine the stretch type for your fabric, follow the directions below.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Fold your fabric a few inches below the cut edge.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Place a straight pin a few inches in from the selvage.</li>" & vbCrLf
                ' The 5 inch span between the pins is the base that every stretch percentage below
                ' is measured against.
                sBodyText = sBodyText & "<li class=""blue-marker"">Place a straight pin 5 inches (13 cm) away from the first pin.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Hold the fabric against a ruler with the first straight pin at 0.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stretch the fabric within the pinned area along the ruler.</li>" & vbCrLf
                ' Stretch percent is (stretched length − 5) ÷ 5 × 100. A pinned 5 inches that
                ' reaches 6.25 inches is 25%, and one that reaches 10 inches is 100%.
                sBodyText = sBodyText & "<li class=""blue-marker"">Note the distance the pinned area stretches and compare to the knit types that follow.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Stretch Wovens</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stretch wovens are created by adding spandex to woven fabrics.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stretch wovens may require some garment ease to allow for movement when the garment is worn.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 6 inches or less (15 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Less than 18% stretch</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 1%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Stable Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stable knits have very little stretch.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stable knits require some garment ease to allow for movement when the garment is worn.</li>" & vbCrLf
                ' Stretching 5 inches to 6.25 is (6.25 − 5) ÷ 5 = 25%, the top of this band.
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 6.25 inches (15.5 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">18% to 25% stretch</li>" & vbCrLf
                ' A 2% reduction turns a 40 inch circumference into 40 × 0.98 = 39.2 inches.
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 2%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Moderate Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Moderate knit examples include t-shirt, interlock, and jersey.</li>" & vbCrLf
                ' Stretching 5 inches to 7.25 is (7.25 − 5) ÷ 5 = 45%, inside the 26% to 50% band.
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 7.25 inches (18 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">26% to 50% stretch</li>" & vbCrLf
                ' For example, a 40 inch circumference reduced by 4% drafts at 40 × 0.96 = 38.4
                ' inches.
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 4%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Stretchy Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Stretch knit examples include t-shirt, stretch terry, and velour.</li>" & vbCrLf
                ' Stretching 5 inches to 8.75 is (8.75 − 5) ÷ 5 = 75%, the top of this band.
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 8.75 inches (22 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">51% to 75% stretch</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 6%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Super Stretch Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Super stretch knits have excellent stretch and recovery properties.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Super stretch knits are used in leotards, bodysuits, and swimwear.</li>" & vbCrLf
                ' Stretching 5 inches to 10 is (10 − 5) ÷ 5 = 100%, the top of this band.
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 10 inches (25 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">76% to 100% stretch</li>" & vbCrLf
                ' A 15% reduction turns a 40 inch circumference into 40 × 0.85 = 34 inches.
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 15%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Rib Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Rib knits are very stretchy fabrics most commonly used for collars, cuffs, and waistbands.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches 10 or more inches (25 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Over 100% stretch</li>" & vbCrLf
                ' A 20% reduction turns a 10 inch cuff circumference into 10 × 0.8 = 8 inches.
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 20%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>4-Way Stretch Knits</strong></span></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Four-way stretch knits stretch in both the horizontal and vertical directions.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Four-way stretch knits return to their original measurement when released.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">5 inches (12.5 cm) stretches to 10 or more inches (25 cm)</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">100% stretch in both directions</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Circumference reduced by 10%</li>" & vbCrLf
                ' Four-way knits are reduced in both directions: a 20 inch length drafts at 20 ×
                ' 0.85 = 17 inches, and circumference is reduced by 10%.
                sBodyText = sBodyText & "<li class=""blue-marker"">Length reduced by 15%</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' Each picture is checked for existence in PlaceSettingImageBelow. A missing
                ' StretchN.png simply drops out of the sequence, and the pictures after it keep
                ' their order.
                sImagePath = sImageFolder & "Stretch1.png"
                ' Each check here always passes, because every path was just assigned a folder
                ' plus a file name. Only the File.Exists test in PlaceSettingImageBelow can skip a
                ' picture.
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch2.png"
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch3.png"
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch4.png"
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch5.png"
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch6.png"
                If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)
                sImagePath = sImageFolder & "Stretch7.png"

            Case Else
                ' Cleared so the shared placement after the Select adds no picture to the prompt
                ' page.
                sImagePath = ""
                ' The prompt page also serves the empty and Nothing names, so a page is still
                ' written when no setting is chosen.
                sBodyText = sBodyText & "<div>Select a setting to view settings description.</div>" & vbCrLf
                ' The trailing blank line leaves space between the prompt and the end of the body
                ' cell. No picture row follows, because the path was cleared.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        End Select

        ' This is the one shared placement for the last image path chosen in the Select Case.
        ' Cases with no picture set sImagePath to an empty string, which this check skips. Cases
        ' with several pictures place the earlier ones themselves and leave the last one here, so
        ' the final image of a series must be assigned inside its case, not placed. Because this
        ' runs after the Select, every image row comes after all of the description text.
        If sImagePath <> "" Then PlaceSettingImageBelow(sImagePath)

    End Sub

    ''' <summary>
    ''' Adds one image row, with a green divider above the picture, to the module-level sBodyText
    ''' when a file exists at sImageName. It writes to the module field directly, not to a
    ''' parameter, so it depends on callers treating that field as the page currently being built.
    ''' </summary>
    Friend Sub PlaceSettingImageBelow(ByVal sImageName As String)
        ' Declared without New. A Bitmap is created only inside the File.Exists branch, so a
        ' missing file never loads anything.
        Dim bmImage As Bitmap
        ' This is a Double so the factor can be fractional, such as 1.5. It starts at 1.0 so that
        ' dividing by it leaves images of 900 pixels or less unchanged.
        Dim iFactor As Double = 1.0

        ' A missing file adds nothing: no row and no error. A wrong or absent image path therefore
        ' only shows up as a page without that picture.
        If System.IO.File.Exists(sImageName) Then

            ' The Bitmap is loaded only to read its pixel width and height for the img tag. The
            ' constructor throws if the file exists but is not an image format GDI+ can read, and
            ' nothing here catches that exception. The exception would then surface in the caller
            ' before the page is written.
            bmImage = New System.Drawing.Bitmap(IO.Path.GetFullPath(sImageName))

            ' The row is appended to whatever sBodyText already holds, so it follows the
            ' description text that was built before this call.
            sBodyText = sBodyText & "<tr>" & vbCrLf

            ' Images wider than 900 pixels are shrunk so the page shows them at 900 pixels wide,
            ' with the aspect ratio kept. Narrower images, and one exactly 900 wide, keep their
            ' own size because the factor stays 1.
            If bmImage.Width > 900 Then
                ' The expression reduces to Width / 900. A 1350 by 600 image gives (450 / 900) + 1
                ' = 1.5 and is shown at 900 by 400. An 1800 pixel wide image gives a factor of 2.
                iFactor = ((bmImage.Width - 900) / 900) + 1.0
            End If

            ' Each picture cell spans three columns like the header, body and footer cells, so the
            ' picture can use the full page width.
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf

            ' gsGreenDivider is inserted as-is, so it must already be valid markup. It separates
            ' each picture from the content above it.
            sBodyText = sBodyText & gsGreenDivider & vbCrLf
            ' The width and height written here are the scaled values, divided as Doubles, so they
            ' can carry a fraction, for example 1000 / (1000 / 900) for a 1000 pixel image. The
            ' src is the same path string that passed File.Exists, so the browser loads the
            ' picture straight from that location rather than relative to the saved page.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""" & "alt=""" & """ width=""" & bmImage.Width / iFactor & """ height=""" & bmImage.Height / iFactor & """ /></div>" & vbCrLf
            ' Disposing right after the size is read releases the file that the Bitmap holds open,
            ' so the same picture can be replaced or reopened while the program runs.
            bmImage.Dispose()
            ' The cell and then the row opened above are closed in reverse order, so each picture
            ' forms one self-contained row.
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

    End Sub

End Module
