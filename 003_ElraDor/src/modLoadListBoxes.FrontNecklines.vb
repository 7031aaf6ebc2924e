' Fills the front-neckline list with the names allowed for the current garment, then restores the
' stored front neckline as the selection. It reads shared style, garment-type and release-mode
' state, and changes only lstFNeckStyles. The work runs in a fixed order. First the list is
' cleared. Next a base set is added, chosen by the yoke flags or by the style name. Then an extra
' group is appended when the license check or non-release mode allows it, and last the selection
' is set. Yoke styles and four named styles leave early, so they never receive the extra group.
' The style records, garment type and release flag must be set before the call, because nothing
' here assigns them.
Imports System.Reflection
Imports DevExpress.XtraEditors

Partial Module modLoadListBoxes
    ''' <summary>
    ''' Takes no arguments and returns nothing; its only output is the contents and selection of
    ''' lstFNeckStyles. It reads udtStyle.FYoke, udtStyle.YokeSeam, udtStyleText.UStyle,
    ''' udtStyleText.FNeckline, giGarmentType and gbReleaseMode, so calling it again after any of
    ''' these change rebuilds the list to match. Any exception is passed to GeneralError rather than
    ''' raised to the caller.
    ''' </summary>
    Friend Sub LoadFrontNecklinesListBox()
        ' THIS ROUTINE WILL LOAD THE APPROPRIATE NECKLINE OF NECKLINE STYLES
        ' FOR THE CHOSEN GARMENT STYLES.

        Dim iImageIndex As Integer = 6


        ' Every entry below is added with the same image index, the value 6 held in iImageIndex,
        ' so changing that one value changes the picture for the whole list. The list is cleared
        ' first inside the Try, so a repeat call never stacks a second copy of the names.
        Try

#Region "Standard Model"

            ' *************************************************************************************
            'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A STANDARD SWEATER STYLE
            ' *************************************************************************************
            lstFNeckStyles.Items.Clear()

            ' When the front has a yoke, the style name is ignored and the seam value alone
            ' decides the list.
            If udtStyle.FYoke Then
                ' Only seam values 2 and 3 have their own lists. Every other value, including 0 or
                ' a negative number, takes the ten-entry Case Else list.
                Select Case udtStyle.YokeSeam
                    ' Seam 3 gives the shortest yoke list: three names and no vee shapes.
                    Case 3
                        lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                        lstFNeckStyles.Items.Add("Crew", iImageIndex)
                        lstFNeckStyles.Items.Add("Boat", iImageIndex)

                    ' Seam 2 gives seven entries: the three seam-3 names plus Jeweled Vee,
                    ' Straight Vee, Curved Vee and Vee Boat, placed between them.
                    Case 2
                        lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                        lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Crew", iImageIndex)
                        lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Boat", iImageIndex)
                        lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)

                    ' Any other seam value gives ten entries, adding Scoop, Sweetheart and Square
                    ' to the seam-2 set.
                    Case Else
                        lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                        lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Crew", iImageIndex)
                        lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Boat", iImageIndex)
                        lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                        lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Square", iImageIndex)
                End Select

                ' Returning here skips the style-name lists, the licensed group and the selection
                ' line at the end of the Try. A yoke garment therefore ends with only its seam
                ' list, and this routine does not set FNeckline as its selection.
                Return
            End If

            ' Without a yoke the list depends on the style name. Several names can share one Case.
            ' A name that matches none of the listed strings falls to the Case Else list, which is
            ' the longest. The same names in the same order must also appear in the licensed
            ' Select below, or a style would get a different licensed group.
            Select Case udtStyleText.UStyle

                ' Side Placket gets 25 fixed entries, and none of them depends on the garment
                ' type. It has no Draped, Cowl, Pleated, Shirred or Vee Front.
                Case "Side Placket"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    ' Lapel is offered by Side Placket alone; no other case adds it.
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Sleeveless has 29 possible entries. Worked example: a top gets all 29. A
                ' jumpsuit loses Draped, Surplice, Band, Cowl and Vee Front, leaving 24. Any other
                ' garment type loses only Vee Front, leaving 28.
                Case "Sleeveless"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    ' Each jumpsuit-excluded name is tested on its own line, so leaving one out
                    ' does not shift the order of the rest.
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    ' Cowl is offered only by Sleeveless, Tee Shirt/Sweatshirt and the fallback
                    ' list, and in each case only when the garment is not a jumpsuit.
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Cowl", iImageIndex)
                    ' Pleated and Shirred are unconditional, so a jumpsuit still gets them even
                    ' though the names just before are withheld.
                    lstFNeckStyles.Items.Add("Pleated", iImageIndex)
                    lstFNeckStyles.Items.Add("Shirred", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    ' Vee Front needs the garment type to equal gtTop exactly. This is a stricter
                    ' test than the jumpsuit checks, so garment types other than top and jumpsuit
                    ' get the draped names but not Vee Front.
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Tee Shirt and Sweatshirt share one list of up to 27 names. It is the Sleeveless
                ' list without Funnel and Built Up, with the same jumpsuit and top checks.
                Case "Tee Shirt", "Sweatshirt"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Cowl", iImageIndex)
                    lstFNeckStyles.Items.Add("Pleated", iImageIndex)
                    lstFNeckStyles.Items.Add("Shirred", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    ' As in Sleeveless, only a top receives Vee Front here.
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Peplum has up to 27 names. It withholds only Surplice from jumpsuits and has no
                ' Draped, Band, Cowl or Vee Front; Straight and Sabrina appear only for tops.
                Case "Peplum"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    ' For a top, Straight and Sabrina are inserted between Surplice and Pleated.
                    ' Worked example: a top gets 27 entries, a jumpsuit loses Surplice, Straight
                    ' and Sabrina for 24, and any other type keeps Surplice for 25.
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Straight", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Sabrina", iImageIndex)
                    lstFNeckStyles.Items.Add("Pleated", iImageIndex)
                    lstFNeckStyles.Items.Add("Shirred", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Tie Front gets 21 fixed entries, none conditional. Its list stops at Taj, with
                ' no Diagonal.
                Case "Tie Front"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)

                ' These five style names share one list of up to 21 entries. Compared with
                ' Sleeveless it drops Boat, Vee Boat, Funnel, Built Up, Draped, Cowl, Pleated and
                ' Shirred. Worked example: a top gets all 21, a jumpsuit loses Surplice, Band and
                ' Vee Front for 18, and any other type gets 20.
                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Pinafore Vest gets 14 fixed entries. Unlike Classic Vest it has no Built Up,
                ' Shelley, Sally, Horseshoe or Shawl.
                Case "Pinafore Vest"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)

                ' Classic Vest gets 19 fixed entries. Both vest cases leave out Boat while keeping
                ' Vee Boat, and neither tests the garment type.
                Case "Classic Vest"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)


                ' Tank has up to 26 entries. A top gets all 26. A jumpsuit loses Draped, Surplice,
                ' Band and Vee Front for 22. Other types lose only Vee Front for 25.
                Case "Tank"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Puzzle lists the same three names as the seam-3 yoke list, in the same order.
                Case "Puzzle"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)

                ' Sundress is the shortest list, with two entries. Both it and Puzzle skip the
                ' licensed group further down.
                Case "Sundress"
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    ' Straight is unconditional here, unlike in Peplum, where it needs a top.
                    lstFNeckStyles.Items.Add("Straight", iImageIndex)

                ' Halter has up to 19 entries, with no Funnel, Built Up, Shelley, Sally or Shawl.
                ' Surplice is withheld from jumpsuits and Vee Front is shown only for tops, so a
                ' jumpsuit halter has 17, a top 19, and other types 18.
                Case "Halter"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Dolman, Kimono and Jumper share a list of up to 25 entries. It is the Tank list
                ' without Draped, with the same jumpsuit checks on Surplice and Band and the same
                ' top check on Vee Front.
                Case "Dolman", "Kimono", "Jumper"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Raglan has up to 11 entries, with no Jeweled Vee, Boat or Vee Boat. Its only
                ' conditional name is Vee Front, which needs a top.
                Case "Raglan"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)

                ' Strapped offers four names and none of Jewel, Jeweled Vee or Crew.
                Case "Strapped"
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)

                ' Ribbing Inset gets 20 fixed entries ending at Taj, with no Shawl and nothing
                ' tied to the garment type.
                Case "Ribbing Inset"
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)

                ' The fallback list is the longest, with up to 31 entries, and it is the only one
                ' holding both Sabrina and Straight unconditionally. Worked example: a top keeps
                ' all 31, a jumpsuit drops Draped, Surplice, Band, Cowl and Vee Front for 26, and
                ' any other type drops only Vee Front for 30.
                Case Else
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Band", iImageIndex)
                    If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Cowl", iImageIndex)
                    ' Sabrina comes before Straight here, the reverse of the Peplum order.
                    lstFNeckStyles.Items.Add("Sabrina", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight", iImageIndex)
                    lstFNeckStyles.Items.Add("Pleated", iImageIndex)
                    lstFNeckStyles.Items.Add("Shirred", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    If giGarmentType = gtTop Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)
            End Select

#End Region

#Region "License Controlled Model"
            ' *************************************************************************************
            'THIS SECTION UPDATES THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
            ' *************************************************************************************

            ' *************************************************************************************
            '  Adding the licensed respective model garment styles.
            ' *************************************************************************************
            Select Case udtStyleText.UStyle

                ' This second Select appends to the list built above without clearing it, so
                ' licensed names always follow the standard ones. Both vest styles share one group
                ' of 19 names.
                Case "Pinafore Vest", "Classic Vest"
                    ' Visual Basic's Or evaluates both operands, so IsLicensed is called on every
                    ' pass. It still runs when gbReleaseMode is False, where the group is added
                    ' whatever the license result.
                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' *************************************************************************************
                        'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
                        ' *************************************************************************************
                        lstFNeckStyles.Items.Add("Bell", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Shelley", iImageIndex)
                        lstFNeckStyles.Items.Add("Diagonal Keyhole", iImageIndex)
                        lstFNeckStyles.Items.Add("Double Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Heart", iImageIndex)
                        lstFNeckStyles.Items.Add("Inverted Triangle", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Open Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Oval", iImageIndex)
                        lstFNeckStyles.Items.Add("Petal", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Up Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Rounded Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Scalloped", iImageIndex)
                        lstFNeckStyles.Items.Add("Star", iImageIndex)
                        lstFNeckStyles.Items.Add("Teardrop", iImageIndex)

                    End If

                ' Tie Front gets 18 licensed names, which is the vest group without Diagonal
                ' Keyhole. Worked example: a licensed tie front shows its 21 standard names
                ' followed by these 18, 39 in all.
                Case "Tie Front"
                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' *************************************************************************************
                        'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
                        ' *************************************************************************************
                        lstFNeckStyles.Items.Add("Bell", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Shelley", iImageIndex)
                        lstFNeckStyles.Items.Add("Double Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Heart", iImageIndex)
                        lstFNeckStyles.Items.Add("Inverted Triangle", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Open Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Oval", iImageIndex)
                        lstFNeckStyles.Items.Add("Petal", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Up Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Rounded Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Scalloped", iImageIndex)
                        lstFNeckStyles.Items.Add("Star", iImageIndex)
                        lstFNeckStyles.Items.Add("Teardrop", iImageIndex)

                    End If

                ' Halter's 19 licensed names replace Curved Shelley from the vest group with
                ' Plunge, keeping the count the same.
                Case "Halter"
                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' *************************************************************************************
                        'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
                        ' *************************************************************************************
                        lstFNeckStyles.Items.Add("Bell", iImageIndex)
                        lstFNeckStyles.Items.Add("Diagonal Keyhole", iImageIndex)
                        lstFNeckStyles.Items.Add("Double Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Heart", iImageIndex)
                        lstFNeckStyles.Items.Add("Inverted Triangle", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Open Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Oval", iImageIndex)
                        lstFNeckStyles.Items.Add("Petal", iImageIndex)
                        ' Plunge appears only in the Halter group and the fallback group.
                        lstFNeckStyles.Items.Add("Plunge", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Up Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Rounded Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Scalloped", iImageIndex)
                        lstFNeckStyles.Items.Add("Star", iImageIndex)
                        lstFNeckStyles.Items.Add("Teardrop", iImageIndex)

                    End If

                ' Ribbing Inset gets 19 licensed names: no Diagonal Keyhole, but Tunic at the end.
                Case "Ribbing Inset"
                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' *************************************************************************************
                        'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
                        ' *************************************************************************************
                        lstFNeckStyles.Items.Add("Bell", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Shelley", iImageIndex)
                        lstFNeckStyles.Items.Add("Double Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Heart", iImageIndex)
                        lstFNeckStyles.Items.Add("Inverted Triangle", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Open Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Oval", iImageIndex)
                        lstFNeckStyles.Items.Add("Petal", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Up Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Rounded Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Scalloped", iImageIndex)
                        lstFNeckStyles.Items.Add("Star", iImageIndex)
                        lstFNeckStyles.Items.Add("Teardrop", iImageIndex)
                        ' Tunic appears only here and in the fallback group.
                        lstFNeckStyles.Items.Add("Tunic", iImageIndex)

                    End If
                ' These four styles get no licensed names, whatever the license state or release
                ' mode.
                Case "Raglan", "Strapped", "Sundress", "Puzzle"

                    ' The selection is set here because the Exit Try below jumps past the shared
                    ' selection line at the end of the Try.
                    lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
                    ' Exit Try continues after End Try, which here is the end of the routine, so
                    ' the Catch is not entered.
                    Exit Try

                ' Every other non-yoke style gets the full group of 21 names, including Side
                ' Placket, Sleeveless, Tank and the fallback styles. Worked example: a sleeveless
                ' jumpsuit with the license present shows 24 standard plus 21 licensed names, 45
                ' entries. In release mode without the license, these styles keep only their
                ' standard names.
                Case Else
                    If IsLicensed("PMB010-B") Or Not gbReleaseMode Then
                        ' *************************************************************************************
                        'THIS SECTION LOADS THE NECKLINE STYLE LIST BOX USING A LICENSE CONTROLLED MODEL
                        ' *************************************************************************************
                        lstFNeckStyles.Items.Add("Bell", iImageIndex)
                        lstFNeckStyles.Items.Add("Curved Shelley", iImageIndex)
                        lstFNeckStyles.Items.Add("Diagonal Keyhole", iImageIndex)
                        lstFNeckStyles.Items.Add("Double Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Heart", iImageIndex)
                        lstFNeckStyles.Items.Add("Inverted Triangle", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Scoop", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Notched Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Open Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Oval", iImageIndex)
                        lstFNeckStyles.Items.Add("Petal", iImageIndex)
                        lstFNeckStyles.Items.Add("Plunge", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Up Vee", iImageIndex)
                        lstFNeckStyles.Items.Add("Pointed Sweetheart", iImageIndex)
                        lstFNeckStyles.Items.Add("Rounded Square", iImageIndex)
                        lstFNeckStyles.Items.Add("Scalloped", iImageIndex)
                        lstFNeckStyles.Items.Add("Star", iImageIndex)
                        lstFNeckStyles.Items.Add("Teardrop", iImageIndex)
                        lstFNeckStyles.Items.Add("Tunic", iImageIndex)

                    End If


            End Select
#End Region

            ' Setting the selection only after both sections have run lets a stored neckline from
            ' the licensed group be matched as well as a standard one. The yoke path and the four
            ' early-exit styles never reach this line.
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

        Catch ex As Exception
            'Handles exceptions that may occur during the execution of the method
            Dim strMethodName As String = MethodBase.GetCurrentMethod.Name
            ' The method name comes from reflection at run time, so GeneralError receives this
            ' routine's name. The list keeps whatever entries were added before the exception.
            GeneralError(strMethodName, ex)
        End Try

    End Sub
End Module
