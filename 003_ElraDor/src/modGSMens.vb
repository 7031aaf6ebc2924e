' Assembles the numbered sewing steps for the neck tie, bow tie, tied bow tie, cummerbund and
' formal vest into a body-text string that each Sub receives ByRef. Every Sub follows the same
' order: it bumps the global step counter, sets the shared title from the current style text,
' inserts an image divider and the step title, opens the list, appends the items, then calls
' CreateNumberedList. The vest Sub also reads the neckline and closure codes to add optional
' steps, and after the list it places guide-sheet images. The two private String fields are
' scratch state that every call overwrites.
Option Strict Off
Option Explicit On
Module modGSMens
  ''' <summary>
  ''' Overwritten at the start of every Sub, so it only holds the title of the most recent step.
  ''' </summary>
  Private sStepTitle As String
  ''' <summary>
  ''' Reassigned just before each PlaceImageWithCaptionAbove call in SewFormalVest, so its value
  ''' between calls carries no meaning.
  ''' </summary>
  Private sImageName As String = ""
  ''' <summary>
  ''' Column span handed to SetListCounter by every Sub, so all of these lists use the same span.
  ''' </summary>
  Private ReadOnly sColSpan As String = "3"
  ''' <summary>
  ''' sBodyText is ByRef because every helper call below appends to the caller's string rather than
  ''' to a copy.
  ''' </summary>
  Friend Sub SewNeckTie(ByRef sBodyText As String)
    ' The counter is raised before the title is built, so each call to any of these Subs counts as
    ' one more step even though the title text does not include the number.
    giStepCounter += 1
    sStepTitle = "Sew " & udtStyleText.UStyle

    InsertImageDivider()

    InsertStepTitle(sStepTitle, sBodyText)
    ' Items are appended only after this call and before CreateNumberedList, which is the order
    ' every Sub in this module keeps.
    SetListCounter(True, sColSpan, sBodyText)

    AppendListItem("If desired, apply interfacing to each Neck Tie piece.", sBodyText)
    AppendListItem("Place Neck Tie Facing for wide end of tie on Wide End of Neck Tie piece. Stitch along both sides and the point. Turn right sides out; finger press only. Repeat with Narrow End of Neck Tie and Facing.", sBodyText)
    AppendListItem("Place Neck Tie wide end and Neck Tie narrow end right sides together with angled ends together and raw edges even. Stitch. Press seam open.", sBodyText)
    AppendListItem("Place Neck Tie face up on table. Fold both long edges toward center. Fold edges toward center again, overlapping slightly. Pin or baste in place.", sBodyText)
    AppendListItem("Slip stitch the top folded edge in place, taking care not to sew thru the front of the Neck Tie.", sBodyText)

    ' Closes the step; the items appended since SetListCounter become the numbered list in
    ' sBodyText.
    CreateNumberedList(sBodyText)
  End Sub
  ''' <summary>
  ''' Same layout as SewNeckTie with five fixed items and no style-dependent branches.
  ''' </summary>
  Friend Sub SewBowTie(ByRef sBodyText As String)
    giStepCounter += 1
    sStepTitle = "Sew " & udtStyleText.UStyle

    InsertImageDivider()

    InsertStepTitle(sStepTitle, sBodyText)
    SetListCounter(True, sColSpan, sBodyText)

    AppendListItem("Apply interfacing to two Bow Tie sections.", sBodyText)
    AppendListItem("Lay 1 interfaced piece right sides together with 1 fashion fabric piece. Stitch all around, leaving an opening for turning between marks.", sBodyText)
    AppendListItem("Turn each piece right sides out and press.", sBodyText)
    AppendListItem("Slip stitch openings closed.", sBodyText)
    AppendListItem("Apply snaps as marked.", sBodyText)

    CreateNumberedList(sBodyText)
  End Sub
  ''' <summary>
  ''' Five fixed items; like the other accessory Subs, the title comes only from
  ''' udtStyleText.UStyle.
  ''' </summary>
  Friend Sub SewTiedBowTie(ByRef sBodyText As String)
    giStepCounter += 1
    sStepTitle = "Sew " & udtStyleText.UStyle

    InsertImageDivider()

    InsertStepTitle(sStepTitle, sBodyText)
    SetListCounter(True, sColSpan, sBodyText)

    AppendListItem("Apply interfacing to one piece each of Tied Bow Tie and Tied Bow Tie Knot.", sBodyText)
    AppendListItem("Lay Tied Bow Tie pieces right sides together. Stitch around, leaving small opening to turn. Turn right sides out and finger press. Repeat for Tied Bow Tie Knot and Tied Bow Tie Neckband.", sBodyText)
    AppendListItem("Fold Tied Bow Tie as follows: bring outer dots to meet behind center dot. Ends of Tied Bow Tie should be behind and flattened so that straight edges are to the outside. Slip stitch in place.", sBodyText)
    AppendListItem("Center Tied Bow Tie on Tied Bow Tie neckband and pin or baste in place. Wrap Tied Bow Tie Knot around center of Tied Bow Tie, bringing ends together in back and encasing Tied Bow Tie Neckband. Slip stitch in place.", sBodyText)
    AppendListItem("Apply small snaps on each end of Tied Bow Tie Neckband where indicated or as desired.", sBodyText)

    CreateNumberedList(sBodyText)
  End Sub
  ''' <summary>
  ''' Nine fixed items, one of which embeds a measurement built at run time.
  ''' </summary>
  Friend Sub SewCummerbund(ByRef sBodyText As String)
    giStepCounter += 1
    sStepTitle = "Sew " & udtStyleText.UStyle

    InsertImageDivider()

    InsertStepTitle(sStepTitle, sBodyText)
    SetListCounter(True, sColSpan, sBodyText)

    AppendListItem("Apply interfacting to all pieces.", sBodyText)
    AppendListItem("Fold pleated section along fold lines. Meet each fold line to the pleat mark above it. Baste.", sBodyText)
    AppendListItem("Fold belt in half lengthwise. Stitch along long edge and one short edge. Turn and press.", sBodyText)
    AppendListItem("Fold tab in half lengthwise. Stitch along long edge and one short edge. Turn and press.", sBodyText)
    AppendListItem("Stitch tab to one side panel. Stitch belt to remaining side panel.", sBodyText)
    AppendListItem("Stitch one side panel to each short edge of pleated section.", sBodyText)
    ' The opening size comes from SetUnitTextPositions("4", "10"), so this item's text depends on
    ' that call rather than on a fixed literal.
    AppendListItem("Lay facing and pleated panel right sides together, having side panels, tab, and belt between layers. Stitch, leaving a " & SetUnitTextPositions("4", "10") & " opening at the bottom to turn and taking care not to catch side panels, tab, or belt in the stitching.", sBodyText)
    AppendListItem("Turn facing and pull cummerbund through opening. Slip stitch opening closed.", sBodyText)
    AppendListItem("Slip tab through two D-rings, fold under and stitch in place.", sBodyText)

    CreateNumberedList(sBodyText)
  End Sub
  ''' <summary>
  ''' The only Sub here whose steps and images vary with the style: neckline codes 11 and 12 add
  ''' collar steps and collar images, and closure codes 3 and 4 add a buttonhole step.
  ''' </summary>
  Friend Sub SewFormalVest(ByRef sBodyText As String)
    giStepCounter += 1
    sStepTitle = "Sew " & udtStyleText.UStyle

    InsertImageDivider()

    InsertStepTitle(sStepTitle, sBodyText)
    SetListCounter(True, sColSpan, sBodyText)

    AppendListItem("Stitch the front waistline darts and press toward the center.", sBodyText)
    AppendListItem("Apply interfacing to back and belt.", sBodyText)
    AppendListItem("Apply interfacing along the center front seam of the lining for the buttons and buttonholes.", sBodyText)
    AppendListItem("Fold belt in half lengthwise. Stitch along long edge and short edge. Trim and clip seam allowances and turn right sides out and press.", sBodyText)
    ' Collar steps are inserted after the belt step and before the belt is stitched to the front,
    ' so they only appear for neckline 11 or 12. For any other neckline the list is four items
    ' shorter.
    Select Case udtStyle.FNeckline
      Case 11, 12
        AppendListItem("Apply interfacing to collar.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch collar to collar facing leaving the shoulder line and neckline open.", sBodyText)
        AppendListItem("Trim and clip the seam allowances. Turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT side to WRONG side, baste the collar to the vest along the neckline as shown.", sBodyText)
    End Select
    AppendListItem("With RIGHT sides together, stitch each belt to each side of the vest front where marked.  Trim the seam allowances", sBodyText)
    AppendListItem("With RIGHT sides together, stitch the back to the front along the shoulder seams.  Trim the seam allowances.", sBodyText)
    AppendListItem("Lay vest pieces right sides together with lining, having backs, belts, and collars between layers. ", sBodyText)
    AppendListItem("Stitch vest and lining together, leaving an opening for turning and taking care not to catch collar, back or belt in stitching.", sBodyText)
    AppendListItem("Turn vest pieces right sides out and press. Slip stitch openings closed.", sBodyText)
    AppendListItem("Apply snaps or buttons on neck ends and belt ends as marked.", sBodyText)
    ' Closure 3 or 4 adds the buttonhole step as the final item. Closure 2 selects the zipper
    ' image below but adds no step of its own.
    If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Then
      AppendListItem("Make buttonholes on left front as marked. Sew buttons on right front. Topstitch edges if desired.", sBodyText)
    End If

    ' The list is closed before any image is placed, so the images come after the numbered steps.
    CreateNumberedList(sBodyText)

    ' Closure 2 places FormalVestZipper.png first and then one neckline image. For example,
    ' closure 2 with neckline 11 gives FormalVestZipper.png and then FormalVestCollar.png.
    Select Case udtStyle.UClosure
      Case 2
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVestZipper.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        Select Case udtStyle.FNeckline
          Case 11, 12
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVestCollar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
          Case Else
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVest.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End Select
      ' Every closure other than 2 places two images: a neckline image, then its buttons
      ' counterpart. For example, closure 3 with neckline 5 gives FormalVest.png and then
      ' FormalVestButtons.png.
      Case Else
        Select Case udtStyle.FNeckline
          Case 11, 12
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVestCollar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVestButtonsCollar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
          Case Else
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVest.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "FormalVestButtons.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Select
  End Sub
End Module
