''' <summary>
''' Builds the numbered sewing-instruction step for each purse, bag, glove, mitt, muff and wrap
''' style, with one Friend Sub per style that works on a body string the caller passes ByRef. Every
''' Sub follows the same sequence: it advances the shared giStepCounter, sets the module-level title
''' to "Sew " plus udtStyleText.UStyle, calls InsertImageDivider and then InsertStepTitle, opens the
''' list with SetListCounter, hands each instruction to AppendListItem in assembly order, and
''' finishes with CreateNumberedList. The only module state the Subs write is the title string, so
''' the caller decides which style runs and which string receives its output. A few instructions
''' embed a measurement returned by SetUnitTextPositions.
''' </summary>
Friend Module modGSPurses

#Region " Variables "

    ''' <summary>
    ''' Holds the heading of the step being built. Every Sub below assigns it before passing it to
    ''' InsertStepTitle, so a value left by an earlier call never reaches the output. The module
    ''' keeps it only as scratch space that all the Subs share.
    ''' </summary>
    Dim sStepTitle As String = ""
    Dim sImageName As String = ""
    ''' <summary>
    ''' The fixed second argument to SetListCounter, passed by every Sub in this module together
    ''' with True. It is a String holding 3, not a number. Because it is ReadOnly it cannot change
    ''' after initialization, so every style's list is opened with the same setting; giving one
    ''' style a different value would need a different argument at that style's call.
    ''' </summary>
    ReadOnly sColSpan As String = "3"


#End Region
#Region " Sew Bags "

    ''' <summary>
    ''' Emits the barrel reticule step as 18 items covering the ruffle, the joined barrel sections,
    ''' the lining, the gathered bottom and the drawstring casing. sBodyText is ByRef, so any change
    ''' made to it during this Sub reaches the caller's own variable rather than a copy.
    ''' </summary>
    Friend Sub SewBarrelReticule(ByRef sBodyText As String)
        ' Incremented before anything else, so the shared step number has already advanced when
        ' the title and list are written. Each call of any Sub here adds exactly one, so rendering
        ' a glove step and a muff step in one pass moves the counter up by two.
        giStepCounter += 1
        ' The title comes from udtStyleText.UStyle and not from this Sub, so the same method
        ' prints whatever style name is current. For example, if UStyle held Barrel Reticule, the
        ' heading would read Sew Barrel Reticule.
        sStepTitle = "Sew " & udtStyleText.UStyle
        ' Called with no arguments and before the title in every Sub, so whatever it does always
        ' happens ahead of InsertStepTitle. Swapping the two calls in one Sub would change the
        ' order for that style alone.
        InsertImageDivider()
        ' The title is passed together with the body string. sStepTitle is read only here and not
        ' again later in the Sub.
        InsertStepTitle(sStepTitle, sBodyText)
        ' Called once, after the title and before the first AppendListItem, in every Sub here,
        ' always with True and sColSpan. A new style should keep the call in this same position.
        SetListCounter(True, sColSpan, sBodyText)

        ' Each instruction is one call, and the calls run in assembly order. Several later items,
        ' such as Repeat for the other two sections, make sense only after the item before them,
        ' so the calls must not be reordered or split across Subs.
        AppendListItem("If using ruffle , fold eachruffle in half lengthwise with WRONG sides together and press.", sBodyText)
        AppendListItem("Stitch a row of basting stitches along the long edges at the seamline.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each ruffle to the larger bottom edge of the barrel reticule matching the raw edges and circle markings.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle evenly to match the bottom of the purse.  Pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin two sections of the barrel purse together matching the raw edges and circle markings and sandwiching the ruffles in between.", sBodyText)
        AppendListItem("Stitch along the curved bottom edge with the circle markings.  This will create a purse with two smaller curves at the top and bottom and the two larger curves joined in the middle.", sBodyText)
        AppendListItem("Repeat for the other two sections.", sBodyText)
        ' The phrase the same way as above points back to the joining items just before it (the
        ' fifth to seventh), so those three items have to stay ahead of this one.
        AppendListItem("Join the lining sections the same way as above.", sBodyText)
        AppendListItem("Clip the curves and press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sideseams of the barrel purse together, matching the notches and raw edges.", sBodyText)
        AppendListItem("Stitch the two long sideseams together leaving the sideseams open between the small circle markings.", sBodyText)
        ' Unlike the outer side seams in the item above, the lining is closed without a gap
        ' between the small circles. The casing and drawstring items at the end of the list rely
        ' on the outer gap staying open.
        AppendListItem("Repeat to join the lining pieces at the sideseams without leaving an opening between the small circles.", sBodyText)
        AppendListItem("On the bottom curve of the barrel purse, run a gather stitch around the opening.", sBodyText)
        AppendListItem("From the WRONG side, pull the gather stitches tight to close the opening and tie off the gather stitches.  Stitch across the knot several time to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the lining to the bag at the top matching the raw edges and sideseams.", sBodyText)
        AppendListItem("Turn the bag right side out and close the opening in the lining at the bottom.", sBodyText)
        AppendListItem("To form the drawstring casing, stitch along the two lines marked between the small circle markings.", sBodyText)
        AppendListItem("Insert a drawstring and attach a tassel or other decoration to the bottom, if desired.", sBodyText)

        ' Every Sub ends with this call after its final AppendListItem. Any new instruction
        ' belongs above it so that it stays in the same sequence as the others.
        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits the muff reticule step as 17 items, running from the pocket and flap through the
    ''' batting, hanging strap and warm lining. The counter, heading and list setup match
    ''' SewBarrelReticule line for line; only the AppendListItem texts differ.
    ''' </summary>
    Friend Sub SewMuffReticule(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the pocket lining to the pocket and stitch across the top seam.", sBodyText)
        AppendListItem("Trim the seam and turn the lining to the inside and press.", sBodyText)
        AppendListItem("Baste each batting piece to the WRONG side of each muff body.", sBodyText)
        ' The pocket is finished in the first two items and basted here, and the flap made in the
        ' next three items is then basted over it. The calls therefore encode a layering order.
        AppendListItem("Pin the WRONG side of the pocket to the RIGHT side of one muff body matching the raw edges and marking symbols and baste in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch around the muff flap leaving the top seam open between the rectangle markings.", sBodyText)
        AppendListItem("Trim the seam, clip the curves, turn right side out and press.", sBodyText)
        AppendListItem("Baste the WRONG side of the FLAP to the RIGHT side of the muff body over the pocket matching the rectangle markings.", sBodyText)
        AppendListItem("Pin the hanging strap to each side of the muff at the rectangle markings.", sBodyText)
        ' The strap is pinned in the item before this seam, so its ends are caught when the two
        ' muff bodies are stitched together.
        AppendListItem("With RIGHT sides together, pin the two muff bodies together and stitch leaving each sideseam open between the small circle markings.", sBodyText)
        AppendListItem("Trim the seams and clip the seam allowance to each small circle marking.", sBodyText)
        AppendListItem("Turn the muff right side out.", sBodyText)
        ' The lining is assembled only after the outer muff has been turned, and it is inserted
        ' two items later, matching the same circle markings used on the outer sideseams.
        AppendListItem("With RIGHT sides together, pin the two warm lining pieces together and stitch around the lining leaving the sideseams open between the small circle markings.  Be certain not to catch the flap in the stitching line.", sBodyText)
        AppendListItem("Trim the seams and clip the seam allowance to each small circle marking.", sBodyText)
        AppendListItem("Insert the lining into the muff matching the sideseams and circle markings.", sBodyText)
        AppendListItem("Turn the side seam allowances in on both the muff and lining sideseams and stitch together to close.", sBodyText)
        AppendListItem("Tack the lining to the top and bottom seams on the inside.", sBodyText)
        AppendListItem("Attach a button, snap or Velcro to the flap, if desired.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Gloves"

    ''' <summary>
    ''' Emits the glove step as 24 items. Two of them splice in a measurement from
    ''' SetUnitTextPositions, and the rest are fixed text. The texts refer to circles numbered 1 to
    ''' 8, which are introduced roughly in that order, so moving an item would make the references
    ''' jump.
    ''' </summary>
    Friend Sub SewGloves(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' SetUnitTextPositions receives two forms of the tuck width, and its returned string is
        ' joined between "Stitch a " and " tuck", so the spaces around the call belong to the
        ' literals. In every call in this module, the second value is about 2.4 to 2.5 times the
        ' first: 1/8 with 0.3, 1/2 with 1.25, and 1 with 2.5.
        AppendListItem("Stitch a " & SetUnitTextPositions("1/8", "0.3") & " tuck along each of the three lines on the marked on the back of the glove.  These tucks are decorative and can be stitched with decorative thread, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the thumb in half and baste between circle 1 and circle 2.", sBodyText)
        AppendListItem("Try on the thumb and stitch taking a larger seam allowance, if necessary.", sBodyText)
        AppendListItem("Cut out the thumb hole being careful not to stretch the opening.", sBodyText)
        ' Uses the same pair as the tuck item above, so the thumb seam allowance and the tucks
        ' show the same width. Changing one pair without the other would make them differ.
        AppendListItem("With RIGHT sides together, pin the thumb to the thumb hole matching circles 2 and 3 and stitch around the thumb taking a " & SetUnitTextPositions("1/8", "0.3") & " seam allowance.", sBodyText)
        AppendListItem("Carefully clean finish the raw edges with a hand or machine overcast stitch.", sBodyText)
        AppendListItem("Turn the thumb right side out.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the cuff to the bottom edge of the glove matching the raw edges and rectangle markings.", sBodyText)
        AppendListItem("Stitch the cuff to the glove.  Press both seam allowances down toward the cuff.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the glove in half along the foldline matching the raw edges of the side seams.", sBodyText)
        AppendListItem("Stitch the side seam from the bottom edge of the cuff to circle 4 on the pinky finger.", sBodyText)
        AppendListItem("With RIGHT sides together, fold each fork in half crosswise matching circle 5 and stitch the short seam from circle 6 to circle 5.", sBodyText)
        ' The slashes are cut after the fork seams of the item above and before the forks are
        ' joined in the next two items, which stitch to the centers of circles 5 and 6 that these
        ' cuts reach.
        AppendListItem("With very sharp pointed scissors, cut the slash lines exactly to the center of each circle 6 and each circle 5 on the glove base.", sBodyText)
        AppendListItem("To join the forks to middle and ring fingers, match and stitch each long straight edge of the fork with the raw edges of the fingers on the back of the glove matching circles marked 7, 6, and 8.  Stitch from 7 to 6 and then 6 to 8 just to the center of each circle.  Take care not to stretch the bias cut forks out of shape.", sBodyText)
        AppendListItem("Match and stitch each long curved edge of the fork with the raw edges of the middle and ring fingers on the palm side of the glove matching circles marked 7, 5, and 8.  Stitch  from 7 to 5 and then 5 to 8 just to the center of each circle.", sBodyText)
        AppendListItem("Stitch from circle 7 to circle 7 around the top of the index finger.", sBodyText)
        ' This item pins and trims the pinky fork, and the stitching for it follows as a separate
        ' entry, so the two items have to stay next to each other.
        AppendListItem("For the pinky finger, pin the long straight edge of the fork to the raw edge of the pinky finger on the back of the glove between circles 6, and 4 and the long straight edge to the palm of the glove between circles 5 and 4.  Trim off the fork in a curve to match the length of the pinky finger.", sBodyText)
        AppendListItem("Stitch from circle 6 to 4 on the back side of the glove and circle 5 to 4 on the palm side of the glove.", sBodyText)
        AppendListItem("Press seams and turn the glove right side out.", sBodyText)
        ' The cuff facing is hemmed, joined, attached, turned and slip stitched in the last five
        ' items, after the glove is turned. Each of these items works on the result of the one
        ' before it.
        AppendListItem("Clean finish and hem the top raw edge of the cuff facing.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the two short sides of the cuff facing together and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the cuff facing to the cuff matching the bottom raw edges and seams and stitch the facing to the cuff.", sBodyText)
        AppendListItem("Trim the seams and clip the curves and corners and turn the facing to the inside of the glove.", sBodyText)
        AppendListItem("Slip stitch the facing to the cuff seam.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Mittens"

    ''' <summary>
    ''' Emits a three-item step. This is the shortest list in the module, tied with SewChapelMitts,
    ''' and the two share only their middle item word for word.
    ''' </summary>
    Friend Sub SewThumbedMitts(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' This one entry covers both the sideseams and the seams between the thumb and finger
        ' openings, so it counts as a single item in the list.
        AppendListItem("With RIGHT sides together, sew the mitts along sideseams and the seams between the thumb and finger openings.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the remaining raw edges.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Has the same three-call shape as SewThumbedMitts, but its first item stitches only the
    ''' sideseams, with no seams between thumb and finger openings.
    ''' </summary>
    Friend Sub SewChapelMitts(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the mitt along the sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish all remaining raw edges.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Bags"

    ''' <summary>
    ''' Emits 16 items for the scalloped clutch: interfacing, the tab, the seams joining the front
    ''' to the back, the base, the flap facing, and a lining joined across the front and flap. No
    ''' measurement is inserted, so every item is a literal string.
    ''' </summary>
    Friend Sub SewScallopedClutch(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to WRONG side of Back and Flap, Front, Bag Base, and Tab.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the two tab pieces together around the curved seam of the tab leaving the straight seam line open. Trim the seam and turn the tab right side out and press.", sBodyText)
        AppendListItem("With the curved seam of the tab facing downward, pin the tab to the front matching the filled circle markings.", sBodyText)
        ' The tab is stitched twice across its straight edge. This first pass is followed by
        ' trimming and pressing up, and the next item's second pass encloses the raw edge, so the
        ' two calls must stay in this order.
        AppendListItem("Stitch across the straight edge of the tab. Trim the seam allowance and press the tab up.", sBodyText)
        AppendListItem("Stitch again across the straight edge of the tab enclosing the raw edge inside the seam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the Front to the Back and Flap matching the sideseams and circle markings. End stitching at circle markings. Clip the seam allowance at the circle markings.", sBodyText)
        AppendListItem("Press seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch bag base to bottom of bag matching raw edges, rectangle markings, and centers. Press seam toward bag base and turn bag right side out.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the Flap Facing to the Flap matching the scalloped edges, sideseam, and circle markings. End stitching at circle markings. Clip the seam allowance at the circle markings.", sBodyText)
        AppendListItem("Make and apply inside pockets to the lining, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the front and back lining sections together. Leave an opening in one sideseam for turning the bag right side out.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch lining base to bottom of lining matching marking symbols and raw edges.", sBodyText)
        ' The lining is joined only across the front and the flap facing. The sideseam opening
        ' left two items earlier is what the following item uses for turning.
        AppendListItem("With RIGHT sides together, pin the lining to the bag across the Front of the bag and the bottom of the Flap Facing and stitch.", sBodyText)
        AppendListItem("Turn the bag right side out and slip stitch the opening closed.", sBodyText)
        AppendListItem("Place the lining inside the bag. Topstitch, if desired.", sBodyText)
        AppendListItem("Attach Velcro or a snap to the tab and the flap for closing.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits 21 items for the gathered clutch. The bag and its lining are built side by side, with
    ''' an outer step followed by a matching Repeat item for the lining, before the two are joined
    ''' and the bands are added.
    ''' </summary>
    Friend Sub SewGatheredClutch(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to WRONG side of bag bodies, bottom, sides, and top band.", sBodyText)
        AppendListItem("Make and attach any inside pockets to the lining, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bag sides to the bag bodies matching the notches and raw edges.", sBodyText)
        ' Stopping at the top small circles leaves the seam allowance free for the turned-under
        ' edges that are pressed in the next item.
        AppendListItem("Stitch all four sideseams stopping the stitching at the top small circle markings.", sBodyText)
        AppendListItem("On each side piece, turn under the top seam allowance along the seam line between the circle markings and press.", sBodyText)
        AppendListItem("Repeat to join the lining sides to the lining body stopping the stitching at the small circle markings.", sBodyText)
        AppendListItem("On each side piece lining, turn under the top seam allowance along the seam line between the circle markings and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bag bottom to the bag body matching the raw edges and rectangle markings and stitch.", sBodyText)
        AppendListItem("Repeat to join the lining bottom to the lining body.", sBodyText)
        AppendListItem("With WRONG sides together, insert the lining into the bag matching the top raw edges and sides.", sBodyText)
        AppendListItem("Top stitch the lining to the bag along the top of the side panels between the circle markings.", sBodyText)
        ' The gathering stitch run here is only pulled up five items later. The band items in
        ' between prepare what the gathers are pulled to fit.
        AppendListItem("Run a gathering stitch through both the lining and bag across the top of the front and back bag body between the circle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin two band sections together and stitch the short ends and long unmarked top seam line stopping the stitching at the small circle markings. Repeat for the other two band sections.", sBodyText)
        AppendListItem("Trim the seams and turn the bands right side out.", sBodyText)
        AppendListItem("Turn under one long band seam along the seam line and press on each band.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bands to the front and back bag matching the top raw edges and circle markings.", sBodyText)
        AppendListItem("Pull the gathering stitches up to gather the top to the bands evenly and pin.", sBodyText)
        AppendListItem("Stitch the bands to the top of the front and back of the bag.", sBodyText)
        AppendListItem("Trim the seams and press them up toward the top of the bag.", sBodyText)
        ' Uses the folded edge prepared in the earlier band item to cover the raw edges of the
        ' band seam from the inside.
        AppendListItem("Pin the folded edge of the inside band along the seam covering the raw edges and stitch in place. Stitch in the ditch or top stitch as desired.", sBodyText)
        AppendListItem("Attach snaps or buttons to close the bag, as desired.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits seven items. The last one hangs the bag on a purse frame, so the six items before it
    ''' leave the top edge finished and ready for hand stitching.
    ''' </summary>
    Friend Sub SewClamShellPurse(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Stitch the darts in both the bag body and the lining and press toward the center of the bag.", sBodyText)
        ' Two instructions, for the bag body and for the lining, sit in a single string. This
        ' makes them one AppendListItem call and one entry; splitting the string would shift every
        ' later item by one.
        AppendListItem("With RIGHT sides together, pin and stitch the bag body from left small circle marking around the curved bottom to the right small circle marking.Repeat for the lining leaving a small opening at the bottom for turning the bag right side out.", sBodyText)
        AppendListItem("Clip the seams to the small circles. Trim seams and clip curves.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining to the bag from the left small circle marking around the top of the bag to the right small circle marking.", sBodyText)
        AppendListItem("Trim seams and clip curves and turn bag right side out.", sBodyText)
        AppendListItem("Turn the bag right side out and slip stitch the lining opening closed.", sBodyText)
        AppendListItem("Open the purse frame and hand stitch the bag to the frame gathering or pleating the bag as needed to fit the frame.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Bags"

    ''' <summary>
    ''' Emits 20 items for the bow top bag, from the zippered body and handles through the lining to
    ''' the bow and knot. Its one measurement is the handle overlap.
    ''' </summary>
    Friend Sub SewBowTopBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to both Bag Body pieces and both Handle pieces.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two bag body pieces together between the X markings. Press the seam open.", sBodyText)
        ' The zipper goes in while the body is still flat, right after the centre seam, and before
        ' the side and bottom seam in the next item closes the bag.
        AppendListItem("Insert the zipper centered between the X markings and stitch around the zipper and across both ends.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the sides and bottom of the two bag body pieces together matching the notches and raw edges.", sBodyText)
        AppendListItem("Press seam open and turn bag right side out.", sBodyText)
        AppendListItem("Fold each Handle in half with RIGHT sides together matching notches and stitch the notched seam.", sBodyText)
        AppendListItem("Turn right side out and press the Handles so that the seam is centered underneath.", sBodyText)
        AppendListItem("Insert the wider end of each handle section at the each end of the top of the bag matching the X markings. Stitch to secure in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the two Lining pieces together leaving an opening at the bottom for turning the bag right side out and an opening between the X markings for the zipper tape.", sBodyText)
        AppendListItem("Insert the Lining into the bag with WRONG sides together and pin the opening around the zipper tape and stitch in place.", sBodyText)
        AppendListItem("Turn the bag right side out through the bottom opening and slipstitch the opening closed.", sBodyText)
        ' The overlap comes from SetUnitTextPositions with 1/2 and 1.25 and sits between literals
        ' that end and begin with a space. The handles lapped here were attached to the bag four
        ' items earlier.
        AppendListItem("Lap one short end of Handle over the short end of the other Handle " & SetUnitTextPositions("1/2", "1.25") & " and stitch across the short ends to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two Bow pieces together leaving a small opening on one side for turning.", sBodyText)
        AppendListItem("Trim the seam and turn right side out and press.", sBodyText)
        AppendListItem("Fold into a bow with three equal sections.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two Knot pieces together along each long side leaving each short end open.", sBodyText)
        AppendListItem("Trim the seams and turn right side out and press.", sBodyText)
        ' The bow made three items earlier is basted here, and the knot items that follow wrap
        ' around it, so these assembly items have to remain last.
        AppendListItem("Position the bow centered on top of the bag handles and baste in place.", sBodyText)
        AppendListItem("Wrap the Knot around the bow and bag handles and center the two short ends underneath.", sBodyText)
        AppendListItem("Turn under the raw edge on one short end of the know and insert the other short end into it and stitch to secure.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits 27 items for the ruffle bag. This makes it the second-longest list in the module,
    ''' covering the body, lining, band with loops, ruffle and handle.
    ''' </summary>
    Friend Sub SewRuffleBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to bag front, bag back, bag base, and bag band.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch bag front to bag back at sideseam matching raw edges and notches.", sBodyText)
        AppendListItem("Repeat to sew bag front and back lining sections together leaving an opening in one sideseam to turn the bag right side out.", sBodyText)
        AppendListItem("Pin and stitch bag base to bottom of bag matching circle markings.", sBodyText)
        AppendListItem("Repeat to stitch the bag lining base to the bottom of the bag lining.", sBodyText)
        ' The reinforcing and clipping at the rectangle markings happen before the band, ruffle
        ' and lining are added. The lining seam near the end pivots at these same markings.
        AppendListItem("Stitch a line of reinforcing stitches around each corner of the front at the rectangle markings on both the bag and the lining. Clip the seam allowance diagonally to the rectangle markings on the front.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the bias strip in half lengthwise and stitch the long edge of the bias strip leaving the ends open.", sBodyText)
        AppendListItem("Turn the bias strip right side out and press.", sBodyText)
        ' This item has no subject of its own and relies on the bias strip items just above it.
        ' The next items refer to these pieces as loops.
        AppendListItem("Cut into two equal pieces.", sBodyText)
        AppendListItem("On band, turn under and press the seam allowance on the lower edge and on each short end.", sBodyText)
        AppendListItem("Fold each loop in half, and pin to each short end of the band matching the raw edges and centered at the X markings. Stitch to secure in place.", sBodyText)
        AppendListItem("Pin the band to the bag matching the upper raw edges and circle markings. Short ends of band should be turned under and loops should be pinned toward the center front of the bag.", sBodyText)
        AppendListItem("Topstitch the short ends and lower edge of the band to the bag.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the ruffle in half lengthwise and stitch the two short ends.", sBodyText)
        AppendListItem("Turn the ruffle right side out and press.", sBodyText)
        AppendListItem("Run gathering stitches along the raw edge of the ruffle.", sBodyText)
        ' This one long entry covers pinning, gathering, matching to the band and stitching. The
        ' band ends it refers to come from the band items earlier in the list.
        AppendListItem("Pin the ruffle to the top raw edge of the bag matching the raw edges of the ruffle and pulling the gathering stitches. Match the ends of the ruffle to the ends of the bag band. Adjust the gathers evenly and stitch the ruffle in place.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the handle in half lengthwise.", sBodyText)
        AppendListItem("Stitch along the long raw edge leaving the short ends open.", sBodyText)
        AppendListItem("Turn the handle right side out and press.", sBodyText)
        AppendListItem("Pin the raw short ends of the handle to the bag at the sideseams match the raw edges of the ruffle and top of the bag. Baste in place.", sBodyText)
        ' The ruffle and loops have to be folded out of the way because both were attached earlier
        ' along the top edge that this lining seam follows.
        AppendListItem("With RIGHT sides together, pin the lining to the bag around the top raw edges making certain to fold the ruffle and loops out of the way and stitch around the top pivoting at the rectangle markings.", sBodyText)
        AppendListItem("Clip the corners and curves, if necessary.", sBodyText)
        AppendListItem("Turn the bag right side out and stitch the opening in the lining closed.", sBodyText)
        AppendListItem("Press the seams down toward the bottom of the bag and press the ruffle up.", sBodyText)
        AppendListItem("Sew snaps or Velcro on the inside of the bag to keep it closed, if desired.", sBodyText)
        AppendListItem("Sew button at center front and slip each loop over the button.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region " Sew Bags "

    ''' <summary>
    ''' Emits 11 items. They match SewRoundBag one for one, except that the first and fourth items
    ''' name the yoga mat bag, so a wording change in one list has to be copied to the other if both
    ''' are meant to read alike.
    ''' </summary>
    Friend Sub SewYogaMatBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' The top is hemmed first, while the piece is still flat, and the grommets for the
        ' drawstring are added in the last item, through that hemmed casing.
        AppendListItem("Clean finish the top raw edge of the yoga mat bag and turn down the top of the bag on the foldline marked.", sBodyText)
        AppendListItem("Stitch the hem.", sBodyText)
        AppendListItem("Attach any inside and outside pockets at this time.", sBodyText)
        AppendListItem("Fold the yoga mat bag in half lengthwise with RIGHT SIDES together and stitch down the long side. Finish the seam.", sBodyText)
        AppendListItem("Fold the bag strap in half lengthwise with RIGHT SIDES together and stitch the down the long side.", sBodyText)
        AppendListItem("Turn the strap right side out.", sBodyText)
        AppendListItem("Attach the straps to the desired location on each side of the bag side. Length of straps can be adjusted as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the bag bottom to the bag.", sBodyText)
        AppendListItem("Trim the seam and clip the curves. Finish the seam, if desired.", sBodyText)
        AppendListItem("Turn the bag right side out.", sBodyText)
        AppendListItem("Attach grommets around the top casing and insert cording for a drawstring.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits 15 items for the laundry bag, with a lined body, a stitched casing and two drawstrings
    ''' tied on opposite sides.
    ''' </summary>
    Friend Sub SewLaundryBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Attach pockets or purchased trim to the bag body at this time.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the two bag body sections together.", sBodyText)
        ' The openings left between the circles on each side are where the drawstrings later come
        ' out. The lining items that follow leave a bottom opening instead.
        AppendListItem("Stitch around both sides and the bottom of the bag leaving the top of the bag open and leaving the openings between the two circles on each side.", sBodyText)
        AppendListItem("Trim the seams and cut the corners diagonally.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the two bag lining sections together.", sBodyText)
        AppendListItem("Stitch both sides of the bag lining and the bottom leaving a small opening on the bottom for turning the bag right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the purse to the lining matching the to raw edges. Stitch around the top seam line. Trim the seam.", sBodyText)
        AppendListItem("Turn the bag right side out through the opening in the bag lining bottom and push the lining down inside the bag. Press.", sBodyText)
        ' The casing is stitched through both layers only after the lining has been pushed inside
        ' and pressed. The turning opening is closed in the next item.
        AppendListItem("To form the casing, stitch through both thicknesses along the casing lines.", sBodyText)
        AppendListItem("Slipstitch the opening closed.", sBodyText)
        AppendListItem("If making drawstrings fromthe fashion fabric, fold each drawstring piece in half lengthwise with RIGHT SIDES together.", sBodyText)
        AppendListItem("Stitch the long side of the drawstring.", sBodyText)
        AppendListItem("Turn the drawstrings right side out and press.", sBodyText)
        AppendListItem("Use a safety pin or bodkin to thread the drawstrings through the casings.", sBodyText)
        AppendListItem("Tie the two ends of the drawstring together on each side of the bag.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Bags"

    ''' <summary>
    ''' Emits six items for the envelope clutch, which has no separate lining or strap pieces; two
    ''' clutch sections are joined and then folded.
    ''' </summary>
    Friend Sub SewEnvelopeClutch(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT SIDES together, stitch the two clutch sections together leaving an opening for turning.", sBodyText)
        AppendListItem("Cut the corners diagonally and turn the clutch right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        ' The fold and edge stitching come after the opening is slip stitched, so the folded sides
        ' close over an already finished piece.
        AppendListItem("Fold the bottom of the clutch up along the marked foldline.", sBodyText)
        AppendListItem("Stitch along each side close to the finished edge.", sBodyText)
        AppendListItem("Apply snaps, buttons, hook and loop tape or other closure as desired.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Emits the same 11-item sequence as SewYogaMatBag, naming the round bag in the first and
    ''' fourth items.
    ''' </summary>
    Friend Sub SewRoundBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Clean finish the top raw edge of the round bag and turn down the top of the bag on the foldline marked.", sBodyText)
        AppendListItem("Stitch the hem.", sBodyText)
        AppendListItem("Attach any inside and outside pockets at this time.", sBodyText)
        AppendListItem("Fold the round bag in half lengthwise with RIGHT SIDES together and stitch down the long side. Finish the seam.", sBodyText)
        AppendListItem("Fold the bag strap in half lengthwise with RIGHT SIDES together and stitch the down the long side.", sBodyText)
        AppendListItem("Turn the strap right side out.", sBodyText)
        AppendListItem("Attach the straps to the desired location on each side of the bag side. Length of straps can be adjusted as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the bag bottom to the bag.", sBodyText)
        AppendListItem("Trim the seam and clip the curves. Finish the seam, if desired.", sBodyText)
        AppendListItem("Turn the bag right side out.", sBodyText)
        AppendListItem("Attach grommets around the top casing and insert cording for a drawstring.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub


    ''' <summary>
    ''' Emits 20 items for the shoulder bag, covering the two-part strap, the flap, a body sandwich
    ''' that joins strap and flap, and the side and bottom seams.
    ''' </summary>
    Friend Sub SewShoulderBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Attach any desired inside or outside pockets to the bag body at this time.", sBodyText)
        AppendListItem("Pin the one shaped shoulder strap to one shoulder strap along the short edge and stitch.", sBodyText)
        AppendListItem("Repeat for the other two shoulder strap pieces.  Trim and press the seam", sBodyText)
        AppendListItem("Pin the two shoulder strap sections together and stitching the two long sides.", sBodyText)
        ' This entry continues the instruction in the item before it but is kept separate, so it
        ' gets its own number. The later Leave the top open item works the same way.
        AppendListItem("Leave the wide seam at the bottom open and the short seam at the top.", sBodyText)
        AppendListItem("Turn the strap right side out and press.", sBodyText)
        AppendListItem("Pin the two flap pieces together.", sBodyText)
        AppendListItem("Stitch along both short sides and the bottom shaped side.", sBodyText)
        AppendListItem("Leave the top open for turning.", sBodyText)
        AppendListItem("Turn the flap right side out and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the wide edge of the shaped shoulder strap to the top of the bag body matching the raw edges.", sBodyText)
        ' The strap ends and the flap are stacked on the bag body across three items and joined
        ' only by the following Stitch all of the layers together item, so no stitching item
        ' belongs between them.
        AppendListItem("Fold the long strap in half and pin the short side of the shoulder strap to the bag body over sandwiching the wide end of the strap in between.", sBodyText)
        AppendListItem("Pin the raw edge of the flap to the bag body sandwiching both ends of the shoulder strap in between.", sBodyText)
        AppendListItem("Stitch all of the layers together.", sBodyText)
        AppendListItem("Trim the seam.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the other bag body section to the bag body.", sBodyText)
        AppendListItem("Stitch both sides and the bottom of the bag together.", sBodyText)
        AppendListItem("Trim and finish the seam.", sBodyText)
        ' The lining is offered only as an option here and is not itemized, so no lining pieces
        ' appear in this list.
        AppendListItem("The bag can be lined at this point, if desired.", sBodyText)
        AppendListItem("Attach snaps, buttons, or velcro as a closure to the flap and bag body.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Bags"

    ''' <summary>
    ''' Emits 17 items for the torpedo bag. The body is folded into a tube, the handle and loop are
    ''' basted on, and the zipper, end sections and lining follow.
    ''' </summary>
    Friend Sub SewTorpedoBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to bag body, bag ends, bag handle, and bag loop.", sBodyText)
        AppendListItem("Make and apply any inside pockets to right side of bag body lining, as desired.", sBodyText)
        ' Stitching only between the circle and X markings leaves the zipper opening that is used
        ' later in the list.
        AppendListItem("With RIGHT sides together, fold the bag body in half lengthwise matching the circle and X markings and stitch between the circle and X markings on each end of the bag body.", sBodyText)
        AppendListItem("Repeat for the bag lining.", sBodyText)
        AppendListItem("Press the seams open.", sBodyText)
        AppendListItem("Fold handle in half lengthwise and stitch long seam of handle leaving short ends open.", sBodyText)
        AppendListItem("Trim seam and turn handle right side out and press handle such that seam is centered underneath.", sBodyText)
        AppendListItem("Fold loop in half lengthwise and stitch long seam of loop leaving short ends open.", sBodyText)
        AppendListItem("Trim seam and turn loop right side out and press loop such that seam is centered underneath.", sBodyText)
        AppendListItem("Fold handle in half matching the two short ends and rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, baste the handle to the bag body matching the raw edges and rectangle markings.", sBodyText)
        AppendListItem("Fold loop in half matching the two short ends and filled rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, baste the loop to the  other side of the bag body matching the raw edges and filled rectangle markings.", sBodyText)
        ' The zipper is inserted after the handle and loop are basted on, and before the end
        ' sections in the next item close the tube.
        AppendListItem("Insert the zipper between the X markings on the bag body and stitch to secure in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each bag end section to the bag body matching the circle markings and raw edges.  Stitch the end sections to the bag body.", sBodyText)
        AppendListItem("Repeat to sew the lining end sections to the lining body.", sBodyText)
        AppendListItem("With WRONG sides together, insert lining into bag and position lining opening over zipper tape and stitch in place.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Back Pack"

    ''' <summary>
    ''' Emits 32 items, the longest list in this module, for the back pack: pockets, flap, buckle
    ''' and ring tabs, strap attachment, lining and drawstring casing.
    ''' </summary>
    Friend Sub SewBackPack(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Attach any desired pockets to the flap at this time.", sBodyText)
        AppendListItem("Attach any desired inside or outside pockets to the back pack bag at this time.", sBodyText)
        AppendListItem("Pockets can be closed with zippers, snaps, buttons, or Velcro as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the two flap pieces together along the sides and the shaped bottom leaving the top open.", sBodyText)
        AppendListItem("Turn the flap right side out and press flat.", sBodyText)
        AppendListItem("Top stitch around the flap.", sBodyText)
        AppendListItem("Cut a short piece of webbing and attach one side of the squeeze buckle to the flap at the filled circle marking.", sBodyText)
        AppendListItem("Cut two short pieces of webbing and attach 2 oval rings for the straps to the bottom of the bag at the filled circle markings matching the raw edges of the webbing with the raw edge of the bag bottom.", sBodyText)
        ' This item is a separate entry that follows the ring item. It fixes the direction of the
        ' rings before the opposite buckle half is added.
        AppendListItem("Oval rings should point toward the top edge of the bag.", sBodyText)
        AppendListItem("Cut a short piece of webbing and attach the other side of the squeeze buckle to the bag body at the filled circle marking.", sBodyText)
        AppendListItem("Stitch securely in place encasing the seam allowance.", sBodyText)
        AppendListItem("Attach two grommets at the top of one side of the bag body at the filled circle markings.", sBodyText)
        ' This entry introduces the items that follow with as follows, so it has to stay directly
        ' above the flap-centring item.
        AppendListItem("Attach the flap, straps, and loop along the flap placement line on the other side of the back bag as follows.", sBodyText)
        AppendListItem("Center the flap with the top seamline along the flap placement line with the raw edge facing the bottom of the bag.", sBodyText)
        AppendListItem("Fold a length of webbing into a U shape for the hanging loop and position in the middle of the flap with the bottom of the U pointing toward the top edge of the bag.  Length of webbing will depend upon size of back pack.", sBodyText)
        AppendListItem("Place two lengths of webbing at outer edges of the flap on each side of the hanging loop.  Length of webbing will depend upon size of back pack.", sBodyText)
        AppendListItem("The straps should be pointing toward the top of the bag with their raw edges pointing toward the bottom of the bag.", sBodyText)
        AppendListItem("Stitch across the raw edge of the flap catching the straps and hanging loop with short straight or zigzag stitches.", sBodyText)
        AppendListItem("Stitch two or three rows of stitching to securely anchor the flap, straps, and loop.", sBodyText)
        AppendListItem("To cover the raw edges, make a patch of coordinating or contrasting fabric cut large enough to cover the area.", sBodyText)
        AppendListItem("Press under the edges and topstitch in place.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the bottom and side panel to each side of the bag body matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seamlines on both sides and the bottom of the bag.", sBodyText)
        AppendListItem("Assemble the lining in the same manner leaving an opening in the lining to turn the bag right side out.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the top seamline of the lining to the top seamline of the bag.", sBodyText)
        AppendListItem("Stitch around the top of the bag and trim the seam.", sBodyText)
        AppendListItem("Turn the bag right side out through the opening in the lining.", sBodyText)
        AppendListItem("Slipstitch the lining opening closed.", sBodyText)
        ' The casing depth comes from SetUnitTextPositions with 1 and 2.5. The grommets that the
        ' cord enters in the next item were placed earlier along the top.
        AppendListItem("To form the drawstring casing, turn under the top edge of the bag " & SetUnitTextPositions("1", "2.5") & " and stitch close to the edge.", sBodyText)
        AppendListItem("Insert the cording into one of the grommets, through the casing and out the other grommet.", sBodyText)
        AppendListItem("Insert the ends of the cording into a locking toggle and tie a knot.", sBodyText)
        AppendListItem("Insert the ends of the straps into the oval rings adjusting to the desired length and stitch into place.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Bags"

    ''' <summary>
    ''' Emits six items for the reticule. Its last four items are word for word the same as the last
    ''' four in SewBarrelReticule.
    ''' </summary>
    Friend Sub SewReticule(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' The sideseam gaps between the circle markings are what the casing item near the end
        ' stitches around for the drawstring.
        AppendListItem("With RIGHT sides together, pin and stitch the four reticule sections together along the sides and pointed bottoms leaving the sideseams open between the circle markings for the drawstring.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the four reticule lining sections together along the sides and pointed bottom leavings an opening in one sideseam for turning.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the lining to the bag at the top matching the raw edges and sideseams.", sBodyText)
        AppendListItem("Turn the bag right side out and close the opening in the lining at the bottom.", sBodyText)
        AppendListItem("To form the drawstring casing, stitch along the two lines marked between the small circle markings.", sBodyText)
        AppendListItem("Insert a drawstring and attach a tassel or other decoration to the bottom, if desired.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub

#End Region
#Region "Sew Evening Wrap"

    ''' <summary>
    ''' Emits seven items for the evening wrap. Interfacing is fused first at the buttonhole area,
    ''' and the buttonhole itself is made in the last item.
    ''' </summary>
    Friend Sub SewEveningWrap(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Fuse a piece of interfacing over the tip end section where the buttonhole marking is located on both the evening wrap and evening wrap facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the evening wrap to the evening wrap facing.", sBodyText)
        ' One continuous seam joins the wrap and its facing. The small opening left here is used
        ' by the turning item and then closed by the slip stitch item.
        AppendListItem("Stitch around the entire evening wrap pattern leaving a small opening for turning the evening wrap right side out.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.", sBodyText)
        AppendListItem("Turn the evening wrap right side out and press.", sBodyText)
        AppendListItem("Slipstitch the opening closed.", sBodyText)
        AppendListItem("Make a buttonhole opening where marked.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub


#End Region
End Module
