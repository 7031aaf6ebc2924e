Partial Module modLoadListBoxes
    ''' <summary>
    ''' Rebuilds lstFNeckStyles from udtStyle, then reselects the saved front neckline by its text.
    ''' The inset panel is tested before the dart style, so an InsetPanel of 2 decides the list
    ''' whatever FDarts holds. Each branch builds its whole list itself and nothing is shared
    ''' between branches, so adding or renaming a style means editing every branch that should offer
    ''' it.
    ''' </summary>
    Friend Sub LoadFrontNecklinesByDartStyles()
        ' Every entry is added with this same image index, so all rows share one image, and
        ' changing the value changes them all.
        Const icSkinImage As Integer = 6

        ' Any exception goes to GeneralError. Each branch clears the list before adding, so a
        ' failure part way through leaves a partly filled list and skips the reselection at the
        ' end.
        Try
            ' The method reads udtStyle, udtStyleText and giGarmentType but assigns none of them;
            ' its only effect is on the items and selection of lstFNeckStyles. Only the value 2 is
            ' tested here. An InsetPanel of 0, 1, 3 or any other number goes to Case Else, where
            ' FDarts alone picks the list. For example, InsetPanel 1 with FDarts 7 gives the
            ' six-item style 7 list.
            Select Case udtStyle.InsetPanel
                ' The inset panel list has no licensed extras and no Crew, Horseshoe or Straight.
                ' It is the same for every garment type.
                Case 2
                    ' Cleared first so that entries left from an earlier call, made under another
                    ' inset panel or dart style, do not remain.
                    lstFNeckStyles.Items.Clear()
                    ' The inset panel list holds 22 entries in a fixed order. This branch has no
                    ' garment type test and no licence test, so gtJacket and gtJumpsuit get the
                    ' same list. Sabrina, which styles 3 and 5 offer outside jackets, is also
                    ' absent here.
                    lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                    lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                    lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                    lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                    lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                    ' Boat and Vee Boat are offered here and under dart styles 3, 5, 9, 10, 14 and
                    ' 15, but not under 4, 8 or 13. A Boat neckline saved under one of the first
                    ' group finds no item to select once the dart style is 4, 8 or 13.
                    lstFNeckStyles.Items.Add("Boat", icSkinImage)
                    lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                    lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                    lstFNeckStyles.Items.Add("Square", icSkinImage)
                    ' Funnel follows the same pattern as Boat and Vee Boat. It is offered only
                    ' here and under styles 3, 5, 9, 10, 14 and 15, and it is absent from the
                    ' style 4, 8 and 13 lists and from the two short lists.
                    lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                    ' Built Up is offered here but not under dart styles 6, 7, 8, 14 or 15.
                    lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                    lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                    ' Sally sits right after Shelley, at index 12, as it does in the style 10
                    ' list. In the lists for styles 3, 4, 5, 8, 9, 13, 14 and 15 it comes after
                    ' Diagonal instead.
                    lstFNeckStyles.Items.Add("Sally", icSkinImage)
                    lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                    ' In every list that has them, Triangle, Keyhole and Diamond follow in this
                    ' order. Styles 6, 7, 14 and 15 have none of the three.
                    lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                    lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                    lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                    lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                    lstFNeckStyles.Items.Add("Band", icSkinImage)
                    lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                    lstFNeckStyles.Items.Add("Taj", icSkinImage)
                    ' Diagonal is the last of the 22 entries, at index 21. Nothing is appended
                    ' after it, because the inset panel list has no licensed part.
                    lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                ' Reached for every InsetPanel value except 2. From here on the garment type and
                ' the licence test can change the list's length and indexes, which cannot happen
                ' in the inset panel branch.
                Case Else

                    ' Only the dart styles listed below get a hand-built list. Any other FDarts
                    ' value falls through to LoadFrontNecklinesListBox.
                    Select Case udtStyle.FDarts
                        ' Dart style 7 offers six styles, including Horseshoe, and no licensed
                        ' extras.
                        Case 7
                            ' Each call under style 7 builds the same six items, with Jewel at
                            ' index 0 and Horseshoe at index 5, because this branch has no garment
                            ' type or licence test. A saved Crew neckline finds no item here,
                            ' although styles 3, 4, 5, 8, 9, 10, 13, 14 and 15 all offer Crew.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            ' Apart from Horseshoe, each of these six is also in every other list
                            ' built in this method except the style 6 list, which keeps only Jewel
                            ' and Scoop.
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Horseshoe", icSkinImage)
                        ' Styles 3 and 5 share the largest list. Apart from style 7, it is the
                        ' only one with Horseshoe, and the only one that tests for garment type 4.
                        Case 3, 5
                            ' The first 20 entries, Jewel through Band, are added whatever the
                            ' garment type or licence. Horseshoe lands at index 16, between
                            ' Diamond and Shawl, while in the style 7 list it is last, at index 5.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            ' Crew is the third entry here and in styles 4, 8, 9, 10, 13, 14 and
                            ' 15. Scoop therefore sits at index 3 in those lists, at index 1 under
                            ' styles 6 and 7, and at index 2 in the inset panel list.
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                            lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Horseshoe", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            ' Straight and Sabrina are left out for garment type 4. The two tests
                            ' are separate, so changing one does not carry over to the other.
                            If giGarmentType <> gtJacket Then lstFNeckStyles.Items.Add("Straight", icSkinImage)
                            ' Worked example: for a jacket neither test adds an item, so Stepped
                            ' follows Band directly at index 20. For any other garment type,
                            ' Straight and Sabrina take indexes 20 and 21 and Stepped moves to 22.
                            If giGarmentType <> gtJacket Then lstFNeckStyles.Items.Add("Sabrina", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            ' Sally ends the fixed part of the list at index 25 for a non-jacket
                            ' and at index 23 for a jacket. The licensed extras, when admitted,
                            ' come after it.
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' VB's Or evaluates both sides, so IsLicensed is called even in a
                            ' non-release build, where gbReleaseMode alone already admits the
                            ' extras. In a release build without the licence these 21 styles are
                            ' not offered, and a saved neckline among them finds no item to select
                            ' at the end.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                ' The extras are appended after the fixed entries and never mixed
                                ' into them, so admitting them moves no earlier item. Here Bell
                                ' starts at index 26, or 24 for a jacket, and the full list
                                ' reaches 47 items, or 45.
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                ' In each branch that adds the full set of 21, Tunic is the last
                                ' extra, so here it is the final item in the list when the extras
                                ' are admitted.
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Style 4 is the style 13 list with Vee Front added between Taj and
                        ' Diagonal.
                        Case 4
                            ' Style 4 builds 21 fixed items. It has no Boat, Vee Boat or Funnel
                            ' and no garment type test, so every garment type gets the same 21.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            ' Vee Front lands at index 18 here. Only styles 4, 14 and 15 offer it,
                            ' so a Vee Front neckline saved under one of them finds no item if the
                            ' dart style changes to any other value.
                            lstFNeckStyles.Items.Add("Vee Front", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            ' Sally closes the fixed style 4 list at index 20. That is one place
                            ' later than under style 13, because Vee Front is inserted before
                            ' Diagonal.
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' The same 21 extras in the same order appear in six branches (3 and
                            ' 5, 4, 8, 9, 13 and 10). A change to the set has to be repeated in
                            ' each.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                ' With the extras, the style 4 list grows from 21 items to 42, and
                                ' Bell takes index 21, directly after Sally.
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Style 8 is the style 13 list without Built Up.
                        Case 8
                            ' Style 8 builds 19 fixed items. Without Built Up, every entry from
                            ' Shelley onward sits one index earlier than under style 13. Shelley,
                            ' for example, is at index 8 here and at 9 under style 13, and Sally
                            ' ends the fixed part at index 18.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' Worked truth table: in a release build with no licence, the list
                            ' ends at Sally with 19 items. With the licence, or in any build where
                            ' gbReleaseMode is False, Bell through Tunic follow and the list holds
                            ' 40.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Style 9 is the style 3 and 5 list without Horseshoe or Sabrina.
                        Case 9
                            ' Style 9 adds the first 19 entries of the style 3 and 5 list in the
                            ' same order, minus Horseshoe. Shawl is therefore at index 16 here,
                            ' the index Horseshoe holds in that list.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                            lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            ' Unlike styles 3 and 5, Straight is added here for every garment
                            ' type.
                            lstFNeckStyles.Items.Add("Straight", icSkinImage)
                            ' Straight takes index 19, so Stepped is at index 20, Taj at 21,
                            ' Diagonal at 22 and Sally at 23 for every garment type.
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' The fixed part holds 24 items, so the extras begin at index 24 and
                            ' the full list has 45.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Style 13's 20 fixed items are the base that style 4 extends with Vee
                        ' Front and style 8 trims of Built Up. Each of the three branches writes
                        ' its list out in full, so a change made to one is not seen by the others.
                        ' Like styles 4 and 8, it has no Boat, Vee Boat or Funnel.
                        Case 13
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' With the extras admitted, the style 13 list holds 41 items, with
                            ' Bell at index 20.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Style 6 offers only Jewel and Scoop, with no licensed extras.
                        Case 6
                            ' Style 6 has the shortest list built here: Jewel at index 0 and Scoop
                            ' at 1, whatever the garment type or licence. Any saved neckline other
                            ' than these two finds no item to select.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                        ' Style 10 is the style 9 list without Straight, and Sally is placed after
                        ' Shelley instead of last.
                        Case 10
                            ' Style 10 builds 23 fixed items, one fewer than style 9. It has no
                            ' garment type test, so the count does not vary with giGarmentType.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                            lstFNeckStyles.Items.Add("Built Up", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            ' A style's position differs between branches. Sally is 14th here but
                            ' last in the other dart-style lists. An item index taken under one
                            ' dart style therefore does not name the same neckline under another.
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)
                            ' Because Sally is inserted early, Triangle through Band each sit one
                            ' index later than under style 9; for example, Triangle is at 14 here
                            ' and 13 there. Stepped, Taj and Diagonal land on the same indexes as
                            ' under style 9, 20 to 22, because style 9's extra Straight balances
                            ' Sally's earlier place.
                            lstFNeckStyles.Items.Add("Triangle", icSkinImage)
                            lstFNeckStyles.Items.Add("Keyhole", icSkinImage)
                            lstFNeckStyles.Items.Add("Diamond", icSkinImage)
                            lstFNeckStyles.Items.Add("Shawl", icSkinImage)
                            lstFNeckStyles.Items.Add("Surplice", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)

                            ' The fixed part ends with Diagonal at index 22, so Bell takes index
                            ' 23 and the full list holds 44 items. In this branch the extras
                            ' follow Diagonal, not Sally.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                lstFNeckStyles.Items.Add("Bell", icSkinImage)
                                lstFNeckStyles.Items.Add("Curved Shelley", icSkinImage)
                                lstFNeckStyles.Items.Add("Diagonal Keyhole", icSkinImage)
                                lstFNeckStyles.Items.Add("Double Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Heart", icSkinImage)
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Scoop", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Petal", icSkinImage)
                                lstFNeckStyles.Items.Add("Plunge", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Rounded Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Scalloped", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Styles 14 and 15 share a base list that includes Draped, Pleated and
                        ' Shirred, which no other branch offers. The two differ only in their
                        ' licensed extras.
                        Case 14
                            ' Style 14 leaves out Built Up, Triangle, Keyhole, Diamond, Shawl,
                            ' Surplice and Straight, which styles 3, 5 and 9 offer. A neckline
                            ' saved as any of these finds no item under styles 14 and 15.
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            ' Draped is left out for garment type 5. Sabrina below is added for
                            ' every garment type here, unlike in styles 3 and 5.
                            If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", icSkinImage)
                            ' Band's index depends on the Draped test: 13 when Draped was added
                            ' and 12 for gtJumpsuit. Every later entry shifts the same way, so
                            ' Sally ends the fixed part at 21 or 20.
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Sabrina", icSkinImage)
                            lstFNeckStyles.Items.Add("Pleated", icSkinImage)
                            lstFNeckStyles.Items.Add("Shirred", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Front", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' Style 14 gets only four of the extras.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                ' These four keep the order they have in the 21-item set. With
                                ' them the list holds 26 items, or 25 for gtJumpsuit, and Notched
                                ' Square takes index 22, or 21.
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                            End If
                        ' Style 15's fixed entries match style 14's line for line, including the
                        ' Draped test. They are written out again, so a change to the shared base
                        ' has to be made in both branches.
                        Case 15
                            lstFNeckStyles.Items.Clear()
                            lstFNeckStyles.Items.Add("Jewel", icSkinImage)
                            lstFNeckStyles.Items.Add("Jeweled Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Crew", icSkinImage)
                            lstFNeckStyles.Items.Add("Scoop", icSkinImage)
                            lstFNeckStyles.Items.Add("Straight Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Curved Vee", icSkinImage)
                            lstFNeckStyles.Items.Add("Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Boat", icSkinImage)
                            lstFNeckStyles.Items.Add("Sweetheart", icSkinImage)
                            lstFNeckStyles.Items.Add("Square", icSkinImage)
                            lstFNeckStyles.Items.Add("Funnel", icSkinImage)
                            lstFNeckStyles.Items.Add("Shelley", icSkinImage)
                            ' This test is a separate copy of the one under style 14. If only one
                            ' copy is changed, the two lists stop matching for gtJumpsuit.
                            If giGarmentType <> gtJumpsuit Then lstFNeckStyles.Items.Add("Draped", icSkinImage)
                            lstFNeckStyles.Items.Add("Band", icSkinImage)
                            lstFNeckStyles.Items.Add("Sabrina", icSkinImage)
                            lstFNeckStyles.Items.Add("Pleated", icSkinImage)
                            lstFNeckStyles.Items.Add("Shirred", icSkinImage)
                            lstFNeckStyles.Items.Add("Stepped", icSkinImage)
                            lstFNeckStyles.Items.Add("Taj", icSkinImage)
                            lstFNeckStyles.Items.Add("Vee Front", icSkinImage)
                            lstFNeckStyles.Items.Add("Diagonal", icSkinImage)
                            lstFNeckStyles.Items.Add("Sally", icSkinImage)

                            ' Style 15 gets eleven extras, including all four that style 14 gets.
                            If IsLicensed("PMB010-B") Or gbReleaseMode = False Then
                                ' The 21-item set's Bell, Curved Shelley, Diagonal Keyhole, Double
                                ' Pointed, Heart, Notched Scoop, Petal, Plunge, Rounded Square and
                                ' Scalloped are not added here. With the eleven extras, the list
                                ' holds 33 items, or 32 for gtJumpsuit, with Inverted Triangle
                                ' first at index 22, or 21.
                                lstFNeckStyles.Items.Add("Inverted Triangle", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Notched Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Open Square", icSkinImage)
                                lstFNeckStyles.Items.Add("Oval", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Up Vee", icSkinImage)
                                lstFNeckStyles.Items.Add("Pointed Sweetheart", icSkinImage)
                                lstFNeckStyles.Items.Add("Star", icSkinImage)
                                lstFNeckStyles.Items.Add("Teardrop", icSkinImage)
                                ' The eleven keep the relative order of the 21-item set, so Tunic
                                ' is again the final item.
                                lstFNeckStyles.Items.Add("Tunic", icSkinImage)
                            End If
                        ' Reached for FDarts values with no Case label above, such as 0, 1, 2, 11
                        ' and 12. Once LoadFrontNecklinesListBox returns, the SelectedItem
                        ' assignment after End Select still runs on whatever the list then holds.
                        Case Else
                            ' The list is not cleared in this branch, so what it holds afterwards
                            ' is left to LoadFrontNecklinesListBox.
                            LoadFrontNecklinesListBox()
                    End Select
            End Select

            ' The selection is matched on the saved neckline text, so each string above must match
            ' the text stored in udtStyleText.FNeckline. A renamed entry has no matching item. So
            ' does a style not offered for the current inset panel, dart style, garment type or
            ' licence.
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

        Catch ex As Exception
            ' The name passed to GeneralError is a literal, so it does not change if the method is
            ' renamed.
            Const sProcName As String = "LoadFrontNecklinesByDartStyles"
            ' The Try covers the whole Select and the SelectedItem assignment. An exception raised
            ' there, including one from IsLicensed, or one that escapes LoadFrontNecklinesListBox,
            ' is reported here under this method's name.
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
