Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Layout

Partial Module modGSPMBNumToCut

    ''' <summary>
    ''' Adds the number-to-cut bullets for the current accessory style. sBodyText is ByRef, so the
    ''' items added by the calls below reach the caller's string.
    ''' </summary>
    Friend Sub GetPMBAccessoriesNumToCut(ByRef sBodyText As String)

        ' Called once, before the Select Case. It runs for every style, even one that matches no
        ' Case and adds no items.
        SetBulletListCounter(sColSpan, sBodyText)

        ' The style name is compared with each literal Case string. A style renamed elsewhere must
        ' be renamed here too, including names with a slash such as "Phone/MP3 Case". There is no
        ' Case Else, so a style with no Case adds no items and leaves only what
        ' SetBulletListCounter wrote.
        Select Case udtStyleText.UStyle
            '*** Accessories ***
            Case "Bath Wrap"
                ' Each call adds one item after the previous one, so the order of calls inside a
                ' Case is the printed order. Every item in this procedure passes "blue"; another
                ' color on one item would set it apart from the rest of the list.
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Belt: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 2", sBodyText)
                ' The elastic length is a fixed phrase measured against the back width. No size or
                ' measurement is read or computed here, so every Bath Wrap prints the same "2 to 3
                ' in" range.
                AppendBulletItemArrow("blue", "3/4 in Elastic: Cut 2 to 3 in shorter than back width", sBodyText)

            ' String Case labels are matched against the whole style name under the module's
            ' Option Compare setting. With the default binary compare, "neck roll" would not match
            ' "Neck Roll", and a name with extra spaces matches nothing.
            Case "Neck Roll"
                AppendBulletItemArrow("blue", "Neck Roll: Cut 3 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 1 or 2, as desired, in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Fiberfill to stuff", sBodyText)
                AppendBulletItemArrow("blue", "", sBodyText)

            ' The second Neck Pillow item names a filling, not a cut piece. It still goes through
            ' the same bullet call as the cut lines, so supplies and pattern pieces look alike in
            ' the printed list.
            Case "Neck Pillow"
                AppendBulletItemArrow("blue", "Neck Pillow: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Fiberfill: enough to stuff pillow", sBodyText)

            ' Eye Mask gets one bullet for the piece. The counts for fashion fabric, lining and
            ' interfacing share that bullet, separated by commas, rather than each material having
            ' its own item.
            Case "Eye Mask"
                AppendBulletItemArrow("blue", "Mask: Cut 1 in fashion fabric, 1 lining, 1 interfacing", sBodyText)

            ' Bath Mitt gives counts of 2, 2 and 4 for fabric, lining and batting, then a binding
            ' item with no count. Its fourth bullet is a supply line only.
            Case "Bath Mitt"
                AppendBulletItemArrow("blue", "Bath Mitt: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Lining: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Batting: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Bias Binding", sBodyText)

            ' Turban has one cut piece followed by two notions, elastic and a button. The button
            ' count is part of the text, so a change to the quantity means editing the literal.
            Case "Turban"
                AppendBulletItemArrow("blue", "Turban: Cut 2 of fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Small length of Elastic", sBodyText)
                AppendBulletItemArrow("blue", "1 button", sBodyText)

            ' The glove counts (2, 2, 6, 4) are fixed per style. Nothing here scales them by size
            ' or by the number of fingers, so the fork count of 6 prints as written.
            Case "Evening Gloves"
                AppendBulletItemArrow("blue", "Gloves Base: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Thumb: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Fork: Cut 6", sBodyText)
                AppendBulletItemArrow("blue", "Cuff: Cut 4", sBodyText)

            ' Thumbed Mitts and Chapel Mitts each add a single item. Their cut instructions differ
            ' (4 pieces against 2 on fold), so they stay as separate Cases.
            Case "Thumbed Mitts"
                AppendBulletItemArrow("blue", "Mitt: Cut 4", sBodyText)

            Case "Chapel Mitts"
                AppendBulletItemArrow("blue", "Mitt: Cut 2 on fold", sBodyText)

            ' "Oval Veil" and "Pointed Veil" print the same single item but are separate Cases. An
            ' edit to one must be repeated in the other if they are to stay alike.
            Case "Oval Veil"
                AppendBulletItemArrow("blue", "Veil: Cut 1 on fold", sBodyText)

            Case "Pointed Veil"
                AppendBulletItemArrow("blue", "Veil: Cut 1 on fold", sBodyText)

            ' Each hat item puts the fashion-fabric count first and then the lining and
            ' interfacing counts, separated by semicolons. Brimmed Hat prints three such items.
            Case "Brimmed Hat"
                AppendBulletItemArrow("blue", "Crown: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Brim: Cut 2; Cut 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Crown Side: Cut 1; Cut 1 lining; Cut 1 interfacing", sBodyText)

            ' Shaped Hat repeats Brimmed Hat's Crown line word for word, but its Brim count is 4
            ' rather than 2 and its third piece is a Band. The two styles therefore cannot share
            ' one comma-separated Case the way the scalloped bags do.
            Case "Shaped Hat"
                AppendBulletItemArrow("blue", "Crown: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Brim: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Band: Cut 1; Cut 1 lining; Cut 1 interfacing", sBodyText)

            ' Sun Hat has the same counts as Shaped Hat (Crown 1/1, Brim 4/2, Band 1/1/1) but with
            ' the materials spelled out. A count changed in one of these Cases is not picked up by
            ' the other.
            Case "Sun Hat"
                AppendBulletItemArrow("blue", "Crown: Cut 1 in Fashion Fabric; Cut 1 in Lining", sBodyText)
                AppendBulletItemArrow("blue", "Brim: Cut 4 in Fashion Fabric; Cut 2 in Interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Band: Cut 1 in Fashion Fabric; Cut 1 in Lining; Cut 1 in Interfacing", sBodyText)

            ' Rain Hat adds two fashion-fabric pieces and no lining or interfacing items.
            Case "Rain Hat"
                AppendBulletItemArrow("blue", "Hood: Cut 1 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Band: Cut 1 in fashion fabric", sBodyText)


            ' The fold placement for Winter Hat, with the Center Front on the fold, is carried
            ' only in the item text. The code takes no fold flag, so the instruction reaches the
            ' reader only through these words.
            Case "Winter Hat"
                AppendBulletItemArrow("blue", "Hat:Cut 1 in fashion fabric with the Center Front on the fold", sBodyText)
                AppendBulletItemArrow("blue", "Hat Band:Cut 1 in fashion fabric with the Center Front on the fold", sBodyText)
                AppendBulletItemArrow("blue", "Tie Ends:Cut 2 in fashion fabric", sBodyText)

            ' The clutch and the purse print the same six items, so any change to this list
            ' changes both styles.
            Case "Scalloped Clutch", "Scalloped Purse"
                AppendBulletItemArrow("blue", "Upper Tier: Cut 2 in fashion fabric; cut 2 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Middle Tier: Cut 2 in fashion fabric; cut 2 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Lower Tier: Cut 2 in fashion fabric; cut 2 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Coin Purse: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Lining: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 1 in fashion fabric", sBodyText)

            ' Gathered Clutch prints four items. Three of them list fabric, lining and interfacing
            ' counts; the Top Band lists 4 fabric and 2 interfacing with no lining.
            Case "Gathered Clutch"   '*** 01/06/2010
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in fashion fabric; cut 2 in lining; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in fashion fabric; cut 1 in lining; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Side: Cut 2 in fashion fabric, cut 2 in lining; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Top Band: Cut 4 in fashion fabric; cut 2 in interfacing", sBodyText)

            Case "Clam Shell Purse"
                ' Whether interfacing is cut depends on the material, and that condition lives
                ' only in this text; the code does not decide it.
                AppendBulletItemArrow("blue", "Clam Shell Purse: Cut 2 in fashion fabric; cut 2 in lining; cut 2 in interfacing if not using leather or vinyl", sBodyText)

            ' Bow Top Bag interfaces only the body and the handle. The knot and bow items give
            ' fashion-fabric counts alone.
            Case "Bow Top Bag"
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in fashion fabric; cut 2 in lining fabric; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Handle: Cut 2 in fashion fabric; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Knot: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bow: Cut 2 in fashion fabric", sBodyText)

            ' Ruffle Bag appends six fixed items and then one whose text is built at run time.
            ' Only that last button-loop line depends on what SetUnitTextPositions returns.
            Case "Ruffle Bag"
                AppendBulletItemArrow("blue", "Bag Front: Cut 1 on fold in fashion fabric; cut 1 in lining; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Back: Cut 1 on fold in fashion fabric; cut 1 in lining; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Base: Cut 1 on fold in fashion fabric; cut 1 in lining; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Band: Cut 1 in fashion fabric; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Handle: Cut 1 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Ruffle: Cut 1 on fold in fashion fabric", sBodyText)
                ' SetUnitTextPositions always gets the same size as two figures, and the second is
                ' about 2.5 times the first (1 gives 2.5, 3 gives 7.5). When a length changes,
                ' change both figures together, or the two will disagree.
                AppendBulletItemArrow("blue", "Button Loops: Cut 1 bias strip " & SetUnitTextPositions("1", "2.5") & " X " & SetUnitTextPositions("3", "7.5") & "", sBodyText)

            ' "(Optional)" is only a label. The Ruffle item is appended for every Reticule, and
            ' the code has no option that adds it or leaves it out.
            Case "Reticule"
                AppendBulletItemArrow("blue", "Barrel Reticule: Cut 4; cut 4 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle (Optional): Cut 2", sBodyText)

            ' Hand Warmer lists three cut pieces with counts. The hanging strap has no count
            ' because its length is left to the sewer's choice of cording or trim.
            Case "Hand Warmer"
                AppendBulletItemArrow("blue", "Muff Body: Cut 2; cut 2 in warm lining; cut 2 in batting", sBodyText)
                AppendBulletItemArrow("blue", "Muff Pocket: Cut 1; cut 1 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Muff Flap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Hanging Strap: cut desired length from cording or ribbon trim", sBodyText)

            ' Garment Bag puts its four cut items first (4, 4, 2, 2 pieces) and then two supply
            ' lines, a zipper and optional ribbon, keeping supplies at the end of the list.
            Case "Garment Bag"
                AppendBulletItemArrow("blue", "Garment Bag Lower Front and Back: Cut 4 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Upper Front and Back: Cut 4 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Top: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Side: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Long Zipper", sBodyText)
                AppendBulletItemArrow("blue", "Short piece of Ribbon, if desired", sBodyText)

            ' Same three-item layout as "Yoga Mat Bag", differing only in the first label. The two
            ' are separate Cases, so an edit to one does not reach the other.
            Case "Bottle Carrier"
                AppendBulletItemArrow("blue", "Bottle Carrier Bag: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)

            ' Neck Tie gives each end one fabric piece and one interfacing piece. The facings item
            ' gives fabric only, as one piece each.
            Case "Neck Tie"
                AppendBulletItemArrow("blue", "Wide End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Narrow End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Neck Tie Facings: Cut 1 each of fashion fabric", sBodyText)

            ' "Bow Tie" does not catch "Tied Bow Tie", because each Case compares the whole string
            ' and not a part of it. The two styles therefore print different lists.
            Case "Bow Tie"
                AppendBulletItemArrow("blue", "Bow Tie: Cut 4 in fashion fabric, 2 interfacing", sBodyText)

            ' Tied Bow Tie ends with a snap count after its three cut pieces. That "5" is literal
            ' text, not a computed value.
            Case "Tied Bow Tie"
                AppendBulletItemArrow("blue", "Tied Bow Tie: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Tied Bow Tie Knot: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Tied Bow Tie Neck Bank: Cut 2 of fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "5 small snaps", sBodyText)

            ' Cummerbund's last item covers three pieces in one bullet ("1 each"). A change to one
            ' of those pieces alone means splitting the item.
            Case "Cummerbund"
                AppendBulletItemArrow("blue", "Pleated Section: Cut 1 in fashion fabric, 1 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Side Panels: Cut 2 in fashion fabric, 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Tab, Belt, and Facing: Cut 1 each in fashion fabric, 1 each interfacing", sBodyText)

                '*** 02/18/2010
            Case "Locker Caddy"
                ' Locker Caddy's pocket counts differ: 3 short pockets and 1 tall. Ribbon is
                ' listed last, as a supply with no count.
                AppendBulletItemArrow("blue", "Locker Caddy: Cut 2 fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Locker Caddy Short Pocket: Cut 3 fashion fabric", sBodyText)   '*** 03/03/10
                AppendBulletItemArrow("blue", "Locker Caddy Tall Pocket: Cut 1 fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Ribbon for hangers", sBodyText)

            ' Chair Caddy covers three pocket sizes in one bullet with "2 each" of fabric. Three
            ' sizes times 2 gives 6 pocket pieces in fabric and 3 in interfacing.
            Case "Chair Caddy"      '*** 02/19/2010
                AppendBulletItemArrow("blue", "Caddy: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Large, Medium, and Small Pockets: Cut 2 each of fabric, 1 each of interfacing", sBodyText)


            Case "Laptop Case"      '*** 09/25/2011
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in Lining, if desired", sBodyText)
                ' No count is given here. The strap length comes from the printed pattern piece,
                ' not from this procedure.
                AppendBulletItemArrow("blue", "Shoulder Strap: Cut webbing for straps to the dimension printed on the pattern piece", sBodyText)
                ' Zipper length is likewise left to the sewer; nothing here derives it from the
                ' bag's size.
                AppendBulletItemArrow("blue", "Heavy Duty Zipper: length depends on finished length and width of bag", sBodyText)

            ' Laptop Sleeve's pocket count of 4 covers both the right and the left pockets
            ' together. The hook and loop tape is a supply line with no count.
            Case "Laptop Sleeve"    '*** 09/25/2011
                AppendBulletItemArrow("blue", "Laptop Sleeve: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Right and Left Pockets: Cut 4 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Hook and Loop tape", sBodyText)

            ' Gadget Case puts its four cut pieces before the fastener line. Here the belt loop
            ' and strap pair fabric and interfacing counts 2/1 and 4/2.
            Case "Gadget Case"      '*** 10/24/2011
                AppendBulletItemArrow("blue", "Case Body: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Case Flap: Cut 2 of fabric, one of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 4 of fabric, 2 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Small piece of Hook and Loop tape", sBodyText)

            ' The item label reads "MP3 Case" while the Case string is "Phone/MP3 Case". Only the
            ' Case string has to match the style name; the label is free text.
            Case "Phone/MP3 Case"
                AppendBulletItemArrow("blue", "MP3 Case: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)

            ' Armband Case ends with a piece cut on the fold. Its Facing item pairs one fabric
            ' piece with one interfacing piece.
            Case "Armband Case"     '*** 11/13/2011
                AppendBulletItemArrow("blue", "Armband Case: Cut 2 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Facing: Cut 1; Cut 1 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Armband: Cut 1 on fold", sBodyText)


            ' The Laundry Bag drawstring item names two sources, cut fabric or bought cord. The
            ' code does not choose between them, and the text carries both.
            Case "Laundry Bag"    '*** 08/23/2012
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Drawstring: Cut 2 in Fashion Fabric; or can be purchased cord", sBodyText)

            ' Formal Vest's second item uses the same "1 each" wording as the Cummerbund line. The
            ' two are still separate literals, so one can be edited without the other.
            Case "Formal Vest"      '*** 08/24/2012
                AppendBulletItemArrow("blue", "Vest: Cut 2 in fashion fabric, 2 in lining, 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Tab and Belt: Cut 1 each in fashion fabric, 1 each interfacing", sBodyText)

            Case "Yoga Mat Bag"
                AppendBulletItemArrow("blue", "Yoga Mat Bag: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)

            ' Both Ruffle Tie pieces are cut on the fold. The list has no lining or interfacing
            ' items.
            Case "Ruffle Tie"
                AppendBulletItemArrow("blue", "Ruffle: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Neck Tie: Cut 1 on fold in fashion fabric", sBodyText)

            Case "Bonnet"       '*** 09/16/2013
                AppendBulletItemArrow("blue", "Bonnet Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Bonnet: Cut 2", sBodyText)
                ' 12 pairs with 30 (12 times 2.5), in line with the other SetUnitTextPositions
                ' calls.
                AppendBulletItemArrow("blue", "Ribbon Ties: Cut 2 " & SetUnitTextPositions("12", "30") & "", sBodyText)

            ' The Booties elastic amount is plain text and is not passed through
            ' SetUnitTextPositions. It prints exactly as written, unlike the ribbon and bias tape
            ' lengths built for Bonnet and Bib.
            Case "Booties"      '*** 10/29/2013
                AppendBulletItemArrow("blue", "Booties Bottom: Cut 2 in Polar Fleece type fabric", sBodyText)
                AppendBulletItemArrow("blue", "Booties Top: Cut 2 on CF Fold in Polar Fleece type fabric", sBodyText)
                AppendBulletItemArrow("blue", "Elastic: 1/2 yd", sBodyText)

            Case "Bib"      '*** 11/22/2013
                AppendBulletItemArrow("blue", "Bib: Cut 2", sBodyText)
                ' Here 15 pairs with 38, since 15 times 2.5 is 37.5, rounded up. This follows the
                ' same pairing rule as the button-loop strip.
                AppendBulletItemArrow("blue", "Double Fold Bias Tape: Cut " & SetUnitTextPositions("15", "38") & " for Neck and Ties", sBodyText)

            Case "Diaper/Diaper Cover"      '*** 01/05/2014
                AppendBulletItemArrow("blue", "Diaper: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Soaker Pad: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "", sBodyText)

            ' Diaper Bag prints five items. The bag pieces give counts of 4, 4, 2 and 2, and the
            ' strap is cut once on the fold.
            Case "Diaper Bag"
                AppendBulletItemArrow("blue", "Bag Front/Back: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Bag Side: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Bag Side Pockets: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 1 On Fold", sBodyText)

            ' Diaper Stacker uses the fold only for the body. The base is cut once and the top
            ' twice.
            Case "Diaper Stacker"   '*** 01/07/2014
                AppendBulletItemArrow("blue", "Stacker Base: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Stacker Body: Cut 1 on Fold", sBodyText)
                AppendBulletItemArrow("blue", "Stacker Top: Cut 2", sBodyText)

            ' Disposal Cover prints two items, and the ruffle count of 3 is fixed text.
            Case "Disposal Cover"
                AppendBulletItemArrow("blue", "Disposal Cover: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle: Cut 3", sBodyText)

            ' Changing Pad gives a count of 2 for each of its three pieces.
            Case "Changing Pad"
                AppendBulletItemArrow("blue", "Changing Pad: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Changing Pad Pocket: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Handle: Cut 2", sBodyText)

            ' Portable High Chair cuts its waist tie on the fold. The other three items are plain
            ' "Cut 2" lines.
            Case "Portable High Chair"  '*** 10/20/2014
                AppendBulletItemArrow("blue", "Chair Top: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Chair Bottom: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Waist Tie: Cut 2 On Fold", sBodyText)
                AppendBulletItemArrow("blue", "Adjustable Strap: Cut 2", sBodyText)

            ' A new style goes in as another Case before End Select. Case order matters only when
            ' two Cases share a string, because Select Case runs just the first match and any
            ' later Case with the same string would never run.
            Case "Car Seat Cover"  '*** 10/27/2014
                AppendBulletItemArrow("blue", "Car Seat Cover: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Face Cover: Cut 2", sBodyText)

        End Select

    End Sub

End Module
