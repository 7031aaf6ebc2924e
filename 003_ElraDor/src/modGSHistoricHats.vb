''' <summary>
''' Builds the written sewing steps for historical headwear (coifs, caps, hoods, hennins, templers
''' and snoods) by appending text to the caller's body string. Every routine follows the same
''' sequence: bump the shared step counter, set a title from the current style name, insert a
''' divider and the title, then open a list with SetListCounter, add steps with AppendListItem and
''' close it with CreateNumberedList. The routines share the module fields sStepTitle and sColSpan
''' and the global giStepCounter and udtStyleText. SewNightCap is the only one that emits several
''' labelled lists under one title.
''' </summary>
Friend Module modGSHistoricHats

    ''' <summary>
    ''' Scratch field shared by every routine here; each one overwrites it just before passing it to
    ''' InsertStepTitle, so nothing left over from an earlier call is ever read.
    ''' </summary>
    Dim sStepTitle As String = ""
    Dim sImageName As String = ""
    ''' <summary>
    ''' Fixed value handed to every SetListCounter call in this module, so all of these lists get
    ''' the same setting; change it here to affect them all at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    '*******************************************************
    '
    ' HATS - Coifs
    '
    '*******************************************************

#Region "Historical Hats"

    'Sew Coif - 1 plain piece with gores
    Friend Sub SewCoif1(ByRef sBodyText As String)

        ' Incremented once per routine before any output is produced, so a routine counts as one
        ' step however many lists it writes.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        ' The divider is inserted before the title, and the title text comes from
        ' udtStyleText.UStyle as it stands at call time, so the caller must have the current style
        ' loaded before calling any of these routines.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Opens the list that the following AppendListItem calls fill; the first argument is True
        ' in every call in this module.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to crown and coif sections.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch coif along the center back seam.  Repeat with the lining.", sBodyText)
        AppendListItem("Trim the seam allowances and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the coif along the bottom unmarked edge and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances, turn right side out and press.", sBodyText)
        AppendListItem("With WRONG sides together, baste the crown lining to the crown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the crown to the coif matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        ' Closes the list only after all items are appended, so the items come out in the order of
        ' the AppendListItem calls; reordering those calls reorders the printed steps.
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Coif - 1 plain piece with gores
    Friend Sub SewCoif2(ByRef sBodyText As String)

        ' Same sequence as SewCoif1 but with a different set of steps, and without the interfacing
        ' step.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the center panel to the sides matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press.", sBodyText)
        ' Binding and lining are offered as alternatives in the text only; the code emits both
        ' this item and the lining item below unconditionally, leaving the choice to the reader.
        AppendListItem("Bind the remaining raw edges of the coif or make a second coif from lining fabric.", sBodyText)
        AppendListItem("If lining the coif, with RIGHT sides together, pin the lining to the coif around the outside edges and stitch leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the coif right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        AppendListItem("Attach ties, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Coif - 1 plain piece again the back with a curved seam
    Friend Sub SewCoif3(ByRef sBodyText As String)

        ' Single-list routine for a coif shaped with a curved center back seam; the lining stays
        ' optional and is only mentioned in the text.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the coif along the curved center back seam and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press.", sBodyText)
        ' Optional finishes are worded into one item instead of being chosen in code, so the list
        ' always has four steps.
        AppendListItem("Bind the remaining raw edges or line the coif, if desired.", sBodyText)
        AppendListItem("Attach ties to the center front, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Coif - 2 oval pieces and center panel
    Friend Sub SewCoif4(ByRef sBodyText As String)

        ' Four fixed steps; the back seams are matched by marking symbols rather than sewn in
        ' separate per-piece steps.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the back seams matching the marking symbols.", sBodyText)
        AppendListItem("Trim and finish the seam allowances and press.", sBodyText)
        AppendListItem("Bind the remaining raw edges.", sBodyText)
        AppendListItem("Attach ties at the center front, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Tailed Cap / Caul
    Friend Sub SewTailedCap(ByRef sBodyText As String)

        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The tails are stitched before the cap is folded and closed, so this item has to stay
        ' ahead of the center back item.
        AppendListItem("With RIGHT sides together, fold each tail in half and sew from the tip to the marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the cap in half along the foldline and stitch along the center back edge from the marking symbol to the fold.", sBodyText)
        AppendListItem("Finish the remaining raw edges as desired.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Cloth Mob / Cap / Crown
    Friend Sub SewMobCap(ByRef sBodyText As String)

        ' Elastic casing routine: the outer edge is finished first, then the casing is bound, and
        ' the elastic goes in last.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Hem, trim, or attach a ruffle to the outside edge of the cap as desired.", sBodyText)
        ' The opening left here is what the elastic is inserted through and is closed two items
        ' later, so these three items depend on each other's order.
        AppendListItem("Stitch bias binding around the inside marked casing leaving an opening.", sBodyText)
        AppendListItem("Insert elastic and adjust to fit.", sBodyText)
        AppendListItem("Stitch the ends of the elastic together and stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Night Cap or Hat
    Friend Sub SewNightCap(ByRef sBodyText As String)

        ' Writes three alternative versions under a single title and a single counter increment;
        ' for example giStepCounter goes from 4 to 5, not 4 to 7, even though three numbered lists
        ' are produced.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'plain nightcap
        InsertStepLabel("Plain Hat", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the hat in half lengthwise and stitch from the point to the hem.", sBodyText)
        AppendListItem("Trim and finish the seams as desired.", sBodyText)
        AppendListItem("Clean finish the bottm raw edge.", sBodyText)
        ' The string returned by SetUnitTextPositions for the two figures is concatenated into the
        ' middle of the sentence, so the wording of this item depends on that helper's output.
        AppendListItem("If inserting elastic, turn the bottom edge to the inside of the hat " & SetUnitTextPositions("1/2", "1.25") & " and stitch around leaving an opening.", sBodyText)
        AppendListItem("Insert the elastic and adjust to fit.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)

        'nightcap with fabric cuff 
        InsertStepLabel("Hat with Fabric Cuff", sBodyText)
        ' The second variant repeats the first two items of the plain hat word for word, so a
        ' change to those steps has to be made in all three lists.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the hat in half lengthwise and stitch from the point to the hem.", sBodyText)
        AppendListItem("Trim and finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the fabric cuff in half matching the short ends and stitch along the short end.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        AppendListItem("With WRONG sides together, fold the cuff in half lengthwise and press.", sBodyText)
        AppendListItem("With the RIGHT side of the cuff against the WRONG side of the hat, pin the cuff to the bottom edge of the hat matching the raw edges and stitch.", sBodyText)
        AppendListItem("Trim and finish the seam allowances and press.", sBodyText)
        AppendListItem("Turn the cuff to the outside.", sBodyText)
        CreateNumberedList(sBodyText)

        'nightcap with fur cuff 
        InsertStepLabel("Hat with Fur Cuff", sBodyText)
        ' The third variant builds a lined cuff, turning it out before attaching it, unlike the
        ' fabric cuff above, which is folded and pressed.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the hat in half lengthwise and stitch from the point to the hem.", sBodyText)
        AppendListItem("Trim and finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the fabric cuff in half matching the short ends and stitch along the short end.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        ' This item refers back to the two items before it, so it must stay directly after them.
        AppendListItem("Repeat for the lining.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining to the cuff around one long edge.", sBodyText)
        AppendListItem("Trim the seam allowances and turn right side out.", sBodyText)
        AppendListItem("With the RIGHT side of the cuff against the WRONG side of the hat, pin the cuff to the bottom edge of the hat matching the raw edges and stitch.", sBodyText)
        AppendListItem("Turn the cuff to the outside.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Cloth Liripipe Hood
    Friend Sub SewLiripipeHood(ByRef sBodyText As String)

        ' Produces one four-step list; the brim fold comes last, after the seams and edges are
        ' finished.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)


        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch along the center back seam, tail, and top of hood.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Finish the neck face edge as desired.", sBodyText)
        ' The center front line named here is a marking on the pattern piece; the code adds no
        ' measurement to the text.
        AppendListItem("Fold the brim back along the marked center front line and press.", sBodyText)

        CreateNumberedList(sBodyText)

    End Sub

    'Sew Cloth Hennin
    Friend Sub SewHennin(ByRef sBodyText As String)
        ' Longest single list in the module (thirteen items), covering the crown, side, veil and
        ' frontlet in the order they are assembled.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Interface crown and sides, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the side in half matching the two short ends and stitch the short ends together.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the crown to the side matching the marking symbols.", sBodyText)
        ' Hemming the veil sides depends on whether a frontlet is used; that condition is stated
        ' in the text only, and the frontlet steps below are always emitted.
        AppendListItem("Hem the long curved bottom edge of the veil.  Hem the sides of the veil if not attaching the frontlet.", sBodyText)
        AppendListItem("Attach interfacing to the wrong side of one half of the frontlet.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the frontlet in half lengthwise and stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seams, turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the veil to the side matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        ' The frontlet is attached last, after the veil seam, because it is later turned back over
        ' that seam.
        AppendListItem("With the RIGHT side of the frontlet against the WRONG side of side/veil and matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        AppendListItem("Turn the frontlet back over the seam and tack in place.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Templers
    Friend Sub SewTemplers(ByRef sBodyText As String)
        ' Buckram pieces are trimmed first and inserted only after the fabric shells are sewn and
        ' turned, so the item order follows that sequence.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Trim all seam allowances off the buckram sides and bases.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the side lining to the side fabric along the top straight edge.", sBodyText)
        AppendListItem("Trim the seams and turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the base lining to the base along the two short ends and one long side.", sBodyText)
        AppendListItem("Trim the seam allowances and turn right side out.", sBodyText)
        AppendListItem("Insert the buckram pieces into the sides and base and baste around the raw edges to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the base to the side around the curved edge of the side matching the short ends of the base with the top straight edge of the side.", sBodyText)
        AppendListItem("Finish the seam allowances.", sBodyText)
        ' The twill tape step is always included and closes the list.
        AppendListItem("Attach a piece of twill tape to the corner of each short end of the base not attached to the side to hold the shape of the templer.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    'Sew Snoods
    Friend Sub SewSnood1(ByRef sBodyText As String)
        ' The snood is bound in two stages, elastic casing first and then the gathered top edge,
        ' and both stages go into one list.
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The edge between the circle markings is left unbound here because it is the edge that is
        ' gathered and bound in the last two items.
        AppendListItem("Stitch bottom bias binding around the entire outside curved edge to form a casing.  Do not bind the edge between the circle markings.", sBodyText)
        AppendListItem("Insert elastic and pull up to fit as desired.  The snood should fit snuggly from ear to ear.", sBodyText)
        AppendListItem("Stitch across the elastic ends to secure.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches across the remaining raw edge between the circle markings.", sBodyText)
        AppendListItem("Bind the raw edge with the top binding pulling up the basting stitches to fit.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub
    ''' <summary>
    ''' Second snood variant using an inset; it follows the same sequence as SewSnood1 and writes a
    ''' single list.
    ''' </summary>
    Friend Sub SewSnood2(ByRef sBodyText As String)
        giStepCounter += 1

        'use main body text from table 
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply any desired trim to snood.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches around the entire outside curved edge of the snood.  Do not baste along the top edge between the circle markings.", sBodyText)
        AppendListItem("Pin the snood to the inset matching the markings and pull up basting stitches to fit and stitch.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the top edge between the circle markings.", sBodyText)
        ' As in SewSnood1, the top edge is gathered with basting and then bound last, after the
        ' main seam is finished.
        AppendListItem("Bind the top edge with the top binding pulling up the basting stitches to fit.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

#End Region

End Module
