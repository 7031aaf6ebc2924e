''' <summary>
''' Builds the bra-construction sections of a sewing guide. Each Friend method writes one step: it
''' raises the shared giStepCounter once, passes a title, notes and a numbered or bullet list to
''' shared helpers through the caller's sBodyText, and then places one or more diagrams whose paths
''' are joined from style selections. GetBraDetails turns the style's closure code and its cup, band
''' and back text into short path segments kept in module fields. Only ConstructingBras calls it, so
''' that step must be emitted before any step that builds paths from those segments. Otherwise the
''' segments are empty or hold values from an earlier call. Apart from that, the step methods are
''' independent, and the caller decides which ones run and in what order.
''' </summary>
Module modGSBras
    ''' <summary>
    ''' These are per-step scratch values. Each method assigns the title and image path just before
    ''' it uses them, so no step depends on what an earlier step left in these fields.
    ''' </summary>
    Private sStepTitle As String = "", sImageName As String = "", sImageName1 As String = "", sImageName2 As String = "", sImageName3 As String = ""
    ''' <summary>
    ''' This value is passed unchanged to every SetListCounter and SetBulletListCounter call in the
    ''' module, so changing it alters every list here at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' GetBraDetails fills these path segments and the image-path builders in later steps read
    ''' them. They start as empty strings, so a step that runs before ConstructingBras builds file
    ''' names with these pieces missing. An example is FOUNDATION\\FULLBAND\ with no closure folder
    ''' between the slashes.
    ''' </summary>
    Private sUpperCup As String = "", sBackStyle As String = "", sLowerBand As String = "", sClosure As String = ""
    ''' <summary>
    ''' Maps the style's raw selections to the short words used in diagram folder and file names. No
    ''' values are returned; the four module fields carry the results, so every image path built
    ''' afterwards depends on the selections present when this last ran.
    ''' </summary>
    Private Sub GetBraDetails()

        ' Closure codes 1 and 5 count as back closures. Every other code, including one that no
        ' other Select in this module lists, is treated as front. The word becomes a folder name,
        ' so it chooses between the BACK and FRONT diagram directories.
        Select Case udtStyle.BraClosure
            Case 1, 5
                sClosure = "BACK"
            Case Else
                sClosure = "FRONT"
        End Select

        ' There is no Case Else here. Cup text other than these three leaves sUpperCup as it was,
        ' which is empty on first use or the value from an earlier call. Example: "Demi Cup"
        ' becomes "Demi", which later gives names such as DemiScoopFullBraCups.png.
        Select Case udtStyleText.BraUpperCupStyle
            Case "Full Cup"
                sUpperCup = "Full"
            Case "Strap Tab"
                sUpperCup = "Strap"
            Case "Demi Cup"
                sUpperCup = "Demi"
        End Select

        ' Only the exact text "Partial Band" gives "Partial". Any other text, including an empty
        ' string, counts as a full band and gives "Full".
        Select Case udtStyleText.BraLowerBand
            Case "Partial Band"
                sLowerBand = "Partial"
            Case Else
                sLowerBand = "Full"
        End Select

        ' The back style text is copied as it stands, with no trimming or space removal, so the
        ' diagram files must use exactly the same spelling for the path to match.
        sBackStyle = udtStyleText.BraBackStyle
    End Sub
    ''' <summary>
    ''' This must be the first bra step emitted. It is the only caller of GetBraDetails, so it fills
    ''' the segment fields that later steps read for their image paths. It then writes the overview
    ''' as a bullet list, followed by two notes that appear only for unwired bras. This step places
    ''' no diagram.
    ''' </summary>
    Friend Sub ConstructingBras(ByRef sBodyText As String)

        GetBraDetails()

        ' Every step method in this module raises the shared counter exactly once, before its
        ' title, so the number of steps emitted equals the number of these calls.
        giStepCounter += 1
        sStepTitle = "Overview of Bra Construction"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The bullet list opens here and CreateBulletList closes it. Each AppendBulletItemArrow in
        ' between belongs to it, which is the same pairing the numbered lists use with
        ' SetListCounter and CreateNumberedList.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("green", "The bra center piece and lower cup facing (if used) should have a fusible web applied to them.  This webbing will improve support and stability.  Fusible web can be applied prior to cutting the patterns to minimize stretching the fabrics when cutting.", sBodyText)
        AppendBulletItemArrow("green", "Bra cups can be padded or lined, if desired.  Cut the padding or extra layer from the same lower pattern piece.  Baste the layers together and treat as one unit when sewing to the rest of the bra pieces.", sBodyText)
        AppendBulletItemArrow("green", "Straps can be made from self fabric, if desired.  Straps should have fusible webbing applied if cut from self fabric.", sBodyText)
        AppendBulletItemArrow("green", "Adjustable straps can be created from plush elastic or satin, and purchased rings.  Be certain to purchase strap elastic.  Strap elastic does not have as much stretch as the elastic needed for the upper and lower bra edges.", sBodyText)
        CreateBulletList(sBodyText)

        ' Only the exact style text "Unwired Bra" adds these notes. They come after the bullet
        ' list has been closed, so they stand outside it.
        If udtStyleText.UStyle = "Unwired Bra" Then
            InsertNote("We recommend that you attach the underwire casing even when not inserting underwires.  The underwire casing gives the cup more shape and support and prevents it from stretching out.", sBodyText)
            InsertNote("If you choose not to attach underwire casing, finish the bra cup raw edges as desired.", sBodyText)
        End If
    End Sub

    ''' <summary>
    ''' Writes the center-piece-and-back step for full-band bras. The list text varies only with
    ''' closure code 4. The diagram path reads sClosure, sBackStyle and sLowerBand from
    ''' GetBraDetails, plus a closure word worked out locally.
    ''' </summary>
    Friend Sub FullBandBraCenterPieceAndBack(ByRef sBodyText As String)

        Dim sBottomClosure As String = ""

        ' Only codes 1, 2 and 4 name a bottom closure. Code 3, code 5 or any other value leaves
        ' the word empty, so that piece drops out of the file name and no error is raised.
        Select Case udtStyle.BraClosure
            Case 1, 2
                sBottomClosure = "Hooks"
            Case 4
                sBottomClosure = "Velcro"
        End Select

        giStepCounter += 1
        sStepTitle = "Bra Center Piece and Back"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' SetListCounter receives True at every numbered list in this module. The list closes at
        ' CreateNumberedList below, and each AppendListItem in between is one numbered item.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fuse stabilizer to the WRONG side of the bra center piece. " &
                       "The bra center piece should not stretch in the horizontal direction to keep the bra cups from stretching apart when the bra is worn.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bra center piece lining to the bra center piece.", sBodyText)

        ' Code 4 also seams the center front edge, where that closure sits. Every other code seams
        ' only the top, which keeps the text in line with the file name chosen above.
        Select Case udtStyle.BraClosure
            Case 4
                AppendListItem("Stitch along the top and center front seam allowances.", sBodyText)
            Case Else
                AppendListItem("Stitch along the top seam allowance.", sBodyText)
        End Select

        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the lining to the inside and matching the raw edges and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each side of the bra center piece to the bra back matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam lines.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Staystitch the curved cup seams on the bra back and center piece.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The folders are FOUNDATION, the closure side and FULLBAND. The file name joins the back
        ' style, band width, the word Band and the closure word. Example: code 1 with back style
        ' "Scoop" and a full band gives GuideSheets plus
        ' FOUNDATION\BACK\FULLBAND\ScoopFullBandHooks.png. Code 5 with the same choices gives
        ' ScoopFullBand.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\" & sBackStyle & sLowerBand & "Band" & sBottomClosure & ".png"
        ' The image helper is not handed sBodyText, so the diagram does not pass through this
        ' method's parameter. The caption argument is empty here, as it is at every single-image
        ' placement in this module.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the cup-assembly step. Two stitching notes come before the list, and the cup-seam
    ''' text decides both an extra first item and which diagram is used. The only segment read is
    ''' sUpperCup, so the cup diagram is the same for every closure and back style.
    ''' </summary>
    Friend Sub StitchingBraCups(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Stitch Bra Cups"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Use a straight stitch to sew the bra cups together.", sBodyText)
        InsertNote("Place the fabric with the greater stretch on the bottom against the feed dogs.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Only the exact text "Three Piece Cup" adds the item that joins the two lower cup halves.
        ' Every other value, empty included, is treated as a two-piece cup, so the list is one
        ' item shorter.
        If udtStyleText.BraNumCupSeams = "Three Piece Cup" Then
            AppendListItem("Stitch the lower right bra cup to the lower left bra cup along the seamline matching the marking symbols.", sBodyText)
        End If

        AppendListItem("Stitch the upper bra cup to the lower bra cup along the seamline matching the marking symbols.", sBodyText)
        AppendListItem("Repeat for lining or padding.", sBodyText)
        AppendListItem("Trim and clip the seam allowances and press the cup curved seams over a tailors ham to preserve the shape.", sBodyText)
        AppendListItem("If your fabric is thin or you only have two layers, grade the seam allowances.  Press the horizontal seams up and the vertical seams toward the side of the body.   Topstitch along the seamline.", sBodyText)
        AppendListItem("If your fabric is thick or you have multiple layers, press the cup seams open and top stitch on both sides of the seamline.", sBodyText)
        AppendListItem("If not attaching lining or padding, finish the seams as desired.  Finishing methods include topstitching, covering the seam with nylon tricot, soft lace, or Seams Great.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The same test as above picks the 3PC or 2PC diagram, so picture and text always agree.
        ' These files sit directly under FOUNDATION with no closure folder. Example: sUpperCup
        ' "Full" with three pieces gives FOUNDATION\Full3PCBraCups.png.
        If udtStyleText.BraNumCupSeams = "Three Piece Cup" Then
            sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sUpperCup & "3PCBraCups.png"
        Else
            sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sUpperCup & "2PCBraCups.png"
        End If

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the step that sews the finished cups into a full band. It adds two diagrams, the cups
    ''' and then the bottom elastic, with a divider between them. Both diagram names carry four
    ''' style segments.
    ''' </summary>
    Friend Sub InsertFullBandBraCups(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Insert Bra Cups"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' NursingStyle is read as a Boolean. When it is true, only this note is added; the
        ' diagrams and list stay the same.
        If udtStyle.NursingStyle Then
            InsertNote("The nursing underlay will not be depicted in following diagrams.", sBodyText)
        End If

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the bra cups into the bra band matching the marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the curves close to the stitching.", sBodyText)
        ' For unwired bras an extra item goes into the middle of the list, so every item after it
        ' moves down one number for that style only.
        If udtStyleText.UStyle = "Unwired Bra" Then
            AppendListItem("Finish the around the cup seams as desired.  We recommend underwire casings to provide shape and support.", sBodyText)
        End If
        ' The wording points back to elastic instructions given earlier. In this module those are
        ' written by AttachingBraElastic, so the wording holds only if that step is emitted before
        ' this one.
        AppendListItem("Stitch elastic along the entire lower edge of the bra band as described above.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: closure code 5, cup "Strap Tab", back style "Scoop" and a partial band give
        ' FOUNDATION\BACK\FULLBAND\StrapScoopPartialBraCups.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\" & sUpperCup & sBackStyle & sLowerBand & "BraCups.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' The same four segments are used with the BottomElastic suffix, so every cup, back and
        ' band combination needs both files on disk.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\" & sUpperCup & sBackStyle & sLowerBand & "BottomElastic.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the underwire-channel step for full-band bras. It has a fixed run of measuring and
    ''' stitching items, one item only for the underwire style, one only for back closures, and a
    ''' closing elastic item. The channel diagram and then the top-elastic diagram follow.
    ''' </summary>
    Friend Sub InsertFullBandUnderwires(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Attach Underwire Channeling"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' SetUnitTextPositions receives two figure strings, and its result is spliced into the
        ' sentence. Each pair in this module keeps the second figure at roughly two and a half
        ' times the first (1 with 2.5, 1/2 with 1.25), so change both together.
        AppendListItem("Measure around the cup seam from the center front to the underarm seam to determine how much underwire " &
                       "channel you need.  Add " & SetUnitTextPositions("1", "2.5") & " to this measurement.", sBodyText)
        AppendListItem("Working from the WRONG side of the bra, stitch the underwire channel on the inside of the bra cup " &
                       "along the bra cup seam line through both seam allowances " &
                       "being careful not to stitch through the bra fashion fabric.", sBodyText)

        AppendListItem("The underwire channel should hang over the top of the center front for about " & SetUnitTextPositions("1/2", "1.25") & ".  " &
                       "This overhang will be turned back and stitched to prevent the wire from poking out from the top of the underwire channel.", sBodyText)

        AppendListItem("The underwire channel should end about " & SetUnitTextPositions("1/2", "1.25") & " short at the underarm.  " &
                       "The raw edge at the underarm will be covered by the elastic stitched along the top of the seam.", sBodyText)
        AppendListItem("Stitch very close the inner edge of the casing pulling it taut as you sew to help it roll to the inside when finished. ", sBodyText)
        AppendListItem("Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("Trim the bra cup seam allowances close to the stitching.", sBodyText)
        AppendListItem("Press the underwire channel and seam allowances to the inside of the bra cups.", sBodyText)
        AppendListItem("On the RIGHT side of the bra, topstitch along the cup seam line as close to the stitching line as possible.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("On the WRONG side of the bra, topstitch along the outside edge of the underwire channel.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)

        ' Only the exact style "Underwire Bra" gets the item for inserting the wire. Other styles
        ' keep the channel without this item.
        If udtStyleText.UStyle = "Underwire Bra" Then
            AppendListItem("Insert the underarm tip of the wire into the channel.  Most wires have a colored tip the designates the center front of the wire.", sBodyText)
        End If

        ' This tests the derived segment, not the raw code. Codes 1 and 5 give "BACK" and add the
        ' center-front finishing item, and every other code skips it.
        If sClosure = "BACK" Then
            AppendListItem("Finish the raw edges of the underwire casing at center front, as desired.  The raw edges can be turned and stitched or simply finished with a short straight stitches across the ends if the channel fabric is thick.", sBodyText)
        End If

        AppendListItem("Attach elastic along the top edge of the bra cup and bra band.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: closure code 2 (front), cup "Demi", back style "Scoop" and a full band give
        ' FOUNDATION\FRONT\FULLBAND\DemiScoopFullUnderwires.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\" & sUpperCup & sBackStyle & sLowerBand & "Underwires.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' The same segments are used with the TopElastic suffix, which matches the last list item
        ' about elastic along the top edge.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\" & sUpperCup & sBackStyle & sLowerBand & "TopElastic.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the strap step. The style text sets the title and the pair of diagrams, the back
    ''' style chooses one of two instruction lists, and the cup segment adds an item for finishing
    ''' strap tabs.
    ''' </summary>
    Friend Sub AttachBraStraps(ByRef sBodyText As String)

        giStepCounter += 1

        ' Only "Bra Top Corset" marks the straps as optional. Every other style gets the plain
        ' title.
        Select Case udtStyleText.UStyle
            Case "Bra Top Corset"
                sStepTitle = "Attach Straps - OPTIONAL"
            Case Else
                sStepTitle = "Attach Straps"
        End Select

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("The placement of the straps dramatically affects the fit of the bra.  " &
                   "We highly recommend that you pin or baste the straps in place and try on the bra.  " &
                   "Adjust strap placement, as needed.", sBodyText)
        InsertNote("Straps can be made from strap elastic, self fabric, cording, ribbon, or other decorative trim, if desired.  " &
                   "Straps cut from self fabric should have fusible webbing applied to stabilize the fabric.", sBodyText)
        InsertNote("The following diagrams show attaching straps with strap adjusters.  Omit strap adjusters, if desired.", sBodyText)
        InsertNote("For front strap adjustment, attach the rings to the front of the bra.", sBodyText)

        ' Only the exact back style "Scoop" takes the first list, which lays the straps under the
        ' bra back, zigzags them on and trims the surplus. Any other back style pins the straps to
        ' the top edge of the backs instead. Both branches add the same underlap note before their
        ' list.
        Select Case sBackStyle
            Case "Scoop"
                InsertNote("To reduce bulk, the straps are underlapped not attached to the bra with a seam.", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)

                ' The tab item appears only when GetBraDetails mapped "Strap Tab" to "Strap". When
                ' it is present it becomes item one, and the rest shift down.
                If sUpperCup = "Strap" Then
                    AppendListItem("Finish the raw edge at the top of the strap tabs.  " &
                                   "Edges can be finished by turning under " & SetUnitTextPositions("1/4", "0.6") & " and topstitching or a narrow zigzag or overlock stitch.", sBodyText)
                End If

                AppendListItem("Pin the bra straps to the bra front where desired with the RIGHT side of the strap against the WRONG side of the bra.", sBodyText)
                AppendListItem("Using a narrow zigzag stitch, stitch the straps in place covering the raw bottom edge of the strap.", sBodyText)
                AppendListItem("Lay the bra backs and each strap in their correct positions RIGHT side up.", sBodyText)
                AppendListItem("Pin the bottom edge of the straps along the seamlines on top of the bra with the WRONG side of the strap against the RIGHT side of the bra back.", sBodyText)
                AppendListItem("Using a narrow zigzag stitch, stitch the straps to the bra back along the bottom edge of the strap and back stitch at each end of the seamline.", sBodyText)
                AppendListItem("Trim the excess fabric close to the stitching line on the inside of the bra.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                InsertNote("To reduce bulk, the straps are underlapped not attached to the bra with a seam.", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)

                ' This is the same tab rule as in the Scoop branch. The wording differs only in
                ' its list of finishing stitches.
                If sUpperCup = "Strap" Then
                    AppendListItem("Finish the raw edge at the top of the strap tabs.  " &
                                   "Edges can be finished by turning under " & SetUnitTextPositions("1/4", "0.6") & " and topstitching or stitching a narrow zigzag or overlock stitch.", sBodyText)
                End If

                AppendListItem("Pin the bra straps to the bra front where desired with the RIGHT side of the strap against the WRONG side of the bra.", sBodyText)
                AppendListItem("Using a narrow zigzag stitch, stitch the straps in place covering the raw bottom edge of the strap.", sBodyText)
                AppendListItem("Pin the bra straps to the top edge of the bra backs where desired with the RIGHT side of the strap against the WRONG side of the bra.", sBodyText)
                AppendListItem("Using a narrow zigzag stitch, stitch the straps in place covering the raw bottom edge of the strap.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' Longline and corset styles use fixed front and back diagrams. Every other style builds
        ' both names from segments. Example: sUpperCup "Demi" and sBackStyle "Scoop" give
        ' FOUNDATION\FrontDemiStraps.png and FOUNDATION\BackScoopStraps.png.
        Select Case udtStyleText.UStyle
            Case "Longline Bra", "Bra Top Corset"
                sImageName1 = udtImagePath.GuideSheets & "FOUNDATION\FrontStrapStraps.png"
                sImageName2 = udtImagePath.GuideSheets & "FOUNDATION\BackStraightStraps.png"
            Case Else
                sImageName1 = udtImagePath.GuideSheets & "FOUNDATION\Front" & sUpperCup & "Straps.png"
                sImageName2 = udtImagePath.GuideSheets & "FOUNDATION\Back" & sBackStyle & "Straps.png"
        End Select

        ' Both images go out in one call. The captions Front and Back follow the same order as
        ' sImageName1 and sImageName2.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
    End Sub
    ''' <summary>
    ''' Writes the closure step. The title is the closure's display text, and the list and diagram
    ''' depend on the numeric code: 1 is back hook-and-eye tape, 2 is front hook-and-eye tape, and 4
    ''' is a two-item front closure.
    ''' </summary>
    Friend Sub AttachFoundationClosures(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Attach " & udtStyleText.BraClosure
        ' The path is cleared first. A code with no matching case, such as 3 or 5, then passes an
        ' empty name to the image helper below instead of a path left over from an earlier step.
        sImageName = ""
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyle.BraClosure
            ' Code 1 sews the tape at center back with ten items. The diagram depends on the back
            ' style, for example FOUNDATION\BackHooksScoopClosure.png.
            Case 1
                InsertNote("Eyes are typically sewn to the LEFT side of the bra and the hooks are sewn to the RIGHT side of the bra.  " &
                           "For left-handed individuals, you can reverse this positioning, if desired.", sBodyText)
                InsertNote("Hook and eye tape should be attached after the elastic for the upper and lower edges have been attached.", sBodyText)

                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Position the double sided edge of the eye tape over the raw edge of the fabric with the eyes on the OUTSIDE of the garment.  " &
                               "The raw edge of the bra at center back should be sandwiched in between the two flaps on the eye side of the tape.", sBodyText)
                AppendListItem("Open out the top flap and pin the bra back to the bottom flap on the eye side of the tape.", sBodyText)
                AppendListItem("Stitch the bottom flap to the bra back using a short straight stitch and backstitch on each end.", sBodyText)
                AppendListItem("Fold the top flap over the bra back and the bottom flap.", sBodyText)
                AppendListItem("Stitch with a short straight stitch.  Backstitch on each end of the seamline.", sBodyText)
                AppendListItem("Position the double-sided edge of the hook tape over the raw edge of the fabric with the hooks on the INSIDE of the garment.  " &
                               "The raw edge of the bra at center back should be sandwiched in between the two flaps on the hook side of the tape.", sBodyText)
                AppendListItem("Open out the top flap and pin the bra back to the bottom flap on the hook side of the tape.", sBodyText)
                AppendListItem("Stitch the bottom flap to the bra back using a short straight stitch and backstitch on each end.", sBodyText)
                AppendListItem("Fold the top flap over the bra back and bottom flap.", sBodyText)
                AppendListItem("Stitch with a short straight stitch.  Backstitch on each end of the seam.", sBodyText)

                CreateNumberedList(sBodyText)

                sImageName = udtImagePath.GuideSheets & "FOUNDATION\BackHooks" & sBackStyle & "Closure.png"
            ' Code 2 repeats the ten tape items, worded for center front. Its diagram depends on
            ' band width rather than back style, for example FOUNDATION\FrontHooksFullClosure.png.
            Case 2
                InsertNote("Eyes are typically sewn to the LEFT side of the bra " &
                           "and the hooks are sewn to the RIGHT side of the bra.  " &
                           "For left-handed individuals, you can reverse this positioning, if desired.", sBodyText)
                InsertNote("Hook and eye tape should be attached after the elastic for the upper and lower edges have been attached.", sBodyText)

                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Position the double sided edge of the eye tape over the raw edge of the fabric with the eyes on the OUTSIDE of the garment.  " &
                               "The raw edge of the bra at center front should be sandwiched in between the two flaps on the eye side of the tape.", sBodyText)
                AppendListItem("Open out the top flap and pin the bra at center front to the bottom flap of the eye side of the tape.", sBodyText)
                AppendListItem("Stitch the bottom flap of the flap to the bra at center front using a short straight stitch and backstitch on each end.", sBodyText)
                AppendListItem("Fold the top flap over the bra at center front and bottom flap.", sBodyText)
                AppendListItem("Stitch with a short straight stitch.  Backstitch on each end of the seamline.", sBodyText)
                AppendListItem("Position the double-sided edge of the hook tape over the raw edge of the fabric with the hooks on the INSIDE of the garment.  " &
                               "The raw edge of the bra at center front should be sandwiched in between the two flaps on the hook side of the tape.", sBodyText)
                AppendListItem("Open out the top flap and pin the bra back to the bottom flap on the hook side of the tape.", sBodyText)
                AppendListItem("Stitch the bottom flap to the bra at center front using a short straight stitch and backstitch on each end.", sBodyText)
                AppendListItem("Fold the top flap over the bra at center front and bottom flap.", sBodyText)
                AppendListItem("Stitch with a short straight stitch.  Backstitch on each end of the seam.", sBodyText)
                CreateNumberedList(sBodyText)
                sImageName = udtImagePath.GuideSheets & "FOUNDATION\FrontHooks" & sLowerBand & "Closure.png"

            ' Code 4 has no notes and a two-item list. Like code 2, its file name takes the
            ' band-width segment.
            Case 4
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Position the HOOK side of the Velcro on the INSIDE of the bra at center front and stitch around to secure.", sBodyText)
                AppendListItem("Position the LOOP (fuzzy) side of the Velcront on the OUTSIDE of the bra at center front and stitch around to secure.", sBodyText)
                CreateNumberedList(sBodyText)
                sImageName = udtImagePath.GuideSheets & "FOUNDATION\FrontVelcro" & sLowerBand & "Closure.png"
        End Select

        ' This runs for every code, so with an unlisted code the helper receives the empty string
        ' set at the start of the method.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the general elastic technique as one sizing note, a six-item list and one diagram.
    ''' Nothing here reads the style or the segment fields, so the output is the same for every bra
    ''' and does not depend on ConstructingBras.
    ''' </summary>
    Friend Sub AttachingBraElastic(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Attaching Elastic"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The sizing guidance is text only. No elastic length is computed anywhere in this module.
        InsertNote("Elastic for each section should be cut slightly shorter than the measured length of each section.  " &
                   "The elastic is stretched to fit when sewn.  " &
                   "The length of the elastic can vary according to personal fit preferences and the type of elastic chosen.  " &
                   "A general guideline is 80% to 85% shorter than the measured length.", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("If using decorative elastic with picot edging, " &
                        "mark, and pin the elastic in quarter sections to the RIGHT side of the fabric with the picot edging facing down and the opposite side flush with the edge to be elasticized.  " &
                        "If using regular elastic, stitch the elastic to the WRONG side of the fabric.", sBodyText)
        AppendListItem("When sewing, stretch the elastic between the pins to fit.", sBodyText)
        ' Both zigzag items use the same figure pair, so keep them matched when changing either
        ' one.
        AppendListItem("Stitch the elastic using a narrow zigzag stitch (" & SetUnitTextPositions("1/8", "0.3") & " length and width) to just catch the edge of the elastic along the picot edge.  ", sBodyText)
        AppendListItem("Trim the seam close to the zig zag stitching.", sBodyText)
        AppendListItem("Turn the elastic to the inside of the garment and stitch a narrow zigzag stitch (" & SetUnitTextPositions("1/8", "0.3") & " length and width) along the straight edge of the elastic opposite the picot edge stretching it to fit as you sew.", sBodyText)
        AppendListItem("The picot trim will show along the edge.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\BraElastic.png"

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the center-piece step for partial-band bras. It has a preparation sub-list that
    ''' depends on the closure and a shared elastic sub-list, each under its own step label,
    ''' followed by one diagram.
    ''' </summary>
    Friend Sub PartialBandBraCenterPieceAndBack(ByRef sBodyText As String)

        Dim sPartialBandClosure As String = ""

        ' Code 3 gives Clasp, codes 1 and 2 give Hooks, and code 4 gives the third word. Code 5 or
        ' any other value leaves the word empty, so no preparation sub-list is written and the
        ' file name loses that piece.
        Select Case udtStyle.BraClosure
            Case 3
                sPartialBandClosure = "Clasp"
            Case 1, 2
                sPartialBandClosure = "Hooks"
            Case 4
                sPartialBandClosure = "Velcro"
        End Select

        giStepCounter += 1
        sStepTitle = "Bra Center Piece and Back"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' A blank row separates the title from the first step label. The labels then head each
        ' sub-list.
        InsertBlankRow(sBodyText)

        ' Each case opens and closes its own numbered list, so the elastic instructions below form
        ' a separate list rather than continuing this one.
        Select Case sPartialBandClosure
            Case "Clasp"
                InsertStepLabel("Assemble Clasp", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With WRONG sides together, fold the strap for the clasp in half lengthwise overlapping the raw edges in the center.", sBodyText)
                AppendListItem("Stitch a narrow zigzag stitch down the center covering the raw edges.", sBodyText)
                AppendListItem("With the opening of one clasp pointing UP, thread one end of the strap through the clasp and fold over the short end.", sBodyText)
                AppendListItem("Zigzag stitch over the raw edges to secure.", sBodyText)
                AppendListItem("With the opening of the other side clasp pointing DOWN, thread one end of the other strap through the clasp and fold over the short end.", sBodyText)
                AppendListItem("Zigzag stitch over the raw edges to secure.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Hooks"
                InsertStepLabel("Make Bra Center Piece", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Fuse stabilizer to the WRONG side of the bra center piece. " &
                               "The bra center piece should not stretch in the horizontal direction to keep the bra cups from stretching apart when the bra is worn.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the bra center piece lining to the bra center piece.", sBodyText)
                AppendListItem("Stitch along the top and bottom seam allowances.", sBodyText)
                AppendListItem("Trim the seam allowances.", sBodyText)
                AppendListItem("Turn the lining to the inside and matching the raw edges and press.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Velcro"
                InsertStepLabel("Make Bra Center Piece", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Fuse stabilizer to the WRONG side of the bra center piece. " &
                               "The bra center piece should not stretch in the horizontal direction to keep the bra cups from stretching apart when the bra is worn.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the bra center piece lining to the bra center piece.", sBodyText)
                AppendListItem("Stitch along the top, center front, and bottom seam allowances.", sBodyText)
                AppendListItem("Trim the seam allowances.", sBodyText)
                AppendListItem("Turn the lining to the inside and matching the raw edges and press.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' This sub-list is written for every closure, including codes that produced no preparation
        ' list.
        InsertStepLabel("Attach Elastic", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the curved cup seams on the bra backs.", sBodyText)
        AppendListItem("Attach elastic to lower edge of bra backs.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: code 1 with back style "Scoop" gives
        ' FOUNDATION\BACK\PARTIALBAND\ScoopPartialBandHooks.png. Code 5 gives
        ' FOUNDATION\BACK\PARTIALBAND\ScoopPartialBand.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\PARTIALBAND\" & sBackStyle & "PartialBand" & sPartialBandClosure & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the cup-insertion step for partial-band bras. Unlike the full-band version, it has no
    ''' bottom-elastic item and places a single diagram.
    ''' </summary>
    Friend Sub AttachPartialBandBraCups(ByRef sBodyText As String)

        Dim sPartialBandClosure As String = ""

        ' The mapping here differs from the previous method. Code 1 gives an empty word, code 3
        ' gives Clasp, and every other code, including 2, 4 and 5, gives Hooks. The word feeds
        ' only the clasp test below and the file name.
        Select Case udtStyle.BraClosure
            Case 1
                sPartialBandClosure = ""
            Case 3
                sPartialBandClosure = "Clasp"
            Case Else
                sPartialBandClosure = "Hooks"
        End Select

        giStepCounter += 1
        sStepTitle = "Insert Bra Cups"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' The outer test compares sClosure with the text "Back". When it does not match, the clasp
        ' word chooses between the two-item clasp wording and the combined cups-to-band-and-center
        ' wording.
        Select Case sClosure
            Case "Back"
                AppendListItem("With RIGHT sides together, stitch the bra cups to the bra bands and bra center piece matching the marking symbols.", sBodyText)
            Case Else
                Select Case sPartialBandClosure
                    Case "Clasp"
                        AppendListItem("With RIGHT sides together, stitch the bra cups to the bra bands.", sBodyText)
                        AppendListItem("With RIGHT sides together, baste the front clasp assembly to the bra cups at center front.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the bra cups to the bra bands and bra center piece matching the marking symbols.", sBodyText)
                End Select
        End Select

        AppendListItem("Trim the seam allowances and clip the curves close to the stitching.", sBodyText)
        ' The unwired-style item is inserted just before the list closes, as in the full-band cup
        ' step.
        If udtStyleText.UStyle = "Unwired Bra" Then
            AppendListItem("Finish the around the cup seams as desired.  We recommend underwire casings to provide shape and support.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        ' Example: code 3 (front), cup "Demi", back "Scoop" and a partial band give
        ' FOUNDATION\FRONT\PARTIALBAND\DemiScoopPartialClaspBraCups.png. With code 1 the clasp
        ' word is empty, giving ...BACK\PARTIALBAND\DemiScoopPartialBraCups.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\PARTIALBAND\" & sUpperCup & sBackStyle & sLowerBand & sPartialBandClosure & "BraCups.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the channel step for partial-band bras. It uses the same core items as the full-band
    ''' version, with two back-seam items added at the start for front closures, and places the
    ''' channel and top-elastic diagrams.
    ''' </summary>
    Friend Sub InsertPartialBandUnderwires(ByRef sBodyText As String)

        Dim sPartialBandClosure As String = ""

        ' Codes 2 and 4 give Hooks and code 3 gives Clasp. Codes 1 and 5, or any other value,
        ' leave the word empty, which drops it from both file names.
        Select Case udtStyle.BraClosure
            Case 2, 4
                sPartialBandClosure = "Hooks"
            Case 3
                sPartialBandClosure = "Clasp"
        End Select

        giStepCounter += 1
        sStepTitle = "Attach Underwire Channeling"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Front closures join the center back seam first, because the opening is at the front.
        ' Both items use the same test, so they always appear together as items one and two.
        If sClosure = "FRONT" Then
            AppendListItem("With RIGHT sides together, stitch the back together along the center back seam.", sBodyText)
        End If

        If sClosure = "FRONT" Then
            AppendListItem("Trim the seam allowances and press the seam open.", sBodyText)
        End If

        AppendListItem("Measure around the cup seam from the center front to the underarm seam to determine how much underwire " &
                       "channel you need.  Add " & SetUnitTextPositions("1", "2.5") & " to this measurement.", sBodyText)
        AppendListItem("Working from the WRONG side of the bra, stitch the underwire channel on the inside of the bra cup " &
                       "along the bra cup seam line through both seam allowances " &
                       "being careful not to stitch through the bra fashion fabric.", sBodyText)

        AppendListItem("The underwire channel should hang over the top of the center front for about " & SetUnitTextPositions("1/2", "1.25") & ".  " &
                       "This overhang will be turned back and stitched to prevent the wire from poking out from the top of the underwire channel.", sBodyText)

        AppendListItem("The underwire channel should end about " & SetUnitTextPositions("1/2", "1.25") & " short at the underarm.  " &
                       "The raw edge at the underarm will be covered by the elastic stitched along the top of the seam.", sBodyText)
        AppendListItem("Stitch very close the inner edge of the casing pulling it taut as you sew to help it roll to the inside when finished. ", sBodyText)
        AppendListItem("Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("Trim the bra cup seam allowances close to the stitching.", sBodyText)
        AppendListItem("Press the underwire channel and seam allowances to the inside of the bra cups.", sBodyText)
        AppendListItem("On the RIGHT side of the bra, topstitch along the cup seam line as close to the stitching line as possible.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("On the WRONG side of the bra, topstitch along the outside edge of the underwire channel.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        If udtStyleText.UStyle = "Underwire Bra" Then
            AppendListItem("Insert the underarm tip of the wire into the channel.  Most wires have a colored tip the designates the center front of the wire.", sBodyText)
        End If
        ' This is the mirror of the front test above. Back closures skip the seam items but gain
        ' the center-front finishing item.
        If sClosure = "BACK" Then
            AppendListItem("Finish the raw edges of the underwire casing at center front, as desired.  The raw edges can be turned and stitched or simply finished with a short straight stitches across the ends if the channel fabric is thick.", sBodyText)
        End If
        AppendListItem("Attach elastic along the top edge of the bra cup and bra band.", sBodyText)
        CreateNumberedList(sBodyText)

        ' These names use the literal word Partial rather than sLowerBand. Example: code 2, cup
        ' "Full" and back "Scoop" give
        ' FOUNDATION\FRONT\PARTIALBAND\FullScoopPartialHooksUnderwires.png.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\PARTIALBAND\" & sUpperCup & sBackStyle & "Partial" & sPartialBandClosure & "Underwires.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\PARTIALBAND\" & sUpperCup & sBackStyle & "Partial" & sPartialBandClosure & "TopElastic.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the whole full-coverage bra as one step. It has labelled sub-lists for the center
    ''' piece and cups, an optional mastectomy pocket, assembly and finishing, and places four
    ''' diagrams, or five when the pocket is included.
    ''' </summary>
    Friend Sub SewFullCoverageBra(ByRef sBodyText As String)

        Dim sFCClosure As String = ""

        ' Code 1 gives BackHooks, code 2 gives FrontHooks, and code 4 gives the front word for its
        ' closure. Code 3 or 5 leaves the word empty, giving FullCoverage.png in the closure
        ' folder.
        Select Case udtStyle.BraClosure
            Case 1
                sFCClosure = "BackHooks"
            Case 2
                sFCClosure = "FrontHooks"
            Case 4
                sFCClosure = "FrontVelcro"
        End Select

        giStepCounter += 1
        ' The title is built from the style text, so the heading follows whatever UStyle holds.
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Bra Center Piece and Bra Cups", sBodyText)
        InsertNote("Use a straight stitch to sew the bra cups together.", sBodyText)
        InsertNote("Place the fabric with the greater stretch on the bottom against the feed dogs.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Fuse stabilizer to the WRONG side of the bra center piece. " &
                       "The bra center piece should not stretch in the horizontal direction to keep the bra cups from stretching apart when the bra is worn.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bra center piece lining to the bra center piece.", sBodyText)
        ' This is the same rule as in the full-band center piece: only code 4 also seams the
        ' center front edge.
        Select Case udtStyle.BraClosure
            Case 4
                AppendListItem("Stitch along the top and center front seam allowances.", sBodyText)
            Case Else
                AppendListItem("Stitch along the top seam allowance.", sBodyText)
        End Select
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the lining to the inside and matching the raw edges and press.", sBodyText)

        ' The item joining the lower cup halves is always included here, without the cup-seam test
        ' that StitchingBraCups applies.
        AppendListItem("Stitch the lower right bra cup to the lower left bra cup along the seamline matching the marking symbols.", sBodyText)
        AppendListItem("Stitch the upper bra cup to the lower bra cup along the seamline matching the marking symbols.", sBodyText)
        AppendListItem("Repeat for lining or padding.", sBodyText)
        AppendListItem("Trim and clip the seam allowances and press the cup curved seams over a tailors ham to preserve the shape.", sBodyText)
        AppendListItem("If your fabric is thin or you only have two layers, grade the seam allowances.  Press the horizontal seams up and the vertical seams toward the side of the body.   Topstitch along the seamline.", sBodyText)
        AppendListItem("If your fabric is thick or you have multiple layers, press the cup seams open and top stitch on both sides of the seamline.", sBodyText)
        AppendListItem("If not attaching lining or padding, finish the seams as desired.  Finishing methods include topstitching, covering the seam with nylon tricot, soft lace, or Seams Great.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: code 1 gives FOUNDATION\BACK\FULLBAND\FullCoverageBackHooks.png, and code 4
        ' gives a name in the FRONT folder.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\FullCoverage" & sFCClosure & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' The pocket is basted onto the outer cups before the cups are sewn into the center piece,
        ' so this sub-list must stay between the cup work and the assembly list. Its text largely
        ' matches SewMastectomyPocket, so edits may be needed in both places.
        If udtStyle.Mastectomy Then
            InsertStepLabel("Make Mastectomy Pocket", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the left and right lower pocket panels together matching the marking symbols.", sBodyText)
            AppendListItem("Trim the seams, apply desired seam finish and press.", sBodyText)
            AppendListItem("Stitch the upper pocket cup to the lower pocket cup matching the circle marking symbols along the seamline.", sBodyText)
            AppendListItem("Clip and press the cup curved seam over a tailors ham to preserve the shape.", sBodyText)
            AppendListItem("Finish the seam allowances as desired.", sBodyText)
            AppendListItem("Clean finish the upper edge of the pocket.", sBodyText)
            AppendListItem("With the WRONG side of the pocket against the WRONG side of the outer cups, pin the pocket to the cups.", sBodyText)
            AppendListItem("Baste the pocket section to the outside cup sections stitching from the center front around the bottom of the cups to the top of the sideseam. DO NOT baste across the top of the pocket.", sBodyText)
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "FOUNDATION\FullCoverageMastectomy.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

        InsertStepLabel("Bra Cups and Bra Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the bra cups into the bra center piece matching the marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the curves close to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each side of the bra front to the bra back matching the circle marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam allowances.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        ' Both elastic items refer back to instructions given earlier, which in this module are
        ' the ones AttachingBraElastic writes.
        AppendListItem("Attach elastic along the top edge of the bra band as described above.", sBodyText)
        AppendListItem("Stitch elastic along the entire lower edge of the bra band as described above.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The remaining diagrams differ only by closure folder. Their names carry neither the
        ' closure word nor any cup or back segment.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\FullCoverageBraCups.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        InsertStepLabel("Finish the Bra", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the cup seams as desired.  We recommend attaching underwire casing or bias tape.", sBodyText)
        AppendListItem("Attach elastic to the top and bottom raw edges.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\FullCoverageUnderwires.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\" & sClosure & "\FULLBAND\FullCoverageElastic.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the longline bra as one step with two labelled lists and three fixed diagrams. No
    ''' segment fields are read, so the output does not depend on ConstructingBras having run.
    ''' </summary>
    Friend Sub SewLonglineBra(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Longline Bra"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make Bra Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, baste the upper front lining to the upper front.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lower side front to the lower front along the princess seam line.", sBodyText)
        AppendListItem("Trim the seam allowances and clip just to the stitching line at the waist.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lower side back to the lower back along the princess seam line.", sBodyText)
        AppendListItem("Trim the seam allowances and clip just to the stitching line at the waist.", sBodyText)
        ' The pleats are folded and held before the upper and lower sections are joined, so the
        ' next seam catches them in place.
        AppendListItem("Fold the pleats on the center line of each pleat and bring the upper line of each pleat down to meet the lower line of each pleat. Press the pleats and pin or baste in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the upper bra to the lower bra  matching the marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowance and apply desired seam finish.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two front sections along the center front line.", sBodyText)
        AppendListItem("Trim the seam allowance and apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The first two diagrams follow the first list with a divider between them. The third
        ' comes after the finishing list.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\LonglineBra1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\LonglineBra2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        InsertStepLabel("Finish Bra", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bra front to the bra back along the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowance and apply desired seam finish.", sBodyText)
        AppendListItem("Finish the upper and lower edges of the bra as desired.  Edges can be clean finished or finished with elastic or decorative trim.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\LonglineBra3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the seamless bra as one list of thirteen items and three fixed diagrams. Nothing
    ''' style-dependent is read.
    ''' </summary>
    Friend Sub SewSeamlessBra(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Seamless Bra"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("The seamless bra is gathered into a bias binding on the top and bottom of the front bra cups.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut the bias binding for the top and bottom according to the measurement provided in your style summary.", sBodyText)
        AppendListItem("If the bra cups are to be lined, baste the left and right bra cup lining pieces to the left and right bra cups and treat as one layer for subsequent instructions.", sBodyText)
        AppendListItem("Stitch the bra back to the bra cup at the sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Sew a basting line through each of the three sets of circle markings.", sBodyText)
        AppendListItem("Pin the wrong side of the bias binding to the wrong side of the top edges of the left and right sides of the bra gathering the bra cup between the circles to fit the bias binding.", sBodyText)
        AppendListItem("Stitch the binding to the top edge. Trim the seam allowances.", sBodyText)
        AppendListItem("Roll the bias binding over the seam allowances to the outside of the bra.", sBodyText)
        AppendListItem("Topstitch close to the edge of the bias binding.", sBodyText)
        AppendListItem("Repeat to bind the lower edges of the bra.", sBodyText)
        AppendListItem("Stitch the center front seam together and finish the seam allowance as desired.", sBodyText)
        AppendListItem("Attach the back closure.", sBodyText)
        AppendListItem("Attach the straps where desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The diagrams go out in the order 1, 3, 2. These calls set the order, not the numbers in
        ' the file names.
        sImageName = udtImagePath.GuideSheets & "FOUNDATION\SeamlessBra1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\SeamlessBra3.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\SeamlessBra2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes a fixed pasties step of eight items and one diagram. The three ribbon lengths come
    ''' from figure pairs passed to SetUnitTextPositions.
    ''' </summary>
    Friend Sub SewPasties(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Pasties"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Stitch the dart closed in each of the four sections. Press the darts to one side over a tailor’s ham.", sBodyText)
        AppendListItem("Stitch two section together around the perimeter leaving a small opening through which to turn the pattern.", sBodyText)
        AppendListItem("Turn the pasties pattern right side out.", sBodyText)
        AppendListItem("A small casing around the edge can also be stitched to hold boning or millinery wire, if desired.", sBodyText)
        AppendListItem("Hand stitch the opening shut.", sBodyText)
        ' Each ribbon item keeps its pair in step, for example 28 with 70 and 22 with 56, so
        ' change both figures together.
        AppendListItem("Cut one ribbon " & SetUnitTextPositions("1", "2.5") & " long. Stitch center front of the left and right bra cups to hold the two cups to together at the center front as shown.", sBodyText)
        AppendListItem("Cut two ribbons about " & SetUnitTextPositions("28", "70") & " or the desired length and stitch to the circle markings for the ties around the nape of the neck. Attach the ribbons to the circle markings on the top as shown.", sBodyText)
        AppendListItem("Cut two more lengths of ribbon about " & SetUnitTextPositions("22", "56") & " long for the straps that tie around the back of the body. Attach the ribbons to the circle markings on the side as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\Pasties.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes a fixed four-item decollete step with one diagram and no style input.
    ''' </summary>
    Friend Sub SewDecollete(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Decollete Bra"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish right and left sides of both bra sections.", sBodyText)
        AppendListItem("Turn up the lower edge and stitch to create a casing.", sBodyText)
        AppendListItem("Attach straps.", sBodyText)
        AppendListItem("Insert tie through casing.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\Decollete.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the shelf-bra step for both foundation and swimwear garments. The list is the same
    ''' for both, and only the diagram name depends on the garment type and style text.
    ''' </summary>
    Friend Sub SewShelfBra(ByRef sBodyText As String)

        Dim sVariation As String = ""
        Dim sSubVariation As String = ""
        ' Foundation uses the style text with spaces removed, and adds the space-free style line
        ' only for "Body Shaper". Swimwear uses only the space-free bodice style. Any other
        ' garment type leaves both empty.
        Select Case giGarmentType
            Case gtFoundation
                sVariation = Replace(udtStyleText.UStyle, " ", "")
                If udtStyleText.UStyle = "Body Shaper" Then
                    sSubVariation = Replace(udtStyleText.Styleline, " ", "")
                End If
            Case gtSwimwear
                sVariation = ""
                sSubVariation = Replace(udtStyleText.BodiceStyle, " ", "")
        End Select

        ' The title is set before the counter is raised. The two are independent, so this order
        ' has no effect.
        sStepTitle = "Sew Shelf Bra"
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Attach elastic to the WRONG side of the shelf bra along the lower raw edge.", sBodyText)
        AppendListItem("Fold the elastic to the inside and stitch along the center to secure.", sBodyText)
        AppendListItem("With WRONG sides together, lay the shelf bra against the garment front and baste to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both garment types read from the SWIMWEAR\ELASTIC folder. Example: "Body Shaper" gives
        ' BodyShaper followed by the space-free style line, then ShelfBra.png. An unlisted garment
        ' type gives just ShelfBra.png.
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sVariation & sSubVariation & "ShelfBra.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes a fixed four-item underlay step with two diagrams. The last item describes work done
    ''' after the straps are on, so the text assumes steps that come later in the guide.
    ''' </summary>
    Friend Sub SewNursingBraUnderlay(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Nursing Bra Underlay"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the lower edge of the inner upper cup.", sBodyText)
        AppendListItem("Finish the neckline and armhole edges of the inner upper cup in the same manner as the outer upper cup section.", sBodyText)
        AppendListItem("With the RIGHT side of the underlay against the WRONG side of the outer cups, " &
                       "baste the inner upper cup to the outer upper and lower cup sections matching the sideseams and symbols. The outer upper cup will be slightly smaller than the inner cup.", sBodyText)
        AppendListItem("After completing the bra and attaching the straps, attach velcro or a hook closure to hold the outer cup to the inner cup.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\NursingUnderlay1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\NursingUnderlay2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the pocket as a separate step. "Full Coverage Bra" gets an extra first item and two
    ''' diagrams, while every other style gets one diagram. The pocket text largely repeats the
    ''' mastectomy branch of SewFullCoverageBra.
    ''' </summary>
    Friend Sub SewMastectomyPocket(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Mastectomy Pocket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Only the exact style "Full Coverage Bra" adds the lower-cup joining item. The same test
        ' below picks the diagrams, so text and pictures agree.
        Select Case udtStyleText.UStyle

            Case "Full Coverage Bra"
                AppendListItem("Stitch the lower right pocket cup to the lower left pocket cup along the seamline matching the marking symbols.", sBodyText)
        End Select

        AppendListItem("Stitch the upper pocket cup to the lower pocket cup along the seamline matching the marking symbols.", sBodyText)
        AppendListItem("Clip and press the cup curved seam over a tailors ham to preserve the shape.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the upper edge of the pocket.", sBodyText)
        AppendListItem("With WRONG sides together, of the outer cups, pin the pockets to the out cups.", sBodyText)
        AppendListItem("Baste the pocket section to the outside cup sections stitching from the center front around the bottom of the cups to the top of the sideseam. DO NOT baste across the top of the pocket.", sBodyText)
        CreateNumberedList(sBodyText)

        Select Case udtStyleText.UStyle

            Case "Full Coverage Bra"
                sImageName = udtImagePath.GuideSheets & "FOUNDATION\FullCoverageMastectomy1.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()

                sImageName = udtImagePath.GuideSheets & "FOUNDATION\FullCoverageMastectomy2.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                sImageName = udtImagePath.GuideSheets & "FOUNDATION\MastectomyPocket.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub
    ''' <summary>
    ''' Writes fitting advice as a single bullet list with no diagram. No style values or segment
    ''' fields are read.
    ''' </summary>
    Friend Sub FittingBras(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Fitting Bras "
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("green", "Breasts should not droop or sag inside the bra cups.  The bra should hold the breasts firmly against the chest.", sBodyText)
        AppendBulletItemArrow("green", "The breasts should be held in a somewhat upright and forward position such that the arms when held at the side do brush the breast flesh.", sBodyText)
        AppendBulletItemArrow("green", "The breasts should not be squished inside the bra cups and there should be a slight separation between the breasts.", sBodyText)
        AppendBulletItemArrow("green", "The cup volume should be sufficient to hold the breast flesh.  It should not spill out over the top or sides of the bra cup.", sBodyText)
        AppendBulletItemArrow("green", "Adequate cup volume and a bra band that fits snugly around the rib cage are necessary before the fit of the underwire can be determined.", sBodyText)
        AppendBulletItemArrow("green", "Once the underwire is inserted, it should lie flat against the chest and around the breasts under the rib cage.", sBodyText)
        AppendBulletItemArrow("green", "The neckline of the bra should fit snugly so as to keep the wire in place between the breasts.", sBodyText)
        AppendBulletItemArrow("green", "The bra back should fit snugly with no gaping or sagging at the top of the bra back.  It needs to be substantial enough to pull the wires apart just slightly and behind the breast tissue at the sideseam.", sBodyText)
        AppendBulletItemArrow("green", "The underwire at the armpit should pull the breasts forward toward the front of the body and should not poke into the armpit or the underside of the arm.", sBodyText)
        AppendBulletItemArrow("green", "Straps sewn closer to the sideseams of the bra are better for push up type bras.  They force the breast tissue up and closer to the front producing cleavage.", sBodyText)
        AppendBulletItemArrow("green", "If one breast is larger than the other, create the bra cups for the larger side.  The smaller side can be padded as much as needed to provide the illusion of even distribution.", sBodyText)
        AppendBulletItemArrow("green", "Choice of fabrics will dramatically change the fit of the bra.  The greater the stretch of the fabric, the greater the increase in cup volume.", sBodyText)
        AppendBulletItemArrow("green", "The greatest fabric stretch should run vertically (up and down) on the pattern piece for the lower bra cup.  The greatest stretch of the fabric should run horizontally (across) on the pattern piece for the upper bra cup.", sBodyText)
        AppendBulletItemArrow("green", "Some breast shapes cannot wear bras with underwires.  If the breast flesh extends back under the arm, a non underwire bra is likely to provide greater comfort.  ", sBodyText)
        AppendBulletItemArrow("green", "Underwire casings can be sewn to the bra cup seams in non underwire bras to provide greater support. Wider elastic can also be used in non underwire bras to increase support.", sBodyText)
        AppendBulletItemArrow("green", "Larger breasts need the full cup style with the straps attached closer to the center front of the bra.  This will provide greater support and uplift to the breasts.", sBodyText)
        AppendBulletItemArrow("green", "Larger breasts need a larger, more substantial bra back.  Firmer fabrics should be used.", sBodyText)
        AppendBulletItemArrow("green", "Larger breasts need firmer, more stable fabrics for the lower bra cup.  Stabiliizers made from non-stretch nylon knit can be fused to fabrics for the lower cup to provide more support.  Bonded lace and nylon tricot are both good choices for the lower cup fabrics.", sBodyText)
        AppendBulletItemArrow("green", "Wider straps provide greater support and reduce digging into the shoulders.", sBodyText)
        ' This one item holds three figure pairs, 3/8 with 1, 1/2 with 1.25 and 5/8 with 1.6, each
        ' passed to SetUnitTextPositions separately.
        AppendBulletItemArrow("green", "Wider elastic along the lower band will also provide greater support.  The miminum recommended width is " & SetUnitTextPositions("3/8", "1") & ".  Elastic that is " & SetUnitTextPositions("1/2", "1.25") & " to " & SetUnitTextPositions("5/8", "1.6") & " wide is better for larger bustlines. ", sBodyText)
        CreateBulletList(sBodyText)
    End Sub
    ''' <summary>
    ''' Writes a test-fit bra step with a fixed nine-item list. Its two diagrams are placed one
    ''' after the other with no divider between them, and no segment fields are read.
    ''' </summary>
    Friend Sub SewFittingBra(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Fitting Bra"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Stitch the upper bra cup to the lower bra cup along the seamline matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each side of the bra center piece to the bra back matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam lines.", sBodyText)
        AppendListItem("Staystitch the bra cup seams.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the bra cups into the bra band matching the marking symbols.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.", sBodyText)
        ' The strip length and width use two separate figure pairs, 25 with 65 and 1 with 2.5.
        AppendListItem("Cut two strips of fabric about " & SetUnitTextPositions("25", "65") & " long and " & SetUnitTextPositions("1", "2.5") & " parallel to the lengthwise grainline.", sBodyText)
        AppendListItem("Baste the bra straps to the front and back of the bra, where desired.", sBodyText)
        AppendListItem("Try on the bra and adjust the position of the straps as needed.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\FittingBra1.png"

        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "FOUNDATION\FittingBra2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
End Module
