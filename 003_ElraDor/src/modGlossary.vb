Imports System.Drawing.Text
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.Model

''' <summary>
''' Builds sewing-dictionary help pages as HTML in one module-level string buffer.
''' GenerateGlossaryHTML clears that buffer, wraps the term's content in the page head, table
''' heading, table end and footer, and overwrites a fixed Glossary.htm with the result.
''' GetGlossaryItem picks a term's text through one Select Case and fills the buffer through shared
''' label, note and list helpers, and each case chooses the term's picture by setting the shared
''' sImageName field. After the Select, PlaceGlossaryImageBelow appends a scaled picture row
''' straight to the module buffer, not to any parameter. HandbookFlyZipper writes fly-zipper steps
''' as six numbered lists whose sides follow udtStyle.Gender, then adds matching pictures the same
''' way when gbPrintImages is True. Because the buffer and sImageName are shared, only one page can
''' be built at a time.
''' </summary>
Module modGlossary

    ''' <summary>
    ''' Page buffer shared by the whole module. GenerateGlossaryHTML empties it before each page,
    ''' and both image routines always append to it. Inside GetGlossaryItem and HandbookFlyZipper a
    ''' ByRef parameter with the same name hides this field.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' Path of the picture for the current term. It keeps its value between calls. Glossary cases
    ''' that want a picture assign it, the needles, pressing and underlining cases clear it, and
    ''' HandbookFlyZipper overwrites it with each fly image in turn.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' Column span passed to every list helper. PlaceGlossaryImageBelow writes colspan "3" itself
    ''' instead of reading this value, so the two must stay equal for the image cell to match the
    ''' text rows.
    ''' </summary>
    Dim sColSpan As String = "3"

    ''' <summary>
    ''' Builds the help page for one term and writes it to Glossary.htm, replacing any earlier page.
    ''' It works in the shared module buffer, so two pages cannot be built at the same time.
    ''' </summary>
    Friend Sub GenerateGlossaryHTML(sDictItem As String)
        Dim sFileText As String = ""
        Dim sHeader As String = ""
        Dim sFooter As String = ""
        Dim sImagesPath As String = ""

        Dim sHTMLFile As String

        ' The buffer is module-level and would still hold the previous page. Clearing it here
        ' makes each generated file contain exactly one term.
        sBodyText = ""
        ' The step counter is global, so it is reset before any list helper runs for this page.
        giGlossaryStepCounter = 0 'initialize glossary step counter

        ' Keep this order: head, table heading, the term's content, end of table, footer.
        ' Everything GetGlossaryItem adds, including the image row, falls between the heading and
        ' EndHTMLTable.
        Call InsertHTMLHead("Glossary", "help.css", sBodyText)
        ' The heading text is the same for every term. The term's own title comes from
        ' InsertHelpLabel inside the matching case, so no title needs to be chosen here.
        Call InsertTableHeading("PatternMaster Sewing Dictionary", sBodyText)
        ' Passing the module field is what keeps the page whole. If any other string were passed,
        ' the term text would go into that string while PlaceGlossaryImageBelow still wrote the
        ' image row into the module field, and the picture would be missing from the written file.
        Call GetGlossaryItem(sDictItem, sBodyText)

        ' Runs only after GetGlossaryItem has placed the image row, so the picture ends up inside
        ' the table.
        Call EndHTMLTable(sBodyText)
        ' The footer is appended after EndHTMLTable, so it sits outside the table. It is the last
        ' piece added before the buffer is written to disk.
        Call InsertHTMLFooter(sBodyText)

        ' The file name is fixed, and the writer below passes False, so the file is overwritten
        ' rather than appended to. Only the most recently generated term is on disk. The HTML
        ' folder must already exist.
        sHTMLFile = gsSystemPath & "\Contents\HTML\Glossary.htm"
        'write out the glossary text
        Dim sw As New StreamWriter(sHTMLFile, False)
        ' The writer is created before Try. If opening fails, for example because the folder is
        ' missing, the exception is thrown with nothing to dispose. Once the file is open, Finally
        ' closes it even if WriteLine throws, which frees the file for the next call.
        Try
            ' The whole page is written in one call. StreamWriter's default encoding is UTF-8
            ' without a byte order mark.
            sw.WriteLine(sBodyText)
        Finally
            ' Dispose flushes the StreamWriter's internal buffer and releases the file handle.
            ' Without it the page text could stay unwritten, and Glossary.htm could stay locked
            ' for the next call.
            sw.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Appends the rows for one dictionary term. The ByRef parameter hides the module field of the
    ''' same name. When GenerateGlossaryHTML calls this, the parameter refers to that field itself,
    ''' so the text added here and the image row added by PlaceGlossaryImageBelow end up in one
    ''' string, with the image last.
    ''' </summary>
    Friend Sub GetGlossaryItem(sDictItem As String, ByRef sBodyText As String)
        ' Terms are compared as whole strings, so the caller must pass a key exactly as spelled in
        ' these Case labels. That includes the capitals in "right side (RS)" and "wrong side (WS)"
        ' and the spaced hyphen in keys such as "hem - folded".
        Select Case sDictItem
            ' This is the simplest entry shape, used by most cases: picture path, label, blank
            ' row, then one InsertGlossaryLine paragraph. The label passed to InsertHelpLabel is
            ' the display title and need not match the lowercase key that selects the case.
            Case "armscye"
                ' GuideSheets is joined to the subfolder with no separator added, so it must
                ' already end with a path separator for the result to be a valid path. GLOSSARY is
                ' the subfolder used by most pictures in this Select.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Armscye.png"
                Call InsertHelpLabel("Armscye", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' Every operand of + here is a string literal, so + joins them into one paragraph.
                ' The double spaces after full stops are part of the text and are passed through
                ' as written.
                Call InsertGlossaryLine("The armscye is another term for armhole.  It is that part of the garment that the sleeve " +
                                        "or armhole facing will sew into during construction.  Armscye openings can be finished with sleeves, facings, bias bindings, " +
                                        "or decorative serging.", sBodyText)

            Case "armscye markings"
                ' This file name differs only in letter case from the one used for "marking
                ' symbols". On the usual case-insensitive Windows file system, both refer to the
                ' same file.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\MarkingSymbols.png"
                ' No blank row follows this label, unlike most entries, so the bullet list starts
                ' directly under the title.
                Call InsertHelpLabel("Armscye Markings", sBodyText)

                ' In every case, each SetBulletListCounter is closed by exactly one EndBulletList
                ' on every path through that case.
                Call SetBulletListCounter(sColSpan, sBodyText)
                ' This case is the only place in the module that calls AppendBulletItemMarker
                ' instead of AppendBulletItemArrow. The colour string is passed straight through
                ' to that helper.
                Call AppendBulletItemMarker("blue", "The FRONT ARMHOLE and FRONT SLEEVE CAP will be marked with a filled rectangle.", sBodyText)
                Call AppendBulletItemMarker("red", "The BACK ARMHOLE and BACK SLEEVE CAP will be marked with a filled circle.", sBodyText)
                ' The list is closed before the notes, so the two InsertNote rows are rendered
                ' after the bullet list and not as items inside it.
                Call EndBulletList(sBodyText)

                ' These two notes appear word for word under "marking symbols". Edit both places
                ' together.
                Call InsertNote("The armscye markings indicate the front and back patterns.  They are not matched together.  " +
                                "They are matched with markings on the sleeve cap.", sBodyText)
                ' This blank row separates the two notes. The same pair of notes is spaced the
                ' same way under "marking symbols".
                Call InsertBlankRow(sBodyText)
                Call InsertNote("Ease stitching for the sleeve cap is sewn between the two small dots on the front and back sleeve cap.", sBodyText)

            ' This is a single-paragraph entry. Its text names no distance, so it needs no
            ' SetUnitTextPositions call.
            Case "back stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\backstitch.png"
                Call InsertHelpLabel("Back Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Back stitching is placed at the beginning and end of a seam to anchor the stitching.  " +
                                        "To back stitch, place the sewing machine in reverse and sew a few stitches backward.", sBodyText)

            ' The "needles" entry points readers here by name only. Its text and this entry's text
            ' should still agree on which needle suits knits.
            Case "ball point needles"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ballpointneedle.png"
                Call InsertHelpLabel("Ball Point Needles", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Ball point needles are used for sewing knit fabrics and are made to penetrate the fabric by pushing " +
                                        "the yarns apart instead of breaking them to create a hole.  Ball point needles will not cause runs " +
                                        "in knit fabrics since it does not break the yarns of the fabric.", sBodyText)

            ' The uses listed here, such as buttonhole ends, match mentions of bar tacks in the
            ' "stitch width" and "zig zag stitch" entries.
            Case "bar tack"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\bartack.png"
                Call InsertHelpLabel("Bar Tack", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Bar tacks are very closely sewn stitches usually in a zig zag pattern with a short stitch length.  " +
                                        "Bar tacks are used to reinforce the ends of buttonholes, reinforce pocket corners, and attach belt loops.", sBodyText)

            Case "basting stitches"
                ' stitchlengths.png is shared by the basting, regular, reinforcement and stitch
                ' length entries, so replacing it changes all four pages.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchlengths.png"
                Call InsertHelpLabel("Basting Stitches", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Basting stitches are long temporary stitches used for holding sections of a sewing project in place prior " +
                                        "to permanent stitching.  They are usually removed once the permanent stitching is in place.  " +
                                        "Basting stitches are made on a sewing machine by increasing the stitch length to sew fewer than 4 to 6 " +
                                        "stitches per inch.  Basting stitches are also used for easing and gathering longer seams to shorter seams.", sBodyText)

            Case "bias grainline"
                ' grainline.png is also used by the "grainline" entry.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\grainline.png"
                Call InsertHelpLabel("Bias grainline", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("When the fabric is folded with the lengthwise yarns placed at a 45 degree angle to the " +
                                        "crosswise yarns, the bias grainline is created.  The bias grain has the greatest amount of stretch or give in a " +
                                        "woven fabric.  Pattern grainlines can be placed on the bias to create a variety of draping effects.", sBodyText)

            ' The text ties bias binding to stretch on curves. That relies on the bias grain's
            ' stretch described under "bias grainline".
            Case "bias binding"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\biasbinding.png"
                Call InsertHelpLabel("Bias Binding", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Bias bindings are strips of fabric cut on the bias with the edges turned under and pressed.  " +
                                        "Bias bindings are often used for facings and seam finishes when there is a need for stretch or to " +
                                        "accommodate curved seams.", sBodyText)

            ' The label says "Blind Hem Stitch" but the key is "blind hem". Callers must pass the
            ' key, because the label text is never matched.
            Case "blind hem"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\blindhem.png"
                Call InsertHelpLabel("Blind Hem Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Blind hem stitches are stitches that are not meant to be seen on the right side of the fabric " +
                                        "and used to create invisible hems. Blind hemming is done by picking up one thread of the fabric " +
                                        "and can be done by hand or machine. ", sBodyText)

            ' The stitch counts for light, medium and heavy fabric are plain numbers of stitches,
            ' not distances, so they are written directly.
            Case "blunting"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\blunting.png"
                Call InsertHelpLabel("Blunting", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Blunting a corner is the technique of stitching diagonally across the corner for 1 to 3 stitches depending " +
                                        "upon the weight of the fabric.  The DiagonalClosure stitches allow room for " +
                                        "the seam allowance fabric at the corner and give the appearance of a sharp point when the corner is " +
                                        "pulled out.  The seam allowance is also trimmed diagonally across the corner to remove bulk.  " +
                                        "Take one stitch across the corner for light weight fabrics; two stitches for medium weight fabrics; " +
                                        "and three stitches for heavy weight fabrics.", sBodyText)

            ' This is a single-paragraph entry with its own picture and no lists.
            Case "boning"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\boning.png"
                Call InsertHelpLabel("Boning", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Boning is a stiff plastic strip used in formal wear, weddding gowns and garments such " +
                                        "as corsets or historic costumes to shape and mold the " +
                                        "garment to the body and keep it relatively stiff.  It is stitched to the lining seam allowances for each vertical seam " +
                                        "in the garment or can be inserted into seam allowances " +
                                        "that have been stitched together.", sBodyText)

            Case "buttonholes"
                ' Gender 3 gets the unfitted picture. Any other value, including an unset 0, gets
                ' the fitted one.
                If udtStyle.Gender = 3 Then
                    ' Unlike the GLOSSARY entries, both buttonhole pictures are taken from the
                    ' CLOSURES subfolder of GuideSheets.
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\ButtonholesUnfitted.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\ButtonholesFitted.png"
                End If
                Call InsertHelpLabel("Buttonholes", sBodyText)
                Call InsertBlankRow(sBodyText)

                ' This is the first of two bullet lists in this entry and holds general guidance.
                ' Each list is opened here and closed by its own EndBulletList before the next one
                ' opens.
                Call SetBulletListCounter(sColSpan, sBodyText)
                ' The colour strings run blue, red, green, purple and pink in item order. Adding
                ' an item means passing one more colour argument to the same helper.
                Call AppendBulletItemArrow("blue", "Buttons and buttonholes can be used as both functional and decorative elements.", sBodyText)
                Call AppendBulletItemArrow("red", "When placing buttonholes, it is important to consider both the placement points so that " +
                                           "they hold the garment securely in key places and the spacing and " +
                                           "number of buttons such that they create a pleasing design detail.", sBodyText)
                Call AppendBulletItemArrow("green", "Horizontal buttonholes stay closed better.", sBodyText)
                Call AppendBulletItemArrow("purple", "Vertical buttonholes are most often found on the dress shirt placket and " +
                                           "the hidden placket closure.", sBodyText)
                ' This text describes both placements whatever udtStyle.Gender holds. Only the
                ' image choice above depends on gender.
                Call AppendBulletItemArrow("pink", "Buttonholes are placed on the right side on women's clothing and the left " +
                                           "side on men's clothing on all garments that close in the front. ", sBodyText)
                Call EndBulletList(sBodyText)

                ' This second list holds the placement rules, including the measured offsets built
                ' from unit pairs.
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "The button placement line is usually the center front or center back line of the garment.", sBodyText)
                ' SetUnitTextPositions takes the same distance twice: first as a fraction, then as
                ' a decimal. The pairs keep a ratio of about 2.54, for example 1/8 with 0.3, 3/8
                ' with 1 and 1/2 with 1.25. A new measurement should pass both values in the same
                ' order.
                Call AppendBulletItemArrow("red", "Horizontal buttonholes are marked to extend " &
                                           SetUnitTextPositions("1/8", "0.3") & " beyond the button placement line (center front or center back). ", sBodyText)
                Call AppendBulletItemArrow("green", "Vertical buttonholes are placed directly on the button placement line.", sBodyText)
                ' The three distance pieces are joined with &, which turns any non-string operand
                ' into text. The pieces appear in the item exactly in the order written here.
                Call AppendBulletItemArrow("purple", "The key placement points for buttonholes are " &
                                            SetUnitTextPositions("3/8", "1") & " below the base of " &
                                            "the neck, " & SetUnitTextPositions("1/2", "1.25") & " below the fullest part of the bust and at the waistline.  The rest " &
                                            "of the desired number of buttons are evenly spaced between these points. ", sBodyText)
                Call AppendBulletItemArrow("pink", "The last buttonhole must be placed above the bulk of the hemline.", sBodyText)
                Call AppendBulletItemArrow("gold", "The spacing between the waistline and the bottom button should be similar to the button spacing on the bodice.", sBodyText)
                ' The buttonhole length is given as a sum of two button dimensions rather than a
                ' fixed distance, so no unit pair is needed.
                Call AppendBulletItemArrow("gray", "It is also important to make buttonholes to the exact length needed so that " +
                                           "the buttons slide through easily.  The length of the buttonhole is determined by adding together the " +
                                           "diameter of the button and the button thickness.", sBodyText)
                Call EndBulletList(sBodyText)

            Case "casing"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\casing.png"
                Call InsertHelpLabel("Casing", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' Here + and & are mixed. VB evaluates + before &, but every piece is a string, so
                ' the grouping does not change the resulting text.
                Call InsertGlossaryLine("A casing is a fabric tunnel used to enclose elastic or drawstrings.  There are " +
                                        "two types of casings - cut on and sewn on.  A cut on casing is an " +
                                        "extension of the garment folded over and stitched down.  A sewn on casing is " +
                                        "an separate piece of fabric sewn to the cut edge.  The casing should be at least " &
                                        SetUnitTextPositions("1/4", "0.6") & " wider than the elastic or drawstring cording.  " +
                                        "Casings can also be created with a heading - extra width added to create a ruffled effect above the " +
                                        "casing seam line. ", sBodyText)

            ' The count of "2 or 3 threads" is plain text. The spacing between stitches is a
            ' distance and goes through SetUnitTextPositions.
            Case "catch stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\catchstitch.png"
                Call InsertHelpLabel("Catch Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Catch stitches are worked from left to right with the hem folded back and the needle pointing to the left.  " +
                                        "A small stitch is taken through 2 or 3 threads in the garment and then a small " +
                                        "stitch is taken in the fold of the hem " & SetUnitTextPositions("1/2", "1.25") & " to the right of the preceding stitch.  Slight slack " +
                                        "should be allowed between the stitches.", sBodyText)

            Case "clean finish"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\cleanfinish.png"
                Call InsertHelpLabel("Clean Finish", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' The 1/2 here is a fraction of the hem width, not a length, so it is written
                ' directly and not passed through SetUnitTextPositions.
                Call InsertGlossaryLine("A clean finished hem, encases the raw edge inside the folds of the hem.  To clean " +
                                        "finish a hem, turn up 1/2 of the hem width and press.  Turn up the remaining hem width and press " +
                                        "and stitch close to the folded edge.", sBodyText)

            ' This entry mirrors "notching seams": clipping is for concave curves and notching for
            ' convex ones. Both end with the same advice to use as few cuts as possible.
            Case "clipping seams"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\clipping.png"
                Call InsertHelpLabel("Clipping", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Clipping is a small cut or slit in the seam allowance of a concave or inward " +
                                        "curved seam. Clipping is used to allow the curved seam to lie flat when pressed.  " +
                                        "Use as few clips a possible " +
                                        "to maintain the strength of the seam.", sBodyText)

            Case "cutting line"
                ' patternlines.png is also used by the "seam line" entry.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\patternlines.png"
                Call InsertHelpLabel("Cutting Line", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The cutting line on a pattern is the outermost boundary " +
                                        "of the pattern around which it is cut.", sBodyText)

            ' This is the longest entry: a definition, then three labelled lists on
            ' characteristics, sewing and pressing, and sewing instructions. sImageName is set
            ' only at the end of this case.
            Case "darts"
                Call InsertHelpLabel("Darts", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Darts are the primary device used to shape 2-D fabric to the 3-D contours " +
                                        "of the body.  Darts are typically sewn in the same manner regardless of their location.", sBodyText)
                ' This blank row separates the definition paragraph from the first labelled list.
                Call InsertBlankRow(sBodyText)

                ' No blank row comes between this label and its list, whereas the "Sewing
                ' Instructions" label below is followed by one.
                Call InsertHelpLabel("Darts Characteristics", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Darts must be placed somewhere in order to shape the flat fabric to the three dimensional body.", sBodyText)
                Call AppendBulletItemArrow("red", "If you have body bulges, you NEED darts.", sBodyText)
                Call AppendBulletItemArrow("green", "Typical body bulges are the bustline, hipline, shoulder blades, abdomen, buttocks, and elbows.", sBodyText)
                Call AppendBulletItemArrow("gold", "Darts are both functional and decorative.  The placement and number of darts can be used to create many " +
                                       "different styles.", sBodyText)
                Call AppendBulletItemArrow("gray", "Darts can come to a single point such as side bust or back shoulder darts.", sBodyText)
                ' After gray the colours start again from blue. The helper simply receives the
                ' same string again, so the cycle is only a convention of these calls.
                Call AppendBulletItemArrow("blue", "Darts can also be double ended such as waistline darts for sheath styles.", sBodyText)
                Call AppendBulletItemArrow("red", "The completed dart should always point toward the fullest part of the body contour to " +
                                       "which it is conforming.", sBodyText)
                Call AppendBulletItemArrow("green", "The dart should also point to the largest part of the body bulge but stop short of it " +
                                            "to provide room for the bulge.", sBodyText)
                ' This closes the characteristics list, so the next label starts outside any list.
                Call EndBulletList(sBodyText)

                ' The label for the second list follows the previous EndBulletList directly, with
                ' no blank row.
                Call InsertHelpLabel("Sewing and Pressing Darts", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "The stitching lines of a dart may be straight or curved.", sBodyText)
                Call AppendBulletItemArrow("red", "Always stitch darts from the wide end to the point.", sBodyText)
                Call AppendBulletItemArrow("green", "Backstitch at the point of a dart into the dart fold or tie the thread ends at the point by hand.", sBodyText)
                Call AppendBulletItemArrow("gold", "Vertical darts are pressed toward the center front or center back of the garment.", sBodyText)
                Call AppendBulletItemArrow("gray", "Horizontal darts are pressed downward.", sBodyText)
                Call AppendBulletItemArrow("blue", "Darts with a wide uptake, such as waist darts on a bodice, may be cut and pressed open.", sBodyText)
                Call EndBulletList(sBodyText)
                ' This blank row separates the pressing list from the sewing-instructions section.
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                ' A blank row follows this label, unlike the two labels above, so the instruction
                ' list sits one row lower.
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "With RIGHT sides together, fold and pin the dart along the center marking line matching the two outer dart legs.", sBodyText)
                Call AppendBulletItemArrow("red", "Stitch along the dart leg from the wide end to the point back stitching at the wide end only.  " +
                                           "Do not back stitch at the point.  It will not press properly.", sBodyText)
                Call AppendBulletItemArrow("green", "For double-ended or contour darts, stitch from the center of the dart out to each point separately " +
                                           "overlapping the stitching at the center.  Clip the dart at the waistline close to the stitching line but not " +
                                           "through it.", sBodyText)
                ' Same pairing rule: 5 × 2.54 = 12.7, written as 13.
                Call AppendBulletItemArrow("gold", "Cut the thread at the point leaving about " & SetUnitTextPositions("5", "13") & ".", sBodyText)
                Call AppendBulletItemArrow("gray", "Tie the thread ends at the point by hand making a knot at the point.  Use a straight pin to guide " +
                                           "the knot to the point.", sBodyText)
                Call AppendBulletItemArrow("blue", "Press along the dart stitching line with the dart still folded in half to set the thread.  Press only to the dart point.", sBodyText)
                ' These two pressing sentences repeat items from the "Sewing and Pressing Darts"
                ' list above. Editing one usually means editing both.
                Call AppendBulletItemArrow("red", "With the RIGHT side of the fabric against the tailor's ham, press the dart in the appropriate direction.  " +
                                            "Vertical darts are pressed toward the center front or center back of the garment. " +
                                        " Horizontal darts are pressed downward. ", sBodyText)
                ' Lining 2 adds the lining step as the last item of the same list, before
                ' EndBulletList. Any other value leaves the list unchanged.
                If udtStyle.Lining = 2 Then
                    Call AppendBulletItemArrow("blue", "Repeat the above steps to complete all lining front and back darts.", sBodyText)
                End If
                ' This closes the third list on both Lining paths, so the conditional item above
                ' never leaves a list open.
                Call EndBulletList(sBodyText)
                ' Assigned after the lists. The image is placed only after the Select finishes, so
                ' the position of this line within the case makes no difference.
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Darts.png"


            ' The text cross-references gathers, pleats and princess seams. The matching keys in
            ' this Select are "gathering", "pleats" and "princess seams", so the words in the text
            ' are not always exact keys.
            Case "dart equivalents"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\dartequivalents.png"
                Call InsertHelpLabel("Dart Equivalents", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("", sBodyText)
                Call InsertGlossaryLine("Darts can be converted from triangular shaped folds of fabric to other design devices known as " +
                    "dart equivalents.  Dart equivalents include flare, gathers, pleats, princess seams, and tuck darts.  " +
                    "See also - gathers, pleats, and princess seams.", sBodyText)

            ' The wording mirrors "tucks", which describes the same partial stitching from the
            ' pleat side.
            Case "dart tucks"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\DartTuck.png"
                Call InsertHelpLabel("Dart Tucks", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Darts tucks are partially stitched darts.  The dart is sewn from the wide end along the dart legs stopping short " +
                                        "of the dart point, as desired.  The fabric is released at the point the stitching ends.", sBodyText)

            ' This is a single-paragraph entry. It describes woven and knit fabrics separately
            ' within the same paragraph.
            Case "directional stitching"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\DirectionalStitching.png"
                Call InsertHelpLabel("Directional Stitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Directional stitching is sewing seams with the grain in woven fabrics. In knits, " +
                                        "directional stitching is sewing all seams in the same direction.  The purpose " +
                                        "of directional stitching is to stabilize loosely woven fabrics or " +
                                        "curved areas of the garment to keep them from stretching out of shape.", sBodyText)

            ' Three labelled lists follow the definition: characteristics, fit ease and design
            ' ease. Each label is followed directly by its list, with no blank row.
            Case "ease"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ease.png"

                Call InsertHelpLabel("Ease", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' The paragraph refers to a red outline in the diagram, so it depends on what
                ' ease.png shows. A replacement picture must keep that outline for the text to
                ' stay accurate.
                Call InsertGlossaryLine("Ease is the difference between the body measurements and the finished garment " +
                                        "measurements.  The red outline in the diagram is an " +
                                        "outline of the exact body measurements superimposed on the patterns.  The difference " +
                                        "between the two is ease.  Ease is what allows us to " +
                                        "move and function in our clothing and is HIGHLY subjective.", sBodyText)
                ' This blank row separates the definition from the "Ease Characteristics" section.
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Ease Characteristics", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "It is first and foremost, a personal preference selection.", sBodyText)
                Call AppendBulletItemArrow("red", "The choice of ease should be determined by the function of the garment, " +
                                           "the type of fabric, and the desired style characteristics.", sBodyText)
                Call AppendBulletItemArrow("green", "Garments such as coats and jackets that are worn over other garments require more ease.", sBodyText)
                Call AppendBulletItemArrow("gold", "Garments made out of stretch fabrics require significantly less or no ease.", sBodyText)
                ' This is the only item in the entry that describes the program's chest, waist and
                ' hip ease settings rather than general sewing practice.
                Call AppendBulletItemArrow("gray", "The chest, waist, and hip ease settings add the amount specified to " +
                                            "chest, waist, and hip circumference body measurements.", sBodyText)
                ' This item announces the two sections that follow, so its wording must stay in
                ' step with the labels "Fit Ease" and "Design Ease".
                Call AppendBulletItemArrow("blue", "There are two types of ease - fit ease and design ease.", sBodyText)
                Call EndBulletList(sBodyText)

                Call InsertHelpLabel("Fit Ease", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Fit ease is the minimal amount of ease necessary to getting the " +
                                                   "garment on the body and allowing it to move.", sBodyText)
                ' The 0-to-3 figure, paired with 8, also sets the boundaries in the two
                ' design-ease lines below. Change all three together.
                Call AppendBulletItemArrow("red", "Fit ease is between 0 and " & SetUnitTextPositions("3", "8") +
                                            " in the bust, waist, and hip areas of the garment and provides the wiggle room in the garment.", sBodyText)
                ' The fit-ease list closes here so that the "Design Ease" label is not rendered
                ' inside it.
                Call EndBulletList(sBodyText)

                Call InsertHelpLabel("Design Ease", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Design ease is the amount of fabric added to create a particular style or design.", sBodyText)
                ' Same 3-with-8 pair as the fit-ease limit above. The design-ease wording depends
                ' on the two boundaries agreeing.
                Call AppendBulletItemArrow("red", "Design ease is usually more than " & SetUnitTextPositions("3", "8") + " of ease in the bust and hip areas of the garment.", sBodyText)
                Call AppendBulletItemArrow("gren", "Once there is " + SetUnitTextPositions("3", "8") + " or more of bust ease added, the shoulder line " &
                                           "will get longer thus making the sleeve drop off the shoulder.", sBodyText)

                Call EndBulletList(sBodyText)

            ' The text mentions ease stitch markings. The sleeve-cap note under "armscye markings"
            ' and "marking symbols" says where those dots are.
            Case "ease stitching"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Easing.png"

                Call InsertHelpLabel("Ease Stitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Ease stitching is a method for sewing a slightly longer seam line to a shorter seam line without " +
                                        "gathers or puckers.  To ease stitch, loosen the sewing maching tension " +
                                        "slightly so that the bobbin thread pulls easily or check you sewing machine manual for directions for creating a basting stitch.  " +
                                        "One or two rows of ease stitching can be used as neeeded.  With the right side of the fabric facing up, " +
                                        "stitch longer basting stitches between the ease stitch markings.  Easing can also be accomplished by " +
                                        "stretching the shorter section slightly while sewing it the longer section.  Smooth set-in sleeve caps typically " +
                                        "require ease stitching.", sBodyText)

            ' This is a one-sentence entry. Its only distance, a scant 1/8 paired with 0.3, goes
            ' through SetUnitTextPositions.
            Case "edge stitching"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\edgestitching.png"

                Call InsertHelpLabel("Edge Stitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Edge stitching is a line of stitching a scant " & SetUnitTextPositions("1/8", "0.3") & " from the folded or sewn edge.", sBodyText)

            ' The key is singular and the label plural ("Facings"). Only the key is matched.
            Case "facing"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\facings.png"

                Call InsertHelpLabel("Facings", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Facings are pieces of fabric used to finish the raw edges of a garment and " +
                                        "turned to the inside of the garment. Facings are typically found " +
                                        "on neckines, armholes, waistlines and front and back openings.", sBodyText)

            ' This is a single-paragraph entry. It describes the pattern marking, not a sewing
            ' step.
            Case "foldline"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\foldline.png"

                Call InsertHelpLabel("Foldline", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The foldline indicates that this pattern piece must be cut out on the fold of the " +
                                        "fabric.  Patterns cut on the fold are cut without a center front or center back seam.", sBodyText)

            ' The warning to trim seam allowances before fusing also appears in the "interfacing"
            ' entry. Keep the two consistent.
            Case "fusible"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Fusible.png"

                Call InsertHelpLabel("Fusibles", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Fusibles are textiles that have a heat activated glue on one side or are a glue-like web that allow them " +
                                        "to be ironed permanently to other fabrics.  Interfacings can be both fusible or iron on or sewn on.  " +
                                        "When fusible interfacing is used, the seam allowances must be trimmed off prior to fusing to remove " +
                                        "bulk that cannot be eliminated after fusing.  Follow the " +
                                        "instructions provided with the fusible material carefully.", sBodyText)


            ' This entry has a definition, then a labelled numbered step list. The picture is set
            ' before any text is added.
            Case "gathering"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\gathers.png"

                Call InsertHelpLabel("Gathering/Gathering Stitches", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' The 2 1/2 to 1 gather ratio is a proportion, so it is plain text and not a unit
                ' pair.
                Call InsertGlossaryLine("Gathering is the method for sewing a much longer seam line into a shorter seam line to create visible fullness.  " +
                                        "The difference in length between the longer seam and " +
                                        "the shorter seam is the gather ratio.  The most common gather ratio is 2 1/2 to 1 (the longer seam is 2 1/2 times longer than the shorter " +
                                        "seam.  The higher the ratio, the greater the fullness.  The amount of fullness will be dependent " +
                                        "upon the type and weight of the fabric.  Lighter weight, thinner fabrics can be gathered more closely than " +
                                        "heavier, thicker fabrics.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Gathering Steps", sBodyText)
                ' This is the only SetListCounter call in the module that passes False as its
                ' first argument. Every other list passes True, so copying another list's call
                ' here would change this list.
                Call SetListCounter(False, sColSpan, sBodyText)
                Call AppendListItem("Loosen the bobbin tension slightly and set the sewing machine for basting stitches.", sBodyText)
                Call AppendListItem("With the RIGHT side of the fabric face up, baste two rows of stitches along the longer seam line.", sBodyText)
                ' The spacing between the two basting rows is the only distance in these steps and
                ' the only item that uses SetUnitTextPositions.
                Call AppendListItem("Stitch the first row just inside the seam line and the second row about " & SetUnitTextPositions("1/8", "0.3") &
                                    " from the stitching line.", sBodyText)
                Call AppendListItem("Leave long tails of thread on both ends.", sBodyText)
                Call AppendListItem("Anchor the threads on one end by wrapping them around a straight pin in a figure eight.", sBodyText)
                Call AppendListItem("Pull the bobbin threads evenly to create small tucks and gather the fabric.", sBodyText)
                Call AppendListItem("Distribute the fullness evenly across the shorter seam, pin, and stitch.", sBodyText)
                ' This closes the step list opened above. Any item appended after this line would
                ' fall outside the numbered list.
                Call CreateNumberedList(sBodyText)

            ' This is a single-paragraph entry. Its shapes and uses are all descriptive, with no
            ' distances.
            Case "godet"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\godet.png"

                Call InsertHelpLabel("Godets", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertGlossaryLine("A godet is a shaped piece of fabric used as an insert to provide freedom of movement or " +
                                        "to enlarge an opening.  Godets are most often triangular shaped but can also be pleated, circular or other shapes, " +
                                        "as desired.  Godets can be inserted into seam lines, darts, and slashes.  " +
                                        "Godets can be added around a hemline to provide extra fullness or movement at the " +
                                        "hem without sacrificing the slimness of the garment at the hips.", sBodyText)

            ' The text calls gored seams princess seams as well. The "princess seams" entry is
            ' separate and uses its own picture.
            Case "gored seam"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\goredseams.png"

                Call InsertHelpLabel("Gored Seams", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Gored seams are vertical panels in a garment also sometimes called princess seams.", sBodyText)

            ' The rule that the allowance nearest the body is narrowest is stated in words, with
            ' no distances.
            Case "grading seams"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\gradingseams.png"

                Call InsertHelpLabel("Grading Seams", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Grading seams is a method of trimming seam allowances to graduated widths to reduce " +
                                        "bulk.  In general, the seam allowance closest to the body should be the narrowest.", sBodyText)

            ' The "bias grainline" and "grainline" entries build on this entry's description of
            ' lengthwise and crosswise yarns.
            Case "grain"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\grain.png"

                Call InsertHelpLabel("Grain", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The grain indicates the direction of the yarns used to create the fabric.  Woven fabrics are " +
                                        "made by interlacing warp (lengthwise) and filling (crosswise) yarns at right angles to each other.  " +
                                        "The lengthwise yarns in the fabric are always parallel to the selvage edge. " +
                                        "The lengthwise yarns in a woven fabric are stronger than the crosswise yarns in the woven fabric. " +
                                        "The lengthwise yarns, therefore have the least amount of stretch or give in a woven " +
                                        "fabric. The crosswise yarns have more stretch or give than the lengthwise yarns.", sBodyText)

            Case "grainline"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\grainline.png"

                Call InsertHelpLabel("Grainline", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The grainline is drawn as a straight line with arrows on each end and is placed parallel to " +
                                        "the selvage edge on a woven fabric and parallel to the folded edge on a " +
                                        "knit fabric.  One end of the grainline is pinned first and the distance to the selvage is measured.  " +
                                        "The pattern is adjusted such that the other end of the line is the same " +
                                        "distance from the selvage. The center front or center back lines marked on a pattern can also be used as a grainline if there is no other such marking. ", sBodyText)

            ' This is the general hem definition. The three "hem - ..." keys give technique steps
            ' and take their pictures from the Hemlines subfolder instead of GLOSSARY.
            Case "hem"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\hems.png"

                Call InsertHelpLabel("Hem", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The hem is the part of the fabric that is turned up and secured to provide a " +
                                        "finished edge.  The hem allowance (amount of fabric to be turned up) " +
                                        "varies with the type and shape of the garment and the location on the garment.", sBodyText)

            ' The clean-finish and shirt-tail hems share these three steps word for word. Only the
            ' label and the picture differ.
            Case "hem - clean finish"
                sImageName = udtImagePath.GuideSheets & "Hemlines\HemCleanFinish.png"

                Call InsertHelpLabel("Clean Finish Hem", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' This is a single list of three steps with no conditional items, so the case
                ' opens and closes exactly one list.
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "If the fabric is bulky, trim the seam allowances prior to turning " +
                                                "up the hem.  Serging the raw edges can also be done to eliminate bulk.", sBodyText)
                ' Half of the hem allowance is a proportion, so it stays the same in both unit
                ' systems and is written as plain text.
                Call AppendBulletItemArrow("red", "Fold up 1/2 the hem allowance and press.", sBodyText)
                Call AppendBulletItemArrow("green", "Fold up again, press and stitch close to the folded edge.", sBodyText)
                Call EndBulletList(sBodyText)

            ' This entry has two bullet lists: the first about marking the hem, the second about
            ' constructing it. The lining branch below can split the second list.
            Case "hem - folded"
                sImageName = udtImagePath.GuideSheets & "Hemlines\HemFolded.png"

                Call InsertHelpLabel("Folded Hem", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Try on the garment after the hem is marked to be certain the location " +
                                                   "of the hem is flattering.", sBodyText)
                Call AppendBulletItemArrow("red", "Consider the type of fabric and the shape of the hem before deciding " +
                                                  "on the width of the hemline.", sBodyText)
                Call AppendBulletItemArrow("green", "The hemline of garments worn on the upper torso may be marked with the " +
                                                    "garment laying flat on a table.", sBodyText)
                Call AppendBulletItemArrow("gold", "For lower torso garments, mark the hem on the body.  Nuances of " +
                                                   "abdomen and derriere shapes may cause the hem to be marked in a " +
                                                   "much different manner than they would be marked on a flat surface.", sBodyText)
                Call AppendBulletItemArrow("gray", "Be certain to wear the undergarments and shoes you will wear with the garment " +
                                                   "during the marking process.", sBodyText)
                Call AppendBulletItemArrow("blue", "For flared, bias cut, and circular skirts, allow the garment to hang " +
                                                   "for 24 hours before marking and hemming.", sBodyText)
                ' This closes the marking list. The construction steps start a new list.
                Call EndBulletList(sBodyText)

                ' This second list holds the construction steps. The conditional items below are
                ' appended at its end.
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Trim the seam allowances prior to turning up the hem, if the fabric is bulky.", sBodyText)
                Call AppendBulletItemArrow("red", "Fold the hem allowance up along the marked line, pin, and press or baste " +
                                            "close to the folded edge.", sBodyText)
                Call AppendBulletItemArrow("green", "Mark the allowance an even width from the folded edge to the raw edge and " +
                                            "trim excess fabric.", sBodyText)
                Call AppendBulletItemArrow("gold", "If the hemline is slightly curved, machine baste " & SetUnitTextPositions("1/4", "0.6") &
                                            " from the raw edge.  Pull up the machine " +
                                            "basting until the hem edge lies flat against the garment and press.", sBodyText)
                Call AppendBulletItemArrow("gray", "If the hemline is very full, curved, or rounded, " +
                                           "machine-stitch two lines of stitching with a long stitch length along the longer side of the hem edge. " +
                                           "Baste hem allowance in position inwards und then carefully pull the lower thread of the stitched lines until " +
                                           "the hem allowance lies flat. Evenly spread out the gathering and press in position.", sBodyText)
                Call AppendBulletItemArrow("blue", "", sBodyText)
                Call AppendBulletItemArrow("red", "Finish the raw edge as desired according to fabric requirements.  " +
                                                  "Machine serging and seam binding are good choices for edge finishes.", sBodyText)
                Call AppendBulletItemArrow("green", "Stitch the hem in place permanently using desired technique.", sBodyText)

                ' Or evaluates both operands. Either an FNeckline of 29 or HemShape text exactly
                ' equal to "Rounded" adds the tack step as the last item of the current list.
                If udtStyle.FNeckline = 29 Or udtStyleText.HemShape = "Rounded" Then
                    ' Gold follows green, continuing this list's colour order.
                    Call AppendBulletItemArrow("gold", "Tack the back hem to the front facings at the sideseams.", sBodyText)
                End If


                ' With a lining, the current bullet list is closed and a new one is opened, so the
                ' lining steps form a separate list. The EndBulletList after End If closes
                ' whichever list is open, leaving exactly one close for each open on both paths.
                If udtStyle.Lining = 2 Then
                    ' The construction list is closed only on the lining path. The lining steps
                    ' then go into a fresh list.
                    Call EndBulletList(sBodyText)
                    Call SetBulletListCounter(sColSpan, sBodyText)
                    ' The lining is hemmed shorter by 1/2, paired with 1.25, so it stays hidden
                    ' inside the garment hem in either unit system.
                    Call AppendBulletItemArrow("blue", "Repeat the above steps for the lining but hem the lining " + SetUnitTextPositions("1/2", "1.25") + " shorter than the garment.", sBodyText)
                    ' This is the second and last item of the lining list. The EndBulletList after
                    ' End If closes it.
                    Call AppendBulletItemArrow("red", "Tack the lining in place at any seams.", sBodyText)
                End If
                Call EndBulletList(sBodyText)

            ' Same steps as "hem - clean finish". An edit to one should usually be made to both.
            Case "hem - shirt tail"
                sImageName = udtImagePath.GuideSheets & "Hemlines\HemShirtTail.png"

                Call InsertHelpLabel("Shirt Tail Hem", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "If the fabric is bulky, trim the seam allowances prior to " +
                                                   "turning up the hem.  Serging the raw edges can also be done to eliminate bulk.", sBodyText)
                Call AppendBulletItemArrow("red", "Fold up 1/2 the hem allowance and press.", sBodyText)
                Call AppendBulletItemArrow("green", "Fold up again, press and stitch close to the folded edge.", sBodyText)
                Call EndBulletList(sBodyText)

            ' This is a one-sentence definition for pants. It names the crotch point and hemline
            ' as the seam's ends.
            Case "inseam"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\inseams.png"

                Call InsertHelpLabel("Inseam", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The inseam is the inside leg of the pants that runs from the crotch point to the hemline.", sBodyText)

            ' The paragraph leads straight into a bullet list, with no blank row between them.
            Case "interfacing"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\interfacing.png"

                Call InsertHelpLabel("Interfacing", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Interfacing is an extra layer of fabric that provides shape and support in detail areas of " +
                                        "the garment. Interfacing is frequently used in collars, cuffs, lapels, necklines, " +
                                        "pockets, waistbands, button plackets, and opening edges.  Interfacing is available for wovens and knits in both " +
                                        "fusible and sewn on forms.  If fusible interfacing is used, the seam allowances must be trimmed off prior " +
                                        "to fusing to eliminate bulk that can not be removed after fusing.", sBodyText)

                ' The list restates points from the paragraph above, such as sew-in versus fusible
                ' and trimming before fusing. A change to one usually needs the same change in the
                ' other.
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "The two basic types of interfacings are sew-in and fusible.", sBodyText)
                Call AppendBulletItemArrow("red", "Both are available in woven, knitted, and nonwoven versions, " +
                                                  "and in a variety of weights ranging from sheer to heavy.", sBodyText)
                Call AppendBulletItemArrow("green", "In general, interfacing should be slightly lighter in weight than the fashion fabric.", sBodyText)
                Call AppendBulletItemArrow("gold", "Choosing between a fusible and a sew-in interfacing is really a matter of personal preference.", sBodyText)
                Call AppendBulletItemArrow("gray", "In general, fusibles provide slightly crisper results. Because fusibles set the yarns, " +
                        "they are an excellent choice for fabrics that fray.", sBodyText)
                Call AppendBulletItemArrow("blue", "Some fabrics such as metallics, embellished fabrics, rayon and acetate velvets, " +
                        "brocades, fake furs, leather, vinyl,lace and mesh do not work well with fusibles.", sBodyText)
                Call AppendBulletItemArrow("red", "Always test the fusible interfacing on a scrap of the fashion fabric before " +
                        "you begin to be sure that you like the results.", sBodyText)
                Call AppendBulletItemArrow("green", "When using fusibles, always trim the seam allowances prior to fusing to " +
                        "reduce bulk.", sBodyText)
                Call EndBulletList(sBodyText)

            Case "interlining"
                sImageName = ""

                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Interlining.png"

                Call InsertHelpLabel("Interlining", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Interlining is an extra layer added to jackets and coats for warmth.", sBodyText)

            ' This is a plain definition with no step list, unlike the box, inverted and knife
            ' pleat entries.
            Case "kick pleat"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\kickpleat.png"

                Call InsertHelpLabel("Kick Pleat", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Kick pleats are also known as walking pleats.  They provide for movement and " +
                                        "walking in straight, tapered, or pencil skirts.  An extension of fabric is " +
                                        "added to the lower center back or center front seam to create the pleat.", sBodyText)

            ' This is a single-paragraph entry. Its contrast with warmth is echoed by the
            ' "interlining" entry.
            Case "lining"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\lining.png"

                Call InsertHelpLabel("Lining", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Linings are used to finish the inside of a garment, hide inner seam construction, extend the " +
                                        "life of the garment, ease donning and doffing of the garment, and can provide " +
                                        "decorative effect. Linings provide minimal warmth and are most often cut from slippery fabrics. " +
                                        "Linings should be also washable if the garment is washable. ", sBodyText)

            Case "marking methods"
                ' markdart.png is also used by "tailor tacks".
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\markdart.png"

                Call InsertHelpLabel("Marking Methods", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Typical methods for transferring pattern marking symbols including dressmaker's chalk, tracing paper and tracing wheel, tailor's tacks, and disappearing markers.  " +
                                        "Choose the method that is most suitable to the fabric and " +
                                        "that will not show or can be removed once the garment is completed.", sBodyText)

            Case "marking symbols"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\markingsymbols.png"

                Call InsertHelpLabel("Marking Symbols", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' The paragraph ends on grainlines. The "grainline" entry gives the full
                ' description.
                Call InsertGlossaryLine("Marking symbols are placed on the patterns to indicate how and where the " +
                                        "garment parts are joined or placed.  In general, like symbols are matched to " +
                                        "like symbols when joining patterns.  Typical marking symbols are rectangles, circles, diamonds, " +
                                        "triangles, and slit notches.  Center front and center back are designated with text.  " +
                                        "Patterns to be placed on the fold are marked Place On Fold.  Grainline are designated by a straight line with an arrow on each end.", sBodyText)
                Call InsertBlankRow(sBodyText)
                ' Same two notes as under "armscye markings". Keep the wording in step.
                Call InsertNote("The armscye markings indicate the front and back patterns.  They are not matched together.  " +
                                "They are matched with markings on the sleeve cap.", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertNote("Ease stitching for the sleeve cap is sewn between the two small dots on the front and back sleeve cap.", sBodyText)
                ' A trailing blank row follows the second note here. The "armscye markings" entry
                ' ends without one.
                Call InsertBlankRow(sBodyText)

            ' This entry has a definition, then a labelled numbered step list opened with True.
            Case "miter"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\mitering.png"

                Call InsertHelpLabel("Miter", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Mitering is a technique used to produce sharp, square corners that occur at garment " +
                                        "edges such as hemlines.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Mitering Steps", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("With RIGHT sides together, fold and press the vertical and horizontal seam lines that " +
                                    "create the corner to be mitered.", sBodyText)
                Call AppendListItem("Open out the two edges.", sBodyText)
                ' This step refers to step 1 by number. The list must stay numbered, and the
                ' pressing step must remain first.
                Call AppendListItem("With RIGHT sides together, fold the corner up diagonally aligning the creases " +
                                     "created in step 1 and press.", sBodyText)
                Call AppendListItem("Open out the corner and, with RIGHT sides together, fold the garment diagonally " +
                                    "aligning the raw edges.", sBodyText)
                Call AppendListItem("Stitch on the crease line across the corner.", sBodyText)
                ' The trim allowance is the only distance in these steps and uses the 1/4 with 0.6
                ' pair.
                Call AppendListItem("Trim off the point leaving " & SetUnitTextPositions("1/4", "0.6") & " seam allowance and press the seam allowances open.", sBodyText)
                Call AppendListItem("Turn the corner right side out and press.", sBodyText)
                ' This closes the mitering list. The step that refers to step 1 must stay inside
                ' it.
                Call CreateNumberedList(sBodyText)

            ' This is a single-paragraph entry. It explains why napped fabrics need a one-way
            ' layout.
            Case "nap"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\nap.png"

                Call InsertHelpLabel("Nap", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Nap or, with nap, indicates a directional fabric.  This is a fabric that looks " +
                                        "different in direction than the other. Corduroy and velvet are good examples " +
                                        "of napped fabrics. Nap can also indicate a fabric that is shiny in one direction and not shiny in the other.  " +
                                        "Napped fabrics require that all of the patterns must be laid " +
                                        "in the same direction for cutting and often require additional yardage " +
                                        "to accomodate the one way layout.", sBodyText)


            ' An empty name means no image row is added. The cross-reference is plain text, not a
            ' link.
            Case "needles"
                sImageName = ""

                ' This entry is only a cross-reference. The two keys it names are "universal
                ' needles" and "ball point needles".
                Call InsertHelpLabel("Needles", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("See universal and ball point needles.", sBodyText)

            ' This is a single-paragraph entry with no distances. It notes that non-wovens have no
            ' grain.
            Case "non woven fabrics"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\NonWoven.png"
                Call InsertHelpLabel("Non-woven Fabrics", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Non woven fabrics are not created by interlacing or intertwining yarns. The most " +
                                        "common non-woven fabrics are used for interfacings and insulation materials.  " +
                                        "Non-wovens also include textile materials such as leather and suede. " +
                                        "Non-woven fabrics have no fabric grain. Pattern pieces can be placed at any angle " +
                                        "for maximum layout efficiency.", sBodyText)

            ' This entry mirrors "clipping seams" for convex curves and ends with the same advice
            ' to keep cuts few.
            Case "notching seams"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\notching.png"

                Call InsertHelpLabel("Notching Seams", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Notching is the technique of cutting out small wedges from the " +
                                        "seam allowances of convex or outwardly curved seams. Notching removes bulk from the " +
                                        "seam allowance so that the curved seam can lie flat when pressed.  " +
                                        "Use as few notches a possible " +
                                        "to maintain the strength of the seam.", sBodyText)

            ' The "serging" entry repeats this text and image exactly. Keep both entries in step.
            Case "overlock stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\overlockstitch.png"

                Call InsertHelpLabel("Overlock Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Serging is a seam finish created on an overlock or serger sewing machine.  " +
                                        "Serging is used to prevent raveling or as decorative stitching on the right side of the garment.  " +
                                        "Serging is also called overlocking. It is a special pattern of zig zag stitches and can be " +
                                        "combined with a straight stitch to both " +
                                        "create and finish the seam at the same time.", sBodyText)


            ' This is a single-paragraph entry. The placket uses it lists are descriptive only.
            Case "placket"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\plackets.png"

                Call InsertHelpLabel("Placket", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A placket is a separate piece of fabric sewn to garment openings to finish raw edges.  " +
                                        "Plackets are most often found button front openings, " +
                                        "sleeve cuffs, and necklines.", sBodyText)

            ' The 90 degree turn is an angle, not a length, so it stays plain text.
            Case "pivot"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Pivoting.png"

                Call InsertHelpLabel("Pivot", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Pivoting is used to create square corners.  The needle is left in the " +
                                        "fabric, the presser foot is raised, and the fabric turned at a 90 degree " +
                                        "angle to stitch perpendicular to the first line of stitching.", sBodyText)


            ' The cross-reference names box, inverted, kick, knife and trouser pleats. Four of
            ' these are keys of the form "pleats - name", while kick pleats use the separate "kick
            ' pleat" key.
            Case "pleats"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\pleats.png"

                Call InsertHelpLabel("Pleats", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Pleats are one type of dart equivalent.  They can provide a decorative element as well " +
                                        "as alternative fitting options.  All types of pleats involve the folding of fabric.  " +
                                        "The direction of the folds determines the type of pleat and the resulting look of " +
                                        "the pleat.  See also box, inverted, kick, knife, and trouser pleats.", sBodyText)

            ' Box, inverted and knife pleats share one layout: definition, blank row, "Sewing
            ' Instructions" label, blank row, then a four-item bullet list.
            Case "pleats - box"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\boxpleats.png"

                Call InsertHelpLabel("Box Pleats", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Box pleats are created when two equal folds of fabric are folded to the front of the fabric " +
                                        "or outside of the garment.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                ' Box pleats are folded WRONG sides together. The inverted entry below has the
                ' same steps with RIGHT sides, and that is the only difference between their step
                ' lists.
                Call AppendBulletItemArrow("blue", "Fold the pleat, WRONG sides together, along the center line matching the two outside pleat lines together.", sBodyText)
                Call AppendBulletItemArrow("red", "Baste along the outside pleat lines.", sBodyText)
                Call AppendBulletItemArrow("green", "Spread open the pleat and align the center pleat line with the " +
                                                    "basting and press.", sBodyText)
                Call AppendBulletItemArrow("gold", "Remove the basting after completing the garment.", sBodyText)
                Call EndBulletList(sBodyText)

            Case "pleats - inverted"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\invertedpleats.png"

                Call InsertHelpLabel("Inverted Pleats", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Inverted pleates are created when two equal folds of fabric are folded to the back side of " +
                                        "the fabric or inside of the garment. ", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Fold the pleat, RIGHT sides together, along the center line matching the two outside pleat lines together.", sBodyText)
                Call AppendBulletItemArrow("red", "Baste along the outside pleat lines.", sBodyText)
                Call AppendBulletItemArrow("green", "Spread open the pleat and align the center pleat line with the " +
                                                    "basting and press.", sBodyText)
                Call AppendBulletItemArrow("gold", "Remove the basting after completing the garment.", sBodyText)
                Call EndBulletList(sBodyText)

            ' This entry shares the first, second and last steps with box and inverted pleats.
            ' Only the third step differs.
            Case "pleats - knife"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\knifepleats.png"

                Call InsertHelpLabel("Knife Pleats", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Knife pleats are created when equal divisions of fabric are folded continuously to the side.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "Fold the pleat, RIGHT sides together, along the center line " +
                                                   "matching the two outside pleat lines together.", sBodyText)
                Call AppendBulletItemArrow("red", "Baste along the outside pleat lines.", sBodyText)
                ' This step takes the place of the spread-and-align step used for box and inverted
                ' pleats.
                Call AppendBulletItemArrow("green", " Press the pleat to one side.  Edge stitch the pleats, if desired. ", sBodyText)
                Call AppendBulletItemArrow("gold", "Remove the basting after completing the garment.", sBodyText)
                Call EndBulletList(sBodyText)

            ' This is a definition only, with no step list.
            Case "pleats - trouser"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\trouserpleats.png"

                Call InsertHelpLabel("Trouser Pleats", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Trouser pleats are side folded pleats commonly found at the waistline of men's and women's " +
                                         "pants.  They provide a software waistline with more room for movement than darts.", sBodyText)

            ' Text-only entry. Clearing sImageName stops a picture left over from an earlier call
            ' from being placed.
            Case "pressing"
                sImageName = ""

                Call InsertHelpLabel("Pressing", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Pressing is done by moving the iron in a press/pick up/move/press pattern usually " +
                                        "with just the tip of the iron. Pressing is not moving back and forth on fabric " +
                                        "with the iron. Pressing is done at the end of each step in constructing a garment.", sBodyText)

            ' This is a single-paragraph entry. The text lists the places where princess seams can
            ' start.
            Case "princess seams"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\princessseams.png"

                Call InsertHelpLabel("Princess Seams", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Princess seams are shaped seams that take the place of darts providing fit over the body " +
                                        "contours.  Princess seams can be originate from the neckline, shoulder line, armhole, " +
                                        "center line, and waistline and run lengthwise.", sBodyText)

            ' This is a single-paragraph entry. It defines the term the hem and seam-finish
            ' entries rely on.
            Case "raw edge"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\rawedges.png"

                Call InsertHelpLabel("Raw Edge", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The raw edge is the edge of a seam or hemline that has not been stitched or finished.  " +
                                        "On woven fabrics, raw edges can ravel or fray depending upon the type of fabric.", sBodyText)


            ' The three stitch-type entries give ranges in stitches per inch that should not
            ' overlap: fewer than 4 to 6 for basting, 10 to 12 for regular and 14 to 16 for
            ' reinforcement.
            Case "regular stitches"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchlengths.png"

                Call InsertHelpLabel("Regular Stitches", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Regular stitches are permanent stitches meant to hold seams together.  Regular stitches " +
                                        "are typically 10 to 12 stitches per inch.  See also - basting and reinforcement stitches", sBodyText)

            ' Stitch counts are numbers of stitches, not distances, so they are not passed through
            ' SetUnitTextPositions.
            Case "reinforcement stitches"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchlengths.png"

                Call InsertHelpLabel("Reinforcement Stitches", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Reinforcement stitches are permanent stitches most often sewn on a single layer of fabric " +
                                        "to stabilize corners and curved seams.  Reinforcement stitches are typically 14 to 16 " +
                                        "stitches per inch.  See also - basting and regular stitches", sBodyText)

            ' Shares RightSideWrongSide.png with "wrong side (WS)". The two texts mirror each
            ' other and should be edited together.
            Case "right side (RS)"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\RightSideWrongSide.png"

                Call InsertHelpLabel("Right Side (RS)", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Right side (RS) designates the outside or fashion side of the fabric.  " +
                                        "Some fabrics have no discernable right or wrong side.  Pattern markings would be made on one side " +
                                        "only and the opposite side would become the right side for construction purposes.", sBodyText)

            ' This is a one-sentence definition that ties together the "cutting line" and "seam
            ' line" entries.
            Case "seam allowance"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\seamallowances.png"

                Call InsertHelpLabel("Seam Allowance", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("The seam allowance is the fabric width between the pattern cutting lines and " +
                                        "the pattern sewing or stitching lines.", sBodyText)

            ' The zipper-seam sentence matches wording in the centered and invisible zipper
            ' entries. Keep them consistent.
            Case "seam finishes"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\seamfinishes.png"

                Call InsertHelpLabel("Seam Finishes", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Seam finishes are techniques applied to the raw edges of seams to prevent the fabric from " +
                                        "raveling and improve the garment's durability and appearance.  There are a wide " +
                                        "variety of seam finishes such as turned and stitched, zig zag, and serged or overlocked.  " +
                                        "Seam finishes should be chosen according to the type of fabric - whether it " +
                                        "ravels easily, the weight of the fabric, the function of the garment, and whether the seam finish " +
                                        "will be visible.  For seams that will contain zippers, the seam finish is usually applied prior to sewing the seam " +
                                        "and must allow the seam allowances to be pressed open.", sBodyText)

            Case "seam line"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\patternlines.png"

                Call InsertHelpLabel("Seam Line", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Seam lines, also called stitching or sewing lines, are the lines offset from " +
                                        "the cutting line to the inside of the pattern used to sew along when joining " +
                                        "the fabric pieces together.", sBodyText)

            ' This numbered list has two distances, both given as unit pairs: 1/8 with 0.3 and 1/4
            ' with 0.6.
            Case "seams - flat-felled"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\flatfelledseam.png"

                Call InsertHelpLabel("Flat-felled Seam", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A flat-felled seam is a self-enclosed seam.  The seam allowances are encased within " +
                                        "the finished seam and so a separate seam finish is not necessary.  It is a " +
                                        "durable reinforcing seam used to reduce bulk.  It is formed on the right side of the " +
                                        "garment and can be decorative as well.  It is most often used in jeans construction, sports clothing and children's wear.", sBodyText)
                ' This blank row separates the definition from the "Sewing Instructions" label.
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("With WRONG sides together, stitch the seam and press both seam allowances to one side.", sBodyText)
                Call AppendListItem("Trim the bottom seam allowance to " & SetUnitTextPositions("1/8", "0.3") & ".", sBodyText)
                Call AppendListItem("Turn under the top seam allowance " & SetUnitTextPositions("1/4", "0.6") & " and press it over the bottom seam allowance.", sBodyText)
                Call AppendListItem("Stitch close to the folded edge to secure the seam allowance.", sBodyText)
                Call CreateNumberedList(sBodyText)

            Case "seams - french"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\frenchseam.png"

                Call InsertHelpLabel("French Seam", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A French seam is a self-enclosed seam.  The seam allowances are encased within the " +
                                        "finished seam and so a separate seam finish is not necessary.  It is most often " +
                                        "used on sheer fabrics where the seams are visible and in couture garments.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                ' Half of the seam allowance is a proportion, not a distance, so it needs no unit
                ' pair. The trim in the next step is a distance and does use one.
                Call AppendListItem("With WRONG sides together, stitch the seam at 1/2 the width of the seam allowance.", sBodyText)
                Call AppendListItem("Trim the seam allowances to " & SetUnitTextPositions("1/8", "0.3") & ".", sBodyText)
                Call AppendListItem("Press the seams open.", sBodyText)
                Call AppendListItem("Fold RIGHT sides together along the stitching line and press.", sBodyText)
                Call AppendListItem("Stitch along the original seam line.", sBodyText)
                Call AppendListItem("Press the seam to one side.", sBodyText)
                Call CreateNumberedList(sBodyText)

            ' The top-stitch offset uses 3/8 paired with 1, the same pair as the buttonhole neck
            ' distance.
            Case "seams - mock flat-felled"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\MockFelledSeam.png"

                Call InsertHelpLabel("Mock Flat-felled Seam", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A mock flat-felled seam is designed to give the appearance of a flat-felled seam but is " +
                                        "easier to sew.  The seam allowances are finished together and topstitched to the " +
                                        "garment on the outside.  The mock flat-felled seam finish is durable and sporty and " +
                                        "is appropriate for straight and slightly curved seams.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("With RIGHT sides together, sew the seam along the seam line.", sBodyText)
                Call AppendListItem("Finish the raw edge of both seam allowances together by serging or zigzagging.", sBodyText)
                Call AppendListItem("Press the seam allowances to one side.", sBodyText)
                Call AppendListItem("On the outside of the garment, top stitch " & SetUnitTextPositions("3/8", "1") & " from the seam line.", sBodyText)
                Call CreateNumberedList(sBodyText)

            ' This is a single-paragraph entry. It describes the fabric edge that the grainline
            ' entries measure against.
            Case "selvage"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Selvage.png"

                Call InsertHelpLabel("Selvages", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Selvages are the narrow, tightly woven, finished edges of the fabric " +
                                        "along both lengthwise sides of all uncut woven fabrics. " +
                                        "The width of the selvage will vary from fabric to fabric.  Selvages are sometimes used " +
                                        "as a decorative element in a garment.", sBodyText)

            ' Same text and image as "overlock stitch", so either key shows the same page.
            Case "serging"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\overlockstitch.png"

                Call InsertHelpLabel("Serging", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Serging is a seam finish created on an overlock or serger sewing machine.  " +
                                        "Serging is used to prevent raveling or as decorative stitching on the right side of the garment.  " +
                                        "Serging is also called overlocking. It is a special pattern of zig zag stitches " +
                                        "and can be combined with a straight stitch to both create " +
                                        "and finish the seam at the same time.", sBodyText)

            ' This entry passes "blue" to AppendBulletItemArrow for every item, and there is no
            ' blank row after the label. Its first two items match the "armscye markings" bullets,
            ' which use AppendBulletItemMarker with two colours, so the wording should stay
            ' aligned.
            Case "sleeve markings"
                sImageName = udtImagePath.GuideSheets & "Sleeves\SleeveMarkings.png"

                Call InsertHelpLabel("Sleeve Markings", sBodyText)
                Call SetBulletListCounter(sColSpan, sBodyText)
                Call AppendBulletItemArrow("blue", "The FRONT ARMHOLE and FRONT SLEEVE CAP will be marked with a filled rectangle.", sBodyText)
                Call AppendBulletItemArrow("blue", "The BACK ARMHOLE and BACK SLEEVE CAP will be marked with a filled circle.", sBodyText)
                Call AppendBulletItemArrow("blue", "The FRONT SLEEVE CAP is always on the RIGHT side of the sleeve when the printed side is facing up.", sBodyText)
                Call AppendBulletItemArrow("blue", "The BACK SLEEVE CAP is always on the LEFT side of the sleeve when the printed side is facing up.", sBodyText)
                Call AppendBulletItemArrow("blue", "The short straight line at the top of the sleeve cap is the shoulder marking and match the shoulder seam on the garment.  ", sBodyText)
                Call AppendBulletItemArrow("blue", "The small empty circle markings indicate where ease stitching should stop and start.", sBodyText)
                ' This closes the only list in this entry. The picture row is added after the
                ' Select.
                Call EndBulletList(sBodyText)

            ' Slip stitches are worked right to left, the opposite of the "catch stitch" entry.
            ' The distance along the fold uses the 1/4 with 0.6 pair.
            Case "slip stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\slipstitch.png"

                Call InsertHelpLabel("Slip Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A slip stitch is an almost invisible stitch created by sliding the needle " +
                                        "through the fold of the hem for about " & SetUnitTextPositions("1/4", "0.6") &
                                        " and then picking up one or two threads in the garment.  " +
                                        "Slip stitches are worked from right to left and most of the thread " +
                                        "is hidden inside the fold of the hem.", sBodyText)

            ' This is a single-paragraph entry. The stitching directions it lists are given in
            ' words, with no distances.
            Case "stay stitching"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\staystitching.png"

                Call InsertHelpLabel("Stay Stitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Stay stitching is a row of regular stitches sewn just to the inside of the permanent " +
                                        "seam line.  Stay stitching is through a single layer of fabric on each garment " +
                                        "section and usually applied to facings after the interfacing is attached.  Stay stitching " +
                                        "is applied on curved edges to stabilize and keep the curve from distorting. " +
                                        "The direction of the stay stitching is generally from shoulder to center on necklines, " +
                                        "from shoulder to sideseam on armholes, and from hem to waistline on skirts. " +
                                        "When clipping curves do not cut through the stay stitching. ", sBodyText)

            ' This is a single-paragraph entry. It names waistbands as the common use.
            Case "stitch in the ditch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchintheditch.png"

                Call InsertHelpLabel("Stitch in the Ditch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Stitch in the ditch refers to the technique of stitching on the right side in the well " +
                                        "created by the seamline to secure multiple layers of fabric together.  Quick finish " +
                                        "waistbands are a common use of this technique.", sBodyText)

            Case "stitch length"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchlengths.png"

                Call InsertHelpLabel("Stitch Length", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Stitch length refers to the machine settings that determine the number " +
                                        "of stitches per inch.", sBodyText)

            ' Zero width and zero length are machine settings, not distances, so they stay plain
            ' text.
            Case "stitch width"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\stitchwidth.png"

                Call InsertHelpLabel("Stitch Width", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Stitch width refers to the machine settings that determine whether " +
                                        "the stitches are sewn in a straight line at 0 width or sewn back " +
                                        "and forth such as in a zig zag or blind hem or decorative stitch pattern.  " +
                                        "Satin stitches and bar tacks can be created with a stitch width greater than 0 and a stitch length of 0.", sBodyText)

            Case "tailor tacks"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\markdart.png"

                Call InsertHelpLabel("Tailor Tacks", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Tailor's tacks are a method for transferring pattern makings to the fabric.  " +
                                        "They are more time consuming but necessary for delicate or sheer fabrics " +
                                        "or fabrics that cannot be marked with chalk or air pens.  " +
                                        "Use contrasting thread colors to increase visibility of the tailor's tacks.", sBodyText)

            ' The usual top-stitching offset uses the 1/4 with 0.6 pair.
            Case "top stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\topstitching.png"

                Call InsertHelpLabel("Top Stitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Top stitching is a decorative stitch sewn on the outside of the garment.  " +
                                        "Top stitching is usually sewn " & SetUnitTextPositions("1/4", "0.6") &
                                        " from the edge or seamline. " +
                                        " Single, double, or multiple rows of top stitching can sewn " +
                                        "as desired.  Contrasting thread colors " +
                                        "can also be used to create decorative effects.", sBodyText)

            ' This is a one-sentence definition. The related "grading seams" entry covers
            ' graduated widths.
            Case "trimming seams"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\trimmingseams.png"

                Call InsertHelpLabel("Trimming Seams", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Trimming seams is the technique of removing seam allowance width to reduce bulk.", sBodyText)

            ' Shares DartTuck.png with "dart tucks".
            Case "tucks"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\DartTuck.png"

                Call InsertHelpLabel("Tuck Darts", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Tucks are partially stitched pleats.  The pleat is sewn stopping short " +
                                        "of the dart point, as desired.  The fabric is released at the point " +
                                        "the stitching ends.", sBodyText)

            ' Cleared so that no image row is added for this entry.
            Case "underlining"
                sImageName = ""

                Call InsertHelpLabel("Underlining", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("", sBodyText)

            ' This entry has a definition, then a three-step numbered list opened with True.
            Case "understitching"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\Understitching.png"

                Call InsertHelpLabel("Understitching", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Understitching is a technique used to keep facings or linings from rolling " +
                                        "to the right side of a garment. After pressing the seam allowances " +
                                        "and facing away from the garment, stitch through both a scant 1/8 inch from the seam.", sBodyText)
                Call InsertBlankRow(sBodyText)

                Call InsertHelpLabel("Sewing Instructions", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("After stitching the facing or lining to the garment, trim or grade the seam allowances.", sBodyText)
                Call AppendListItem("Press all seam allowances toward the facing.", sBodyText)
                Call AppendListItem("With the facing side up, stitch close to the seam line through all thicknesses.", sBodyText)
                ' This closes the understitching list. Only the picture row is still to be added
                ' after the Select.
                Call CreateNumberedList(sBodyText)

            ' This is the counterpart to "ball point needles". Its last sentence warns against
            ' knits, the fabric the ball point entry is for.
            Case "universal needles"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\universalneedle.png"

                Call InsertHelpLabel("Universal Needles", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Universal needles are all purpose needles that come in a variety of sizes.  " +
                                        "They are most often used on woven and non woven fabrics. " +
                                        " They should not be used on knits as they can break the yarns and cause runs in the fabric.", sBodyText)

            Case "waistband"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\.png"

                Call InsertHelpLabel("Waistband", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("", sBodyText)

            ' Mirror of "right side (RS)": same picture, with the opposite side named in the last
            ' sentence.
            Case "wrong side (WS)"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\RightSideWrongSide.png"

                Call InsertHelpLabel("Wrong Side (WS)", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Wrong side (WS) designates the back or inside of the fabric.  " +
                                        "Some fabrics have no discernable right or wrong side.  Pattern markings would be made on one side " +
                                        "only and that side would become the wrong side for construction purposes.", sBodyText)

            ' This is a single-paragraph entry. Its uses overlap those listed under "bar tack" and
            ' "seam finishes".
            Case "zig zag stitch"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\zigzagstitch.png"

                Call InsertHelpLabel("Zig Zag Stitch", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Zig zag stitches are stitches made back at forth at specific intervals " +
                                        "designated by the stitch width.  They are often used for seam finishes, " +
                                        "reinforcement stitches, and bar tacks.  Zig zag stitches can also be used as " +
                                        "decorative stitches.", sBodyText)

            ' The zipper entries are definitions only. Step-by-step fly instructions come from
            ' HandbookFlyZipper, which this Select does not call.
            Case "zippers - centered"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperCentered.png"

                Call InsertHelpLabel("Centered Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A centered zipper is a conventional zipper stitched with the zipper coil centered along " +
                                        "the seam line and with topstitching equal distance on both side of the seam line.  " +
                                        "The seam housing the zipper is completed prior the zipper insertion.  " +
                                        "The zipper opening is basted closed during zipper insertion.  " +
                                        "Seam finishes for the zipper seam are applied prior to zipper insertion " +
                                        "and must allow the seam allowances to be pressed open.", sBodyText)

            Case "zippers - exposed"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperExposed.png"

                Call InsertHelpLabel("Exposed Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Exposed zippers are sewn into areas of the garment where there are no seams.  " +
                                        "Exposed zippers are often incorporated for decorative purposes.  " +
                                        "The exposed zipper can be closed at one or both ends such as found in pocket applications.", sBodyText)


            ' This entry uses ZipperFly.png from GLOSSARY, not the CLOSURES fly pictures that
            ' HandbookFlyZipper places.
            Case "zippers - fly"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperFly.png"

                Call InsertHelpLabel("Fly Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A fly zipper is the traditional zipper application for men's and women's pants.  It requires " +
                                        "a conventional zipper and  incorporates a piece of fabric or fly that protects the wearer from contact " +
                                        "with the zipper teeth.", sBodyText)


            ' In contrast with "zippers - centered", the seam here is completed after the zipper
            ' is inserted, not before.
            Case "zippers - invisible"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperInvisible.png"

                Call InsertHelpLabel("Invisible Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("An invisible zipper is a special kind of zipper with spiral teeth.  Zipper construction " +
                                        "is such that the zipper cannot be seen from the outside of the garment.  The seam housing " +
                                        "the zipper is completed after the zipper is inserted.  Seam finishes for the zipper seam " +
                                        "are applied prior to zipper insertion and must allow the seam allowances to be pressed open.", sBodyText)

            ' Topstitching on one side only is what distinguishes this entry from the centered
            ' zipper.
            Case "zippers - lapped"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperLapped.png"

                Call InsertHelpLabel("Lapped Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("A lapped zipper requires a conventional zipper is most often " +
                                        "found in the left sideseam of pants, skirts, and dresses.  " +
                                        "Topstitching of the zipper is only on one side of the seam line and can be done by hand or by machine.", sBodyText)


            Case "zippers - separating"
                sImageName = udtImagePath.GuideSheets & "GLOSSARY\ZipperSeparating.png"

                Call InsertHelpLabel("Separating Zipper", sBodyText)
                Call InsertBlankRow(sBodyText)
                Call InsertGlossaryLine("Separating zipper is one that separates into two parts when unzipped. " +
                                        "There is a special tab at the bottom of a separating zipper for bringing " +
                                        "it together and starting the zip. Separating zippers are primarily used in " +
                                        "jackets, coats, and sweatshirts. ", sBodyText)

            ' An unrecognised term still produces a page, carrying this prompt in place of a
            ' definition.
            Case Else
                ' An unknown key gets no label row. Only this one line is appended.
                Call InsertGlossaryLine("Please select a dictionary term from the list.", sBodyText)

        End Select

        ' Place the image centered under the current block
        If sImageName <> "" Then
            ' Runs once, after the Select, so it does not matter where a case assigns sImageName
            ' (darts assigns it last). An empty name adds no image row at all.
            Call PlaceGlossaryImageBelow(sImageName)
        End If

    End Sub
    ''' <summary>
    ''' Appends one table row holding the picture to the module-level sBodyText. It never writes to
    ''' a caller's ByRef string. The row reaches the caller's text only when the caller passed that
    ''' same module field, as GenerateGlossaryHTML does through GetGlossaryItem.
    ''' </summary>
    Friend Sub PlaceGlossaryImageBelow(sImageName As String)

        ' A value of 1 means native size. Only images wider than 700 pixels change it.
        Dim dScale As Double = 1

        ' The opening row tag and the closing tags below are written on both paths of the
        ' File.Exists test, so each call adds exactly one table row to the buffer.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        ' New Bitmap throws when the file is missing, so the file is checked first. A missing
        ' picture leaves the cell content out without stopping the page.
        If File.Exists(sImageName) Then
            ' The bitmap is opened only to read its pixel size for the width and height
            ' attributes. The page refers to the file by its path.
            Dim bmp As New Bitmap(IO.Path.GetFullPath(sImageName))
            ' 700 pixels is the widest width this routine writes. Images that are 700 or narrower
            ' keep dScale 1 and are shown at native size.
            If bmp.Width > 700 Then
                ' This works out to width / 700. A 1400-pixel-wide image gives 2 and is shown 700
                ' wide. A 1050 × 600 image gives 1.5 and is shown 700 × 400.
                dScale = ((bmp.Width - 700) / 700) + 1
            End If
            ' The literal 3 matches sColSpan. If either one changes, the image cell will no longer
            ' span the same columns as the lists.
            sBodyText = sBodyText + "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" + vbNewLine
            ' The green divider sits inside the image cell, above the picture, separating it from
            ' the text rows before it.
            sBodyText = sBodyText + gsGreenDivider + vbNewLine
            ' Width and height are divided by the same dScale, so the aspect ratio is kept. CInt
            ' rounds to the nearest whole number, with ties going to even: a 1000 × 333 image
            ' gives dScale about 1.43 and attributes 700 × 233. The src is the full local path
            ' built from udtImagePath.GuideSheets.
            sBodyText = sBodyText + "<div>" + "<img src=" + Chr(34) + sImageName + Chr(34) & "class=" & Chr(34) &
                "center" & Chr(34) & "alt=" + Chr(34) + Chr(34) +
                " width=" + Chr(34) + CInt(bmp.Width / dScale).ToString() + Chr(34) +
                " height=" + Chr(34) + CInt(bmp.Height / dScale).ToString() + Chr(34) + " />" +
                vbNewLine + "</div>" + vbNewLine
        End If
        ' This closing tag is outside the If, so it is written whether or not the picture was
        ' found.
        sBodyText = sBodyText + "</td>" + vbNewLine
        ' Closing the row here lets successive calls, such as the fly pictures, stack as separate
        ' rows.
        sBodyText = sBodyText + "</tr>" + vbNewLine

    End Sub

    ''' <summary>
    ''' Places an image at native size in a centred div rather than a table cell. It puts blank
    ''' lines around the image and the divider after it, and it also writes to the module-level
    ''' sBodyText.
    ''' </summary>
    Friend Sub PlaceAllGlossaryImageBelow(sImageName As String)

        ' This blank line sets the picture apart from the text that comes before it.
        Call InsertBlankLine(sBodyText)

        ' Same existence check as PlaceGlossaryImageBelow, because New Bitmap throws on a missing
        ' file. Without the file, only the blank lines and divider are written.
        If File.Exists(sImageName) Then
            Dim bmp As New Bitmap(IO.Path.GetFullPath(sImageName))
            ' No scaling is applied here, so an image wider than 700 pixels is written at its full
            ' width.
            sBodyText = sBodyText + "<div align=" & Chr(34) & "center" & Chr(34) & "><img src=" + Chr(34) + sImageName + Chr(34) +
                    "alt=" + Chr(34) + Chr(34) +
                    " width=" + Chr(34) + bmp.Width.ToString() + Chr(34) +
                    " height=" + Chr(34) + bmp.Height.ToString() + Chr(34) + " /></div>" + vbNewLine
        End If

        ' This second blank line sits between the picture and the divider.
        Call InsertBlankLine(sBodyText)
        ' Here the divider follows the image. PlaceGlossaryImageBelow puts it above the picture
        ' instead.
        sBodyText = sBodyText + gsGreenDivider + vbNewLine

    End Sub

    ''' <summary>
    ''' Writes the fly-zipper steps into the ByRef sBodyText. When gbPrintImages is True it then
    ''' adds the illustrations through PlaceGlossaryImageBelow, which always writes to the
    ''' module-level sBodyText. Steps and pictures share one string only when the caller passes that
    ''' module field.
    ''' </summary>
    Friend Sub HandbookFlyZipper(ByRef sBodyText As String)

        ' Declared as Double so fractional seam allowances and the units factor keep their
        ' decimals in the printed clip depth.
        Dim dSeamAll As Double

        ' This leading blank line separates these steps from whatever the caller has already put
        ' in sBodyText.
        Call InsertBlankLine(sBodyText)

        ' Each stage of the procedure is an InsertStepLabel heading followed by its own numbered
        ' list. There are six such lists in this routine.
        Call InsertStepLabel("Mark the Zipper Location", sBodyText)
        ' The note comes before the numbered steps, outside any list.
        Call InsertNote("The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
        ' In this routine every SetListCounter is matched by exactly one CreateNumberedList after
        ' its items. Keep that pairing around any step that is added or moved.
        Call SetListCounter(True, sColSpan, sBodyText)

        ' LClosure 7 places the top stop 1/2 below the waist seam, worded for a waistline facing.
        ' Every other value, including an unset 0, uses 1/4.
        Select Case udtStyle.LClosure
            ' Only LClosure 7 gets the facing wording and the deeper 1/2 placement.
            Case 7 ' fly
                ' 1/2 is paired with 1.25 and 1/4 with 0.6, following the same ratio rule as the
                ' rest of the module.
                Call AppendListItem("Place the top stop of the zipper " & SetUnitTextPositions("1/2", "1.25") & " below the waist seam if applying a waistine facing.", sBodyText)
            Case Else
                ' This is the default top-stop placement for every other closure value.
                Call AppendListItem("Place the top stop of the zipper " & SetUnitTextPositions("1/4", "0.6") & " below the waist seam.", sBodyText)
        End Select

        ' This bottom-stop mark is the "marked zipper location" that later lists clip to and match
        ' the circle marking against.
        Call AppendListItem("Mark the location of the bottom zipper stop on the left and right front.", sBodyText)
        ' This reinforcement runs through the zipper marking before the seam is clipped in later
        ' steps.
        Call AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the zipper " +
                            "marking for about " & SetUnitTextPositions("1", "2.5") & ".", sBodyText)


        ' Closes the marking list before the gender-dependent sections begin. Later steps rely on
        ' the marked zipper location made here.
        Call CreateNumberedList(sBodyText)

        ' Gender 1 or 3 prepares the left fly first and makes the left front the lapping side.
        ' Every other value, including an unset 0, mirrors each step to the opposite side. The
        ' five gender Selects that follow must use this same test, or the sides named in different
        ' steps will not agree.
        Select Case udtStyle.Gender   ' gender
            ' Gender 1 and 3 start with the left fly. The four steps are identical to the Case
            ' Else branch, and only the label differs.
            Case 1, 3   ' Men's or Unisex
                Call InsertStepLabel("Prepare Left Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch the long straight " +
                                    "edge leaving the curved edge and top edge open, as shown.", sBodyText)
                Call AppendListItem("Trim the seam and turn the fly right side out and press.", sBodyText)
                Call AppendListItem("Finish the remaining curved raw edge.", sBodyText)

            Case Else  ' women's or unspecified
                ' This branch prepares the right fly first, with the same four steps.
                Call InsertStepLabel("Prepare Right Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch the long straight " +
                                    "edge leaving the curved edge and top edge open, as shown.", sBodyText)
                Call AppendListItem("Trim the seam and turn the fly right side out and press.", sBodyText)
                Call AppendListItem("Finish the remaining curved raw edge.", sBodyText)

        End Select

        ' This closes the first fly-preparation list. The second fly gets its own label and list
        ' below.
        Call CreateNumberedList(sBodyText)

        ' Second fly piece, always on the opposite side from the one prepared in the previous
        ' list. Its steps leave the long straight edge open instead of the curved one.
        Select Case udtStyle.Gender   ' gender
            ' The second fly is stitched along its curve, and its long straight edge is finished
            ' instead.
            Case 1, 3   ' Men's or Unisex
                Call InsertStepLabel("Prepare Right Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge " +
                                    "and top edge open, as shown.", sBodyText)
                Call AppendListItem("Trim the seam and clip the curves.", sBodyText)
                Call AppendListItem("Turn fly right side out and press.", sBodyText)
                Call AppendListItem("Finish the remaining long straight raw edge.", sBodyText)

            Case Else  ' women's or unspecified
                Call InsertStepLabel("Prepare Left Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge " +
                                    "and top edge open, as shown.", sBodyText)
                Call AppendListItem("Trim the seam and clip the curves.", sBodyText)
                Call AppendListItem("Finish the remaining long straight raw edge.", sBodyText)

        End Select

        ' This closes the second preparation list before the fly is attached to the garment.
        Call CreateNumberedList(sBodyText)

        ' The side named here must be the side whose fly was prepared first, because the circle
        ' marking used in these steps is on that fly.
        Select Case udtStyle.Gender   ' gender
            ' This attaches the fly that was prepared first. Each branch names its side several
            ' times in capitals, so a side change must edit every mention.
            Case 1, 3   ' Men's or Unisex
                Call InsertStepLabel("Attach Left Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the LEFT fly to the LEFT front edge of the garment matching the circle marking on the fly to the marked zipper location on the garment LEFT front.", sBodyText)
                ' The <strong> tag is part of the item text itself, so the note appears as a
                ' numbered item with bold lead-in.
                Call AppendListItem("<strong>NOTE: </strong> Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
                Call AppendListItem("Stitch from the circle marking to the waistline along the center front seam line.", sBodyText)
                Call AppendListItem("Clip the LEFT front and LEFT fly to the stitching at the circle marking through both thickness.", sBodyText)
                Call AppendListItem("Trim the seam above the circle marking.", sBodyText)
                Call AppendListItem("Open out the fly and press the seam allowances toward the fly.", sBodyText)

            Case Else  ' women's or unspecified
                Call InsertStepLabel("Attach Right Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the RIGHT fly to the RIGHT front edge of the garment matching the circle marking on the fly to the marked zipper location on the garment RIGHT front.", sBodyText)
                Call AppendListItem("<strong>NOTE: </strong> Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
                Call AppendListItem("Stitch from the circle marking to the waistline along the center front seam line.", sBodyText)
                Call AppendListItem("Clip the RIGHT front and RIGHT fly to the stitching at the circle marking through both thickness.", sBodyText)
                Call AppendListItem("Trim the seam above the circle marking.", sBodyText)
                Call AppendListItem("Open out the fly and press the seam allowances toward the fly.", sBodyText)
        End Select

        ' This closes the attach-fly list. The zipper list that follows works on this same fly.
        Call CreateNumberedList(sBodyText)

        ' The zipper goes onto the fly attached in the previous list. Both branches put the bottom
        ' stop 1/4 above the circle marking and repeat the stitching 1/4 from the teeth.
        Select Case udtStyle.Gender
            ' Each branch sets the zipper face down on the fly attached in the previous list and
            ' lays the opposite tape edge along the fly seam line.
            Case 1, 3   ' Men's or Unisex
                Call InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                ' The 1/4 gap above the circle marking leaves room for the bar tack added in the
                ' last list.
                Call AppendListItem("Place the closed zipper face down over the LEFT fly with the bottom tab stop about " & SetUnitTextPositions("1/4", "0.6") & " above the circle marking and the RIGHT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
                Call AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the LEFT side of the zipper tape.", sBodyText)
                ' The second stitching line is 1/4 from the teeth, using the same unit pair as the
                ' bottom-stop offset.
                Call AppendListItem("Stitch again " & SetUnitTextPositions("1/4", "0.6") & " from the zipper teeth.", sBodyText)
                Call AppendListItem("Press the LEFT fly to the inside.", sBodyText)
                Call AppendListItem("Top stitch the LEFT fly in place, as shown being careful not to catch the RIGHT side of the zipper tape.", sBodyText)

            Case Else  ' women's or unspecified
                Call InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                Call AppendListItem("Place the closed zipper face down over the RIGHT fly with the bottom tab stop about " & SetUnitTextPositions("1/4", "0.6") & " above the circle marking and the LEFT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
                Call AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the RIGHT side of the zipper tape.", sBodyText)
                Call AppendListItem("Stitch again " & SetUnitTextPositions("1/4", "0.6") & " from the zipper teeth.", sBodyText)
                Call AppendListItem("Press the RIGHT fly to the inside.", sBodyText)
                Call AppendListItem("Top stitch the RIGHT fly in place, as shown being careful not to catch the LEFT side of the zipper tape.", sBodyText)
        End Select

        ' This closes the zipper list before dSeamAll is computed for the last list.
        Call CreateNumberedList(sBodyText)

        ' The 0.25 is subtracted before scaling, so it is in the same units as SeamAll, and the
        ' difference is then multiplied by dUnits. For example, SeamAll 0.625 with dUnits 1 gives
        ' 0.375. A SeamAll of 0.25 or less gives a clip depth of zero or below, which is printed
        ' as it is.
        dSeamAll = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

        ' The front that did not get the fly is clipped and pressed under by dSeamAll, and the
        ' other front overlaps it by 1/4. The overlap text uses SetUnitTextPositions, while the
        ' clip depth is the computed value.
        Select Case udtStyle.Gender
            ' The label names the right fly, the second fly prepared for Gender 1 or 3. The steps
            ' work on the right front opposite the fly attached earlier.
            Case 1, 3   ' Men's or Unisex
                Call InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                ' & turns the Double into text using the current culture's decimal separator and
                ' full precision, so a value like 0.9525 is shown unrounded. Joining a String and
                ' a Double with + would instead attempt numeric addition.
                Call AppendListItem("On the RIGHT front, clip in " & dSeamAll & " " & udtGlobal.sUnitsAbr & " at the marked zipper location.  The LEFT front will overlap the RIGHT front by " & SetUnitTextPositions("1/4", "0.6") & ".", sBodyText)
                ' dSeamAll is printed twice in this branch, once for the clip and once for the
                ' press-under, so both steps always show the same depth.
                Call AppendListItem("Press the RIGHT front under " & dSeamAll & " " & udtGlobal.sUnitsAbr & " above the circle marking.", sBodyText)
                Call AppendListItem("Open the zipper and pin the RIGHT front over the zipper tape close the teeth and baste.", sBodyText)
                Call AppendListItem("Lay the WRONG side of the RIGHT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
                Call AppendListItem("Stitch the RIGHT front to the RIGHT fly along the zipper basting.", sBodyText)
                ' The fronts are joined below the marking only after both sides of the zipper are
                ' stitched. This closes the seam that the reinforcing stitches in the first list
                ' marked.
                Call AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
                Call AppendListItem("Apply desired seam finish.", sBodyText)
                Call AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
            ' This branch mirrors the Gender 1 or 3 branch, working on the left front and left
            ' fly.
            Case Else  ' women's or unspecified
                Call InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
                Call SetListCounter(True, sColSpan, sBodyText)
                ' Mirror of the branch for Gender 1 or 3: the left front is clipped here and the
                ' right front laps over it.
                Call AppendListItem("On the LEFT front, clip in " & dSeamAll & " " & udtGlobal.sUnitsAbr & " at the marked zipper location.  The RIGHT front will overlap the LEFT front by " & SetUnitTextPositions("1/4", "0.6") & ".", sBodyText)
                ' The same dSeamAll value is used for the press-under depth, as in the other
                ' branch.
                Call AppendListItem("Press the LEFT front under " & dSeamAll & " " & udtGlobal.sUnitsAbr & " above the circle marking.", sBodyText)
                Call AppendListItem("Open the zipper and pin the LEFT front over the zipper tape close the teeth and baste.", sBodyText)
                Call AppendListItem("Lay the WRONG side of the LEFT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
                Call AppendListItem("Stitch the LEFT front to the LEFT fly along the zipper basting.", sBodyText)
                Call AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
                Call AppendListItem("Apply desired seam finish.", sBodyText)
                Call AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
        End Select
        ' The last list is closed before any picture is added, so the images always follow all the
        ' steps.
        Call CreateNumberedList(sBodyText)

        ' Pictures are added only when gbPrintImages is True. They follow all the numbered lists,
        ' one table row each, in the order the steps describe.
        If gbPrintImages = True Then
            ' Same gender test as the steps above, so Gender 1 or 3 gets the TM images that match
            ' the left-fly instructions. Every other value gets the plain Fly set.
            Select Case udtStyle.Gender
                ' Five pictures are placed in a fixed order, one PlaceGlossaryImageBelow call
                ' each: four TMFly step pictures, then the centre-front seam picture.
                Case 1, 3   ' Men's or Unisex
                    ' Each assignment overwrites the module-level sImageName. When this routine
                    ' returns it holds the last fly image path.
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\TMFly0.png"
                    ' Each call appends one table row to the module buffer, with its own green
                    ' divider above the picture.
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\TMFly1.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\TMFly2.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\TMFly3.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    ' For Gender 1 or 3, the centre-front seam picture does not depend on
                    ' giGarmentType, unlike the Case Else branch.
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\TMZipperFlyCFSeam.png"
                    Call PlaceGlossaryImageBelow(sImageName)

                Case Else  ' women's or unspecified
                    ' This branch places four Fly step pictures, then one seam picture chosen by
                    ' garment type.
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\Fly0.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\Fly1.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\Fly2.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\Fly3.png"
                    Call PlaceGlossaryImageBelow(sImageName)
                    ' Only garment types 5 and 6 get ZipperFlyCFSeam.png. Every other type gets
                    ' the skirt version of the centre-front seam picture.
                    Select Case giGarmentType
                        Case gtJumpsuit, gtPants
                            sImageName = udtImagePath.GuideSheets & "CLOSURES\ZipperFlyCFSeam.png"
                            Call PlaceGlossaryImageBelow(sImageName)
                        Case Else
                            sImageName = udtImagePath.GuideSheets & "CLOSURES\SkirtZipperFlyCFSeam.png"
                            Call PlaceGlossaryImageBelow(sImageName)
                    End Select
            End Select

        End If

    End Sub


End Module
