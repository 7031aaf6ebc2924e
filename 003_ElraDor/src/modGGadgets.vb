''' <summary>
''' Builds the sewing-instruction step for each gadget project (cases, bags, caddies, sleeves) by
''' adding text to a body string that the caller supplies. Every Sew routine runs the same sequence.
''' It increments the shared step counter and builds a "Sew " title from the current style text. It
''' then inserts an image divider and the title, starts a list with SetListCounter, appends one item
''' per instruction and finishes with CreateNumberedList. The title sits in a module-level field
''' that each call overwrites. The list setting comes from the read-only sColSpan field, so all nine
''' routines pass the same value "3".
''' </summary>
Friend Module modGGadgets
    ''' <summary>
    ''' Every Sew routine overwrites this at its start with "Sew " plus udtStyleText.UStyle, so it
    ''' only carries the title from that assignment to InsertStepTitle within the same call.
    ''' </summary>
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    ''' <summary>
    ''' Every SetListCounter call in this module takes this as its second argument, so changing it
    ''' changes the list setup of all nine routines at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Adds the armband case step as eight list items, the third of which embeds a seam allowance
    ''' chosen by SetUnitTextPositions. sBodyText is ByRef and is handed to every helper, so
    ''' whatever they add reaches the caller's variable.
    ''' </summary>
    Friend Sub SewArmbandCase(ByRef sBodyText As String)
        ' The counter is incremented before anything is written, so each call of a Sew routine
        ' adds exactly one to the shared step count.
        giStepCounter += 1
        ' The title follows the style text at call time; for example, a UStyle of "Armband Case"
        ' gives "Sew Armband Case".
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The list is started before any item is appended, with True and sColSpan, so the items
        ' below belong to the list this call opens.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to case facing and 1/2 of the armband along the marked foldline.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the armband in half lengthwise and stitch along the long end and one short end.  Trim the seam allowances and turn right side out and press.", sBodyText)
        ' SetUnitTextPositions gets both forms of the allowance, "1/4" and "0.6", and its result
        ' is spliced into the sentence before AppendListItem receives it. SewPhoneCase uses the
        ' same wording, so edits here may need to be repeated there.
        AppendListItem("Place the Case piece right sides together with the interfaced piece, having raw edges even. Using short stitches, stitch around the inside line. Carefully cut out the inner section, leaving " & SetUnitTextPositions("1/4", "0.6") & " seam allowance.", sBodyText)
        AppendListItem("Clip inside corners, turn the interfaced piece to the inside, and press.", sBodyText)
        AppendListItem("With RIGHT sides together, center and pin each armband section on the right and left sides of the case matching the raw edges and baste.", sBodyText)
        AppendListItem("Fold case along fold line, right sides together and raw edges even. Stitch around, leaving short edge open. Clip corners and turn right sides out.", sBodyText)
        AppendListItem("Hem top edge.", sBodyText)
        AppendListItem("Apply hook and loop tape to each end of the armband where desired.", sBodyText)
        ' Called once, only after every item for this step has been appended.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the bottle carrier step as eleven items in the same divider, title and list sequence as
    ''' the other routines.
    ''' </summary>
    Friend Sub SewBottleCarrier(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the top raw edge of the bag and turn down the top of the bag on the foldline marked.", sBodyText)
        AppendListItem("Stitch the hem.", sBodyText)
        AppendListItem("Attach any pockets at this time.", sBodyText)
        ' The items are numbered in the order they are appended, so the hem and pocket items above
        ' must stay ahead of this side seam, which closes the bag.
        AppendListItem("Fold the bag in half lengthwise with RIGHT SIDES together and stitch down the long side. Finish the seam.", sBodyText)
        AppendListItem("Fold the bag strap in half lengthwise with RIGHT SIDES together and stitch the down the long side.", sBodyText)
        AppendListItem("Turn the strap right side out.", sBodyText)
        AppendListItem("Attach the straps to the desired location on each side of the bag side. Length of straps can be adjusted as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the bag bottom to the bag.", sBodyText)
        AppendListItem("Trim the seam and clip the curves. Finish the seam, if desired.", sBodyText)
        AppendListItem("Turn the bag right side out.", sBodyText)
        ' The last item, so the grommet and drawstring instruction is numbered last in the step.
        AppendListItem("Attach grommets around the top casing and insert cording for a drawstring.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the garment bag step as nine items, one of which refers to another item by its number.
    ''' </summary>
    Friend Sub SewGarmentBag(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The zipper item comes first so that the later "Turn Garment Bag right sides out thru
        ' zipper" instruction has an installed zipper to work with.
        AppendListItem("Using 2 Garment Bag Lower pieces, install zipper in center seam according to package instructions.", sBodyText)
        AppendListItem("With right sides together and raw edges even, stitch 2 Garment Bag Lower pieces together along center seam. Open and press.", sBodyText)
        AppendListItem("Stitch 1 Garment Bag Upper to the Garment Bag Front, taking care not to catch zipper in seam. Repeat with remaining Garment Bag Upper and the Garment Bag Back.", sBodyText)
        AppendListItem("Hem 1 short end of each Garment Bag Top piece. Stitch remaining short end of Garment Bag Top to 1 short end of 1 Garment Bag Side. Repeat with remaining Garment Bag Top and Garment Bag Side pieces.", sBodyText)
        AppendListItem("With rights sides together and raw edges even, stitch 1 completed Garment Bag Side/Top piece to the completed Garment Bag Front, beginning at bottom of Garment Bag. Repeat with remaining Garment Bag Side/Top piece. The Garment Bag Top pieces will just meet at the top of the Garment Bag Upper point.", sBodyText)
        ' "Step 5" is literal text that points at the fifth AppendListItem in this routine.
        ' Inserting, removing or reordering any of the first five items would leave this reference
        ' pointing at the wrong step.
        AppendListItem("Stitch the Garment Bag Side/Top to the Garment Bag Back as in Step 5.", sBodyText)
        AppendListItem("Open zipper. With right sides together and Garment Bag Side sections extending on each side, stitch bottom of Garment Bag closed. Turn Garment Bag right sides out thru zipper.", sBodyText)
        AppendListItem("If desired, make a loop of ribbon and stitch in place at top of Garment Bag.", sBodyText)
        AppendListItem("If desired, tie short piece of ribbon to zipper pull.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the locker caddy step as ten items, covering pockets, ribbon loops and the closing
    ''' seam.
    ''' </summary>
    Friend Sub SewLockerCaddy(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the top of each pocket section as desired.", sBodyText)
        AppendListItem("Place the large pocket at the bottom with the wrong side of the pocket against the right side of on locker caddy piece.", sBodyText)
        AppendListItem("Place the three shorter pockets in the same manner one on top of the other.", sBodyText)
        AppendListItem("Baste around the perimeter to hold the pockets in place.", sBodyText)
        AppendListItem("Cut three or four short pieces of ribbon.", sBodyText)
        ' "Fold in half" has no noun of its own and relies on the ribbon from the previous item,
        ' so these two items must stay adjacent and in this order.
        AppendListItem("Fold in half and place along the top seam line with the raw edges matching the raw edge of the top seam and baste in place.", sBodyText)
        AppendListItem("With right sides together, place the remaining locker caddy piece on top of the piece with the pockets.", sBodyText)
        AppendListItem("Stitch around the locker caddy body leaving an opening for turning.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the armchair caddy step as five items; it is the shortest list in the module.
    ''' </summary>
    Friend Sub SewArmchairCaddy(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to 1 Caddy piece, 1 each of Large, Medium, and Small Pocket pieces.", sBodyText)
        AppendListItem("Place Large Pocket pieces right sides together with raw edges even. Stitch along top edge. Turn right side out and press. Repeat with Medium Pocket and Small Pocket.", sBodyText)
        ' The stacking order (Large, Medium, Small) depends on the pockets built in the previous
        ' item, and the next item places this stack on the Caddy.
        AppendListItem("Stack completed pockets with Large Pocket on bottom, Medium pocket in the middle, and Small Pocket on top, having side and bottom raw edges even. Pin or baste in place.", sBodyText)
        AppendListItem("Lay interfaced Caddy right side up. Place Pockets on Caddy, having bottom and side raw edges even.", sBodyText)
        AppendListItem("Place remaining Caddy piece on top, right side down. Pin or baste if desired. Stitch all around, leaving a small opening at the top for turning. Turn right sides out and press. Slip stitch opening closed.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the laptop case step as seven items. The last two are optional finishing touches, and
    ''' their numbers follow the construction steps.
    ''' </summary>
    Friend Sub SewLaptopCase(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Lay the webbing for the straps along the webbing lines marked on the bag body looping out off the bag to form the handles. Adjust the length of the handles as desired. Stitch securely.", sBodyText)
        AppendListItem("Attach any inside or outside pockets at this time.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the four corners together to form the bag. Finish the seams.", sBodyText)
        ' The two zipper items are separate list entries, so the zipper's first side and the side
        ' panel attachment get consecutive numbers.
        AppendListItem("Attach one side of the zipper to the top of the bag going from one corner around the front to the opposite corner.", sBodyText)
        AppendListItem("Attach the other side of the zipper to the top of the bag side panel.", sBodyText)
        AppendListItem("Buttons or snaps can be sewn close to each corner on the bottom of the bag for feet.", sBodyText)
        AppendListItem("Buckram or other stiff material can be laid in the bottom of the bag for greater stability.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the laptop sleeve step as seven items, with the hook and loop placement spread over the
    ''' last two.
    ''' </summary>
    Friend Sub SewLaptopSleeve(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to one Laptop Sleeve piece.", sBodyText)
        AppendListItem("Place 2 Pocket pieces rights sides together with raw edges even. Stitch all around, leaving a small opening to turn. Turn right sides out and press. Slip stitch opening closed. Repeat with remaining Pocket pieces.", sBodyText)
        AppendListItem("Place 1 completed Pocket on each wide flap of interfaced Laptop Sleeve piece. Stitch around three sides.", sBodyText)
        AppendListItem("Place Laptop Sleeve pieces right sides together having raw edges even. Pockets will be between the layers.", sBodyText)
        AppendListItem("Stitch all around, leaving a small opening to turn. Turn right sides out and press. Slip stitch opening closed.", sBodyText)
        ' This item ends in a semicolon and continues in the next AppendListItem, so one placement
        ' instruction is numbered as two items. Merging or separating them shifts the numbering of
        ' that part of the list.
        AppendListItem("Cut Hook and Loop tape into strips and apply as follows: 1 Hook section to inside of top flap, horizontally;", sBodyText)
        AppendListItem("2 Hook sections to outside of bottom flap, horizontally; 1 Hook section to the outside of each of the side flaps, vertically; 1 Loop section to the inside of each side flap, vertically.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the phone case step as six items, and the second item embeds a unit-dependent seam
    ''' allowance.
    ''' </summary>
    Friend Sub SewPhoneCase(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to 1 Case piece and 1 Belt Loop piece.", sBodyText)
        ' Same sentence and same SetUnitTextPositions arguments as the third armband case item, so
        ' both places produce matching allowance text.
        AppendListItem("Place the Case piece right sides together with the interfaced piece, having raw edges even. Using short stitches, stitch around the inside line. Carefully cut out the inner section, leaving " & SetUnitTextPositions("1/4", "0.6") & " seam allowance.", sBodyText)
        AppendListItem("Clip inside corners, turn the interfaced piece to the inside, and press.", sBodyText)
        AppendListItem("Fold case along fold line, right sides together and raw edges even. Stitch around, leaving short edge open. Clip corners and turn right sides out.", sBodyText)
        AppendListItem("Hem top edge.", sBodyText)
        ' The belt loop is both made and attached in this single item, so it is numbered as one
        ' step.
        AppendListItem("Place Belt Loop pieces right sides together. Stitch all around, leaving small opening for turning. Turn right sides out and press. Stitch each of Belt Loop to each side of Case opening.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Adds the gadget case step as ten items, building a plain and an interfaced shell before the
    ''' loops, closure and strap.
    ''' </summary>
    Friend Sub SewGadgetCase(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to 1 Case piece, 1 Case Flap piece, 1 Belt Loop piece, and 1 Strap piece.", sBodyText)
        ' Each "Repeat with interfaced" phrase means this item and the next cover both shells, and
        ' the following item joins the two shells.
        AppendListItem("Place the Case Flap piece on the Case piece, right sides together, matching notches. Stitch from notch to notch. Fold Case Flap out and press. Repeat with interfaced Case piece and interfaced Case Flap pieces.", sBodyText)
        AppendListItem("Fold Case along fold line, right sides together and raw edges even. Beginning at one notch, stitch around case to other notch. Turn right sides out and press. Repeat with interfaced Case piece.", sBodyText)
        AppendListItem("Slip completed Case into interfaced Case, right sides together and raw edges even. Stitch, leaving a small opening for turning. Turn right sides out and press. Slip stitch opening closed.", sBodyText)
        AppendListItem("Place 1 Belt Loop piece and 1 interfaced Belt Loop piece right sides together with raw edges even. Stitch all around, leaving a small opening for turning. Turn right sides out and press. Slip stitch opening closed.", sBodyText)
        ' "Repeat with remaining Belt Loop pieces" depends on the previous item's method, so the
        ' two must stay adjacent.
        AppendListItem("Repeat with remaining Belt Loop pieces. Repeat with Strap.", sBodyText)
        AppendListItem("Stitch Belt Loop to back of Case.", sBodyText)
        ' The closure gets the Loop section here, and the next item adds the matching Hook section
        ' to the Case, so the pair splits the tape across two consecutive items.
        AppendListItem("Stitch remaining Belt Loop to Flap to form closure. Stitch Loop section of Hook and Loop tape to closure.", sBodyText)
        AppendListItem("Stitch Hook section to Case.", sBodyText)
        ' The strap ends are attached last, after the Case, loops and closure items are already
        ' numbered.
        AppendListItem("Stitch each end of Strap to sides of Case.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub
End Module
