' Builds the cutting list for one accessory pattern as a series of bullet items added to a text
' buffer. The routine reads the style from udtStyleText.UStyle and picks the matching group of
' piece descriptions. It passes each description, in order, to AppendBulletItemArrow with the same
' "blue" argument, and every call works on the caller's sBodyText by reference.
' SetBulletListCounter runs before the items and CreateBulletList runs after them, so the three
' steps always follow that order on the same string.
Partial Module modGSPMCNumToCut


  ''' <summary>
  ''' sBodyText is ByRef, so every helper below works on the caller's own variable, and the caller
  ''' sees what they add once this returns. The style is not a parameter: it comes from the
  ''' module-level udtStyleText, which must already be set when this is called.
  ''' </summary>
  Friend Sub GetPMCAccessoriesNumToCut(ByRef sBodyText As String)

    ' Runs before any item is appended and takes sColSpan, which is declared outside this method.
    ' It receives sBodyText before the Select, so it sees the buffer exactly as the caller passed
    ' it in.
    SetBulletListCounter(sColSpan, sBodyText)

    ' Matching is on the exact style string, and letter case follows the file's Option Compare
    ' setting, which is Binary unless set otherwise. Only the first matching Case runs. A style
    ' that matches none, including an empty string, adds no items, but the calls before and after
    ' the Select still run with nothing appended between them.
    Select Case udtStyleText.UStyle
      'Accessories/PMC Only

      Case "Thumbed Mitts"
        ' Items are appended in the order these lines are written, so the list follows source
        ' order, and reordering the lines reorders the output.
        AppendBulletItemArrow("blue", "Mitt: Cut 4", sBodyText)

      Case "Sun Hat"
        AppendBulletItemArrow("blue", "Crown - Cut 1 in Fashion Fabric; Cut 1 in Lining", sBodyText)
        AppendBulletItemArrow("blue", "Brim - Cut 4 in Fashion Fabric; Cut 2 in Interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Band - Cut 1 in Fashion Fabric; Cut 1 in Lining; Cut 1 in Interfacing", sBodyText)

      Case "Rain Hat"
        AppendBulletItemArrow("blue", "Hood: Cut 1 in fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Band: Cut 1 in fashion fabric", sBodyText)

      Case "Winter Hat"
        AppendBulletItemArrow("blue", "Hat:" & "Cut 1 in Fashion Fabric with the Center Front on the fold", sBodyText)

      Case "Bonnet"
        AppendBulletItemArrow("blue", "Bonnet Back: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Bonnet: Cut 2", sBodyText)
        ' The SetUnitTextPositions result is joined into the item text before the append call, so
        ' the bullet is built in full first. The two numeric strings are passed to it as literals.
        AppendBulletItemArrow("blue", "Ribbon Ties: Cut 2 " & SetUnitTextPositions("12", "30") & "", sBodyText)

      Case "Booties"
        AppendBulletItemArrow("blue", "Booties Bottom - Cut 2 in Polar Fleece type fabric", sBodyText)
        AppendBulletItemArrow("blue", "Booties Top - Cut 2 on CF Fold in Polar Fleece type fabric", sBodyText)
        AppendBulletItemArrow("blue", "Elastic - 1/2 yd", sBodyText)

      ' Both style names share one Case, so a clutch and a purse produce the identical five-item
      ' list. Giving them different lists means splitting this Case and copying the lines.
      Case "Scalloped Clutch", "Scalloped Purse"
        AppendBulletItemArrow("blue", "Back and Flap: Cut 1 in fashion fabric; cut 1 in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Front: Cut 1 on fold in fashion fabric; cut 2 on fold in lining; cut 2 on fold in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Flap Facing: Cut 1 in fashion fabric; cut 1 in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Bag Base: Cut 1 on fold in fashion fabric; cut 1 in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Tab: Cut 2 in fashion fabric; cut 1 in interfacing", sBodyText)

      Case "Bow Top Bag"
        AppendBulletItemArrow("blue", "Bag Body: Cut 2 in fashion fabric; cut 2 in lining fabric; cut 2 in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Handle: Cut 2 in fashion fabric; cut 2 in interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Knot: Cut 2 in fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Bow: Cut 2 in fashion fabric", sBodyText)

      Case "Hand Warmer"
        AppendBulletItemArrow("blue", "Muff Body: Cut 2; cut 2 in warm lining; cut 2 in batting", sBodyText)
        AppendBulletItemArrow("blue", "Muff Pocket: Cut 1; cut 1 in lining", sBodyText)
        AppendBulletItemArrow("blue", "Muff Flap: Cut 2", sBodyText)
        ' Not every item is a cut count. Strap, notion and trim entries such as this one go
        ' through the same append call and appear in the list alongside the cut pieces.
        AppendBulletItemArrow("blue", "Hanging Strap: cut desired length from cording or ribbon trim", sBodyText)


      Case "Bottle Carrier"
        AppendBulletItemArrow("blue", "Bottle Carrier Bag: Cut 1 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)

      Case "Neck Tie"
        AppendBulletItemArrow("blue", "Wide End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Narrow End: Cut 1 of fashion fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Neck Tie Facings: Cut 1 each of fashion fabric", sBodyText)

      Case "Bow Tie"
        AppendBulletItemArrow("blue", "Bow Tie: Cut 4 in fashion fabric, 2 interfacing", sBodyText)

      Case "Tied Bow Tie"
        AppendBulletItemArrow("blue", "Tied Bow Tie: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Tied Bow Tie Knot: Cut 2 of fashion fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Tied Bow Tie Neck Bank: Cut 2 of fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "5 small snaps", sBodyText)

      Case "Cummerbund"
        AppendBulletItemArrow("blue", "Pleated Section: Cut 1 in fashion fabric, 1 interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Side Panels: Cut 2 in fashion fabric, 2 interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Tab, Belt, and Facing: Cut 1 each in fashion fabric, 1 each interfacing", sBodyText)

      Case "Locker Caddy"
        AppendBulletItemArrow("blue", "Locker Caddy: Cut 2 fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Locker Caddy Short Pocket: Cut 3 fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Locker Caddy Tall Pocket: Cut 1 fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Ribbon for hangers", sBodyText)


      Case "Chair Caddy"
        AppendBulletItemArrow("blue", "Caddy: Cut 2 of fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Large, Medium, and Small Pockets: Cut 2 each of fabric, 1 each of interfacing", sBodyText)

      Case "Laptop Case"
        AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in Lining, if desired", sBodyText)
        ' Lengths that depend on the finished bag are given here as instructions rather than
        ' figures, so nothing in this method computes a size.
        AppendBulletItemArrow("blue", "Shoulder Strap: Cut webbing for straps to the dimension printed on the pattern piece", sBodyText)
        AppendBulletItemArrow("blue", "Heavy Duty Zipper: length depends on finished length and width of bag", sBodyText)

      Case "Laptop Sleeve"
        AppendBulletItemArrow("blue", "Laptop Sleeve: Cut 2 of fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Right and Left Pockets: Cut 4 of fabric", sBodyText)
        AppendBulletItemArrow("blue", "Hook and Loop tape", sBodyText)

      Case "Gadget Case"
        AppendBulletItemArrow("blue", "Case Body: Cut 2 of fabric", sBodyText)
        AppendBulletItemArrow("blue", "Case Flap: Cut 2 of fabric, one of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Strap: Cut 2 of fabric, 2 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Small piece of Hook and Loop tape", sBodyText)

      Case "Phone/MP3 Case"
        AppendBulletItemArrow("blue", "MP3 Case: Cut 2 of fabric, 1 of interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)

      Case "Armband Case"
        AppendBulletItemArrow("blue", "Armband Case: Cut 2 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Facing: Cut 1; Cut 1 interfacing", sBodyText)
        AppendBulletItemArrow("blue", "Armband: Cut 1 on fold", sBodyText)

      Case "Laundry Bag"
        AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in lining", sBodyText)
        AppendBulletItemArrow("blue", "Drawstring: Cut 2 in Fashion Fabric; or can be purchased cord", sBodyText)

      Case "Yoga Mat Bag"
        AppendBulletItemArrow("blue", "Yoga Mat Bag - Cut 1 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Bag Bottom - Cut 1 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Bag Straps - Cut 1 in Fashion Fabric", sBodyText)

        'Accessories

      Case "Ruffle Tie"
        AppendBulletItemArrow("blue", "Ruffle: Cut 1 on fold in fashion fabric", sBodyText)
        AppendBulletItemArrow("blue", "Neck Tie: Cut 1 on fold in fashion fabric", sBodyText)

      Case "Bib"
        AppendBulletItemArrow("blue", "Bib - Cut 1 fashion Fabric and 1 in backing fabric", sBodyText)
        AppendBulletItemArrow("blue", "Velcro - one piece for neckline and two pieces for pocket", sBodyText)

      Case "Diaper/Diaper Cover"
        AppendBulletItemArrow("blue", "Diaper - Cut 2 in Fashion Fabric", sBodyText)
        AppendBulletItemArrow("blue", "Soaker Pad - as many layers as desired", sBodyText)
        ' This item joins literals and two SetUnitTextPositions results across several source
        ' lines. VB continues a statement implicitly after each &, so all of it is one string
        ' argument and becomes a single bullet, not three.
        AppendBulletItemArrow("blue", "Velcro - Cut 1 piece of velcro loop the width of the diaper front; " &
                                     "Cut 2 pieces of velcro hook " & SetUnitTextPositions("1", "2.5") & " long and 2 pieces of velcro hook " &
                                     SetUnitTextPositions("2", "5") & " long each.", sBodyText)

      Case "Diaper Bag"
        AppendBulletItemArrow("blue", "Bag Front/Back: Cut 4", sBodyText)
        AppendBulletItemArrow("blue", "Bag Side: Cut 4", sBodyText)
        AppendBulletItemArrow("blue", "Bag Bottom: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Bag Side Pockets - Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Strap - Cut 1 On Fold", sBodyText)

      Case "Diaper Stacker"
        AppendBulletItemArrow("blue", "Stacker Base - Cut 1", sBodyText)
        AppendBulletItemArrow("blue", "Stacker Body - Cut 1 on Fold", sBodyText)
        AppendBulletItemArrow("blue", "Stacker Top - Cut 2", sBodyText)

      Case "Disposal Cover"
        AppendBulletItemArrow("blue", "Disposal Cover - Cut 1", sBodyText)
        AppendBulletItemArrow("blue", "Ruffle - Cut 4", sBodyText)

      Case "Changing Pad"
        AppendBulletItemArrow("blue", "Changing Pad: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Changing Pad Pocket: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Handle: Cut 2", sBodyText)

      Case "Portable High Chair"
        AppendBulletItemArrow("blue", "Chair Top: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Chair Bottom: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Waist Tie: Cut 2 On Fold", sBodyText)
        AppendBulletItemArrow("blue", "Adjustable Strap: Cut 2", sBodyText)

      Case "Car Seat Cover"
        AppendBulletItemArrow("blue", "Car Seat Cover: Cut 2", sBodyText)
        AppendBulletItemArrow("blue", "Face Cover: Cut 2", sBodyText)

    End Select
    ' Runs after the Select whichever Case was taken, so it always follows the
    ' SetBulletListCounter call on the same sBodyText. An early Exit Sub inside a Case would skip
    ' it.
    CreateBulletList(sBodyText)

  End Sub

End Module
