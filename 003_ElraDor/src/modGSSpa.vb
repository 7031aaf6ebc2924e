''' <summary>
''' Adds the sewing step for spa accessories: bath wrap, neck roll, neck pillow, eye mask, bath mitt
''' and turban. Each method uses the same order: increment the shared giStepCounter, title the step
''' "Sew " plus udtStyleText.UStyle, insert the divider and title, start the list with
''' SetListCounter, append a fixed set of items, and close the list with CreateNumberedList. No
''' method here places an image, so each step is text only. Measurements inside item text come from
''' SetUnitTextPositions instead of fixed numbers.
''' </summary>
Module modGSSpa

    ''' <summary>
    ''' Rebuilt by every method from the current style name. For example, UStyle "Eye Mask" gives
    ''' "Sew Eye Mask".
    ''' </summary>
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    ''' <summary>
    ''' Passed unchanged as the span argument to every SetListCounter call in this module.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Adds the nine-item bath wrap sequence. It covers the back casing and elastic, the front
    ''' finishing, side seams and hem, the straps, and then the two-piece belt.
    ''' </summary>
    Friend Sub SewBathWrap(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        ' The casing offset is passed as the pair "1" and "2.5" through SetUnitTextPositions, so
        ' the sentence carries whichever text that function returns.
        AppendListItem("Fold Casing along fold line on Back. Stitch. Stitch again " & SetUnitTextPositions("1", "2.5") & " from fold. Thread elastic thru each casing and baste at each end.", sBodyText)
        AppendListItem("Finish raw edges on Front opening and Front arm curve with zig-zag stitching or serging. Turn under and stitch in place.", sBodyText)
        AppendListItem("Stitch Front to Back at side seams. Hem bottom of wrap.", sBodyText)
        AppendListItem("Fold each Strap in half lengthwise and stitch along long edge. Turn right sides out and press.", sBodyText)
        AppendListItem("Stitch 1 Strap to each Front at shoulders.", sBodyText)

        AppendListItem("Lay Belt pieces right sides together and stitch along one short edge. Press seam open.", sBodyText)
        AppendListItem("Fold Belt in half lengthwise and stitch along both short ends and along long end, leaving an opening in the center to turn.", sBodyText)
        AppendListItem("Turn Belt right sides out and press.", sBodyText)
        AppendListItem("Place Belt on Bath Wrap where indicated, having center of Belt on Center back and with the opening toward the Bath Wrap. Stitch Belt in place where indicated.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Adds the five-item neck roll sequence: three pieces joined notch to notch, a turning
    ''' opening, stuffing, and an optional strap.
    ''' </summary>
    Friend Sub SewNeckRoll(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Lay 2 Neck Roll pieces rights sides together, matching notches and having raw edges even. Stitch from one side notch to the other along one side of the Neck Roll.", sBodyText)
        AppendListItem("Lay remaining Neck Roll piece rights sides together on one of the previously stitched Neck Roll pieces, matching notches and having raw edges even. Stitch from one side notch to the other, taking care to just meet the previous stitching.", sBodyText)
        ' The turning opening size is passed as the pair "4" and "10", the same pair the neck
        ' pillow uses.
        AppendListItem("Match the remaining raw edges and stitch, leaving a " & SetUnitTextPositions("4", "10") & " opening in the center to turn.", sBodyText)
        AppendListItem("Turn the Neck Roll right sides out and stuff as full as desired. Whip stitch opening closed.", sBodyText)
        AppendListItem("If Strap is desired, fold in half lengthwise and stitch all around, leaving an opening in the middle of the long edge to turn. Turn right sides out, press, and whip stitch opening closed. Hand stitch in place on Neck Roll where desired.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Adds the three-item neck pillow sequence: stitch around with a turning opening, turn and
    ''' stuff, then close the opening.
    ''' </summary>
    Friend Sub SewNeckPillow(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Place Neck Pillow pieces right sides together having raw edges even. Stitch all around, leaving a " & SetUnitTextPositions("4", "10") & " opening on one edge to turn.", sBodyText)
        AppendListItem("Turn Neck Pillow right sides out. Stuff with fiberfill to desired fullness.", sBodyText)
        AppendListItem("Slipstich opening closed.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Adds the three-item eye mask sequence. The elastic length is left to the sewer, so no
    ''' measurement is passed through SetUnitTextPositions.
    ''' </summary>
    Friend Sub SewEyeMask(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Lay eye mask and lining right sides together. Stitch around, leaving opening to turn.", sBodyText)
        AppendListItem("Turn eye mask right sides out. Press. Top stitch if desired.", sBodyText)
        AppendListItem("Cut elastic length needed to fit around head. Stitch ends to each side of mask.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Adds the four-item bath mitt sequence. The batted outer mitt and the lining are sewn
    ''' separately, then joined with bias binding at the wrist.
    ''' </summary>
    Friend Sub SewBathMitt(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Stack 1 Mitt fashion fabric piece right side down and 2 Cotton Batting pieces. Pin or baste layers together. Repeat with remain fashion fabric and batting pieces.", sBodyText)
        AppendListItem("Lay Mitt sections with fashion fabric together. Stitch all around leaving wrist open. Turn right sides out.", sBodyText)
        AppendListItem("Lay Lining pieces right sides together. Stitch all around, leaving wrist open. Turn right sides out.", sBodyText)
        AppendListItem("Slip Lining into Mitt. Stitch bias binding around wrist opening, encasing all layers. Make hanging loop with bias tape and stitch in place as desired.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Adds the three-item turban sequence. The elastic is caught in the curved seam before
    ''' turning, so it has to be placed before that item's stitching.
    ''' </summary>
    Friend Sub SewTurban(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Lay Turban right sides together with raw edges even. Fold elastic in half and slip between pieces at the narrow end of Turban. Stitch along curved edge, catching elastic in the seam. Turn right sides out.", sBodyText)
        AppendListItem("Hem opening of Turban.", sBodyText)
        AppendListItem("Stitch button to wide end of Turban over seam.", sBodyText)

        'Insert the enumbered list.
        CreateNumberedList(sBodyText)

    End Sub

End Module
