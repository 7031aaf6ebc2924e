''' <summary>
''' Builds the sewing-step text for historic corsets, stays, bustiers, a waist cincher and a bliaut
''' corset. Each Sew procedure writes one titled step into the caller's sBodyText and places the
''' matching guide-sheet illustrations. Every Sew procedure increments the shared step counter,
''' reads the closure into sCorsetClosure, inserts a divider and a title, then writes labelled
''' numbered lists; each list opens with SetListCounter using sColSpan and closes with
''' CreateNumberedList. Every Sew procedure also calls ApplyCorsetBiasTapes part way through, and
''' that call reads the module-level sCorsetClosure and the current style, so the closure has to be
''' read before it. Image paths are udtImagePath.GuideSheets plus a CORSETS or CLOSURES subfolder,
''' held in the shared sImageName and sImageName1 fields and passed to PlaceImageWithCaptionAbove,
''' which is never passed sBodyText.
''' </summary>
Module modGSHistoricCorsets

    ''' <summary>
    ''' Title text passed to InsertStepTitle. Each Sew procedure overwrites it before use, so
    ''' nothing carries over from one call to the next.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Shared holder for the current illustration path. It is reassigned before each
    ''' PlaceImageWithCaptionAbove call, including the calls inside ApplyCorsetBiasTapes, so after
    ''' that procedure returns it holds the last boning image path.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span passed as text to every SetListCounter call in this module. It is read-only, so
    ''' all numbered lists here use the same span of 3.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Closure name returned by GetCorsetClosure at the start of each Sew procedure. It is then
    ''' read by the closure Select Case blocks and by ApplyCorsetBiasTapes, which has no closure
    ''' parameter of its own.
    ''' </summary>
    Private sCorsetClosure As String = ""
    ''' <summary>
    ''' Path of the closure illustration that is placed last in each sew step. It is module-level
    ''' and is assigned only when the closure is one of "Back Hooks", "Front Hooks", "Back Lacing"
    ''' or "Front Lacing". Each step clears it first, so for any other value it stays empty.
    ''' </summary>
    Private sImageName1 As String = ""

    ''' <summary>
    ''' Writes the step for the four corsets named in the first Select Case, mapping each one to an
    ''' image prefix. It varies the lists for the 18th Corset busk pocket, the 16th Early Corset 2
    ''' tabs and the chosen closure.
    ''' </summary>
    Friend Sub SewCorset1(ByRef sBodyText As String)
        ' Image prefix for the chosen style. For a UStyle outside the four cases it stays empty,
        ' so the paths become CORSETS\1.png and CORSETS\2.png and ApplyCorsetBiasTapes receives an
        ' empty style.
        Dim sCorsetStyle As String = ""

        ' Incremented once per sewing step, before any text for the step is written.
        giStepCounter += 1

        ' The title comes straight from the style text, for example "Sew 18th Corset".
        sStepTitle = "Sew " & udtStyleText.UStyle

        ' Must run before ApplyCorsetBiasTapes and the closure checks below, because all of them
        ' read sCorsetClosure.
        sCorsetClosure = GetCorsetClosure()

        ' Example: "17th Corset 1" gives "Corset4". The images used later are then Corset41.png
        ' and Corset42.png, and the boning image falls to the Case Else path, Corset4Boning.png.
        Select Case udtStyleText.UStyle
            Case "16th Early Corset 1"
                sCorsetStyle = "Corset1"
            Case "16th Early Corset 2"
                sCorsetStyle = "Corset2"
            Case "17th Corset 1"
                sCorsetStyle = "Corset4"
            Case "18th Corset"
                sCorsetStyle = "Corset6"
        End Select

        ' The divider comes before the title, so each step is set apart from whatever was placed
        ' before it.
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch the Sections", sBodyText)
        ' Opens a fresh numbered list. Every list in this module passes True and sColSpan the same
        ' way.
        SetListCounter(True, sColSpan, sBodyText)

        ' Interfacing is added only for the two back closures. Front hooks, front lacing and any
        ' other value skip this item, so the list starts with the strap seam.
        Select Case sCorsetClosure
            Case "Back Hooks", "Back Lacing"
                AppendListItem("Apply interfacing along the center back.", sBodyText)
        End Select

        AppendListItem("With RIGHT sides together, stitch the straps to the corset back matching the marking symbols.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("Repeat to attach the straps to the lining.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch all sections together.", sBodyText)
        AppendListItem("Trim the seams and press all seams open.", sBodyText)
        AppendListItem("Repeat for the lining.", sBodyText)
        AppendListItem("Press all seams open.  DO NOT trim the lining seams.", sBodyText)
        ' Closes the list opened by SetListCounter above. Every item appended since then belongs
        ' to this list.
        CreateNumberedList(sBodyText)

        ' Only the 18th Corset gets a second, separate list for the optional busk pocket, opened
        ' with its own SetListCounter.
        Select Case udtStyleText.UStyle
            Case "18th Corset"
                InsertStepLabel("Make the Busk Pocket - OPTIONAL", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Finish the raw edges of the busk pocket.", sBodyText)
                AppendListItem("Pin the pocket to the inside of the corset as shown and stitch around the three sides leaving the top open to insert the busk.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select
        ' Built after the optional busk list, so the first illustration follows all the text of
        ' the stitching stage. For example, Corset6 gives CORSETS\Corset61.png.
        sImageName = udtImagePath.GuideSheets & "CORSETS\" & sCorsetStyle & "1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' Writes its own labelled list and boning image or images and ends with a divider, so no
        ' divider is placed before the finishing label.
        ApplyCorsetBiasTapes(sCorsetStyle, sBodyText)

        ' The third list of the step; its items depend on the style and the closure below.
        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the corset matching the raw edges.", sBodyText)
        AppendListItem("Stitch the lining to the corset around the entire seam line as shown.", sBodyText)
        AppendListItem("Clip the corners and curves.", sBodyText)
        AppendListItem("Quilt the lining to the corset between the boning, if desired.", sBodyText)

        ' 16th Early Corset 2 makes its tabs from the marked slit lines and then binds the edges.
        ' Every other style binds first and then makes and attaches separate tabs, so the binding
        ' item sits at a different position in the list.
        Select Case udtStyleText.UStyle
            Case "16th Early Corset 2"
                AppendListItem("Slit the lower corset sections of the corset along the marked slit lines to create the tabs.", sBodyText)
                AppendListItem("Finish all raw edges with bias binding.", sBodyText)
            Case Else
                AppendListItem("Finish all raw edges with bias binding.", sBodyText)
                AppendListItem("Make the desired number of tabs.  Stitch two thicknesses together and turn right side out or bind or serge around the raw edges of each tab.", sBodyText)
                AppendListItem("Hand stitch, zig zag stitch or cover seam the tabs to the bottom of the corset where desired overlapping each tab slightly.", sBodyText)
        End Select

        AppendListItem("Cut off the straps to the desired length.", sBodyText)
        AppendListItem("The straps can be sewn to center front, tied on, or attached to a short piece of elastic stitched to the front to allow movement.", sBodyText)
        sImageName1 = ""
        ' Hooks and lacing each add one last list item and choose a CLOSURES illustration. The
        ' front and back variants share the same text and image.
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select
        CreateNumberedList(sBodyText)

        ' Second style image, for example CORSETS\Corset62.png for the 18th Corset.
        sImageName = udtImagePath.GuideSheets & "CORSETS\" & sCorsetStyle & "2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' The closure image and the divider before it are placed only when one of the four
        ' closures has set a path.
        If sImageName1 <> "" Then
            InsertImageDivider()
            PlaceImageWithCaptionAbove(sImageName1, "")
        End If

    End Sub
    ''' <summary>
    ''' Writes the 16th Late Corset step. Unlike SewCorset1, its title is a constant and its images
    ''' and boning prefix are fixed to Corset3.
    ''' </summary>
    Friend Sub Sew16thLateCorset(ByRef sBodyText As String)

        sStepTitle = "16th Late Corset"
        giStepCounter += 1

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch the Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Same rule as the other corset steps: interfacing only for the two back closures.
        Select Case sCorsetClosure
            Case "Back Hooks", "Back Lacing"
                AppendListItem("Apply interfacing along the center back.", sBodyText)
        End Select
        AppendListItem("Stitch reinforcement stitches along the seamlines on the front and side front above and below the circle markings as shown.", sBodyText)
        AppendListItem("Repeat for the lining.", sBodyText)
        AppendListItem("Clip the seam allowances just to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the side front to the front along the seamline between the circle markings.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("Repeat for the front and side front lining sections but DO NOT trim the seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sideseams and shoulder seams.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("Repeat for the lining but DO NOT trim the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Fixed image for the stitched sections; the finishing stage uses Corset32.png.
        sImageName = udtImagePath.GuideSheets & "CORSETS\Corset31.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' Passing Corset3 makes the Case Else branch of ApplyCorsetBiasTapes load
        ' CORSETS\Corset3Boning.png, unless UStyle matches one of its named cases.
        ApplyCorsetBiasTapes("Corset3", sBodyText)

        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the corset matching the raw edges and marking symbols.", sBodyText)
        AppendListItem("Stitch the lining to the corset around the entire seam line as shown.  Stitch around the armholes.", sBodyText)
        AppendListItem("Clip the corners and curves.", sBodyText)
        AppendListItem("Quilt the lining to the corset between the boning, if desired.", sBodyText)
        AppendListItem("Finish all raw edges with binding.", sBodyText)
        sImageName1 = ""
        ' The closure adds the last list item before the list is closed and sets the closure image
        ' placed at the end of the step.
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select

        CreateNumberedList(sBodyText)


        sImageName = udtImagePath.GuideSheets & "CORSETS\Corset32.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        ' Receives whatever path the Select Case left in sImageName1, which is empty when the
        ' closure is none of the four listed names.
        PlaceImageWithCaptionAbove(sImageName1, "")

    End Sub
    ''' <summary>
    ''' Writes the 17th Corset 2 step with princess-seam instructions. Its title and its Corset5
    ''' images are fixed.
    ''' </summary>
    Friend Sub SewSeventeenCorset2(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew 17th Corset 2"

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch the Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Unlike the other corset steps, this interfacing item is added whatever the closure is.
        AppendListItem("Apply interfacing along the center back.", sBodyText)
        AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the front from the top of the princess seam to just below the top matching symbol.", sBodyText)
        AppendListItem("Clip along the curve just to the stitching line but not through it.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the side front along the princess seam matching the marking symbols.", sBodyText)
        AppendListItem("Trim seams, clip curves, and press seams open.", sBodyText)
        AppendListItem("Repeat to stitch the side back to the back.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Trim seams, clip curves, and press seams open.", sBodyText)
        AppendListItem("Repeat the above steps to create the lining but DO NOT trim the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\Corset51.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' Both stitching images are placed before the bias-tape section, with no divider after the
        ' second one here. The next divider comes from the end of ApplyCorsetBiasTapes.
        sImageName = udtImagePath.GuideSheets & "CORSETS\Corset52.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' Corset5 leads to CORSETS\Corset5Boning.png through the Case Else branch, unless UStyle
        ' is one of the named cases.
        ApplyCorsetBiasTapes("Corset5", sBodyText)

        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the corset matching the raw edges.", sBodyText)
        AppendListItem("Stitch the lining to the corset around the entire seam line as shown.  Stitch around the armholes.", sBodyText)
        AppendListItem("Quilt the lining to the corset between the boning, if desired.", sBodyText)
        AppendListItem("Finish all raw edges with bias binding.", sBodyText)
        sImageName1 = ""
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\Corset53.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        PlaceImageWithCaptionAbove(sImageName1, "")

    End Sub
    ''' <summary>
    ''' Writes a four-stage step for the bra-top corset: cups, body, underwires and finishing. Each
    ''' stage has its own list and its own image, BraTopCorset1 through BraTopCorset4.
    ''' </summary>
    Friend Sub SewBraTopCorset(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.UStyle

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Assemble Bra Cups", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Back closures add the interfacing item at the top of the cup list, not in the later body
        ' list.
        Select Case sCorsetClosure
            Case "Back Hooks", "Back Lacing"
                AppendListItem("Apply interfacing along the center back.", sBodyText)
        End Select
        AppendListItem("Staystitch the upper and lower edges of the upper bra cup.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lower bra cup sections.", sBodyText)
        AppendListItem("Press the seams open and top stitch on each side of the stitching line.", sBodyText)
        AppendListItem("WiTH RIGHT sides together, stitch the upper bra cup to the lower bra cup.", sBodyText)
        AppendListItem("Press the seams open and top stitch on each side of the stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BraTopCorset1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        InsertStepLabel("Assemble the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the corset front sections together.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the corset back sections together.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bra cup to the corset front.", sBodyText)
        AppendListItem("Trim the seams and clip curves and press the seams up.", sBodyText)
        CreateNumberedList(sBodyText)


        sImageName = udtImagePath.GuideSheets & "CORSETS\BraTopCorset2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' The Case Else branch yields CORSETS\BraTopCorsetBoning.png unless UStyle is one of the
        ' named cases.
        ApplyCorsetBiasTapes("BraTopCorset", sBodyText)


        InsertStepLabel("Attach the Underwires", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Measurements are passed to SetUnitTextPositions as string pairs, and the text it returns
        ' is joined into the item. The same pair, "1/2" and "1.25", is reused for each allowance
        ' below.
        AppendListItem("Measure around the cup seam from the center front to the underarm seam to determine how much underwire channel you need.  Add " & SetUnitTextPositions("1", "2.5") & " to this measurement.", sBodyText)
        AppendListItem("Working from the WRONG side of the bra, stitch the underwire channel on the inside of the bra cup along the bra cup seam line through both seam allowances being careful not to stitch through the bra fashion fabric.", sBodyText)
        AppendListItem("The underwire channel should hang over the top of the center front for about " & SetUnitTextPositions("1/2", "1.25") & ".  This overhang will be turned back and stitched to prevent the wire from poking out from the top of the underwire channel.", sBodyText)
        AppendListItem("The underwire channel should end about " & SetUnitTextPositions("1/2", "1.25") & " short at the underarm.  The raw edge at the underarm will be covered by the elastic stitched along the top of the seam.", sBodyText)
        AppendListItem("Stitch very close the inner edge of the casing pulling it taut as you sew to help it roll to the inside when finished. ", sBodyText)
        AppendListItem("Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("Trim the bra cup seam allowances close to the stitching.", sBodyText)
        AppendListItem("Press the underwire channel and seam allowances to the inside of the bra cups.", sBodyText)
        AppendListItem("On the RIGHT side of the bra, topstitch along the cup seam line as close to the stitching line as possible.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        AppendListItem("On the WRONG side of the bra, topstitch along the outside edge of the underwire channel.  Stop stitching about " & SetUnitTextPositions("1/2", "1.25") & " below the top of the center front.", sBodyText)
        ' This procedure serves more than one UStyle. Only when UStyle is exactly "Underwire Bra"
        ' is the wire-insertion item added, which moves the final item down one number.
        If udtStyleText.UStyle = "Underwire Bra" Then
            AppendListItem("Insert the underarm tip of the wire into the channel.  Most wires have a colored tip the designates the center front of the wire.", sBodyText)
        End If
        AppendListItem("Finish the raw edges of the underwire casing at center front, as desired.  The raw edges can be turned and stitched or simply finished with a short straight stitches across the ends if the channel fabric is thick.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BraTopCorset3.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Front and back are joined at the side seams only in this last stage, after the underwire
        ' channel work.
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams.", sBodyText)
        AppendListItem("Repeat for the lining patterns.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press ALL seams open. DO NOT trim lining seam allowances", sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the garment matching the raw edges on all sides and baste around the entire corset to secure.", sBodyText)
        AppendListItem("Bind all raw edges with bias tape.", sBodyText)

        sImageName1 = ""
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BraTopCorset4.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        PlaceImageWithCaptionAbove(sImageName1, "")


    End Sub
    ''' <summary>
    ''' Writes the PMB bustier step. It reads the closure only for ApplyCorsetBiasTapes, adds no
    ''' closure list item or closure image, and its finishing list is the same for every closure.
    ''' </summary>
    Friend Sub SewPMBBustier(ByRef sBodyText As String)


        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        ' A note and a blank row are inserted only when udtStyle.UClosure equals 2. For any other
        ' value the step goes straight to the stitching label.
        If udtStyle.UClosure = 2 Then
            InsertNote("The separating zipper is shown in the center back seam.  Steps to complete the bustier with a center front zipper are identical.", sBodyText)
            InsertBlankRow(sBodyText)
        End If

        InsertStepLabel("Stitch the Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the bustier front sections together.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bustier back sections together.", sBodyText)
        AppendListItem("Trim the seams and clip curves and press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams.", sBodyText)
        AppendListItem("Repeat for the lining patterns.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press ALL seams open. DO NOT trim lining seam allowances.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BustierPMB1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' With UStyle "Bustier" this loads CORSETS\BustierPMBBoning.png; for other unnamed styles
        ' the Case Else path gives PMBBoning.png.
        ApplyCorsetBiasTapes("PMB", sBodyText)

        InsertStepLabel("Finish the Bustier", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges on all sides.", sBodyText)
        AppendListItem("Turn the seam allowances in along the zipper tape and press.", sBodyText)
        AppendListItem("Stitch along the top and bottom of the bustier to secure leaving the center seams open.", sBodyText)
        AppendListItem("Trim the seams, clip the curves and turn right side out and press.", sBodyText)
        AppendListItem("Turn in the seam allowances along the zipper and top stitch to secure.", sBodyText)

        CreateNumberedList(sBodyText)

        ' Last output of the step; no divider follows it here.
        sImageName = udtImagePath.GuideSheets & "CORSETS\BustierPMB2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes the PMV bustier step. Unlike the PMB version, it binds the edges and adds the closure
    ''' item and the closure image.
    ''' </summary>
    Friend Sub SewPMVBustier(ByRef sBodyText As String)

        sStepTitle = "Sew " & udtStyleText.UStyle

        giStepCounter += 1

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch the Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)


        ' Back closures add interfacing first, which moves the numbering of every later item in
        ' this list.
        Select Case sCorsetClosure
            Case "Back Hooks", "Back Lacing"
                AppendListItem("Apply interfacing along the center back.", sBodyText)
        End Select
        AppendListItem("With RIGHT sides together, stitch the corset front sections together.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the corset back sections together.", sBodyText)
        AppendListItem("Trim the seams and clip curves and press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams.", sBodyText)
        AppendListItem("Repeat for the lining patterns.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press ALL seams open. DO NOT trim lining seam allowances.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BustierPMV1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' For UStyle "Bustier" the boning image is CORSETS\BustierPMVBoning.png.
        ApplyCorsetBiasTapes("PMV", sBodyText)

        InsertStepLabel("Finish the Bustier", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The lining goes on WRONG sides together and is basted. The PMB version instead pins
        ' RIGHT sides together and turns the bustier.
        AppendListItem("With WRONG sides together, pin the lining to the garment matching the raw edges on all sides and baste around the entire bustier to secure.", sBodyText)
        AppendListItem("Bind all raw edges with bias tape.", sBodyText)

        sImageName1 = ""
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BustierPMV2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        PlaceImageWithCaptionAbove(sImageName1, "")

    End Sub
    ''' <summary>
    ''' Writes the stay step without a section-stitching list. It starts with the bias tapes, then
    ''' finishes the stay, and the boning style decides the tab items and the main image.
    ''' </summary>
    Friend Sub HistoricSewRenaissanceStay(ByRef sBodyText As String)
        ' Set to "SewnOn" when either condition below holds; otherwise it stays empty, which
        ' selects the tabless text and image.
        Dim sBoningStyle As String = ""

        ' Either condition is enough. With CorsetTabs = 1, even "Corset Stay 2" gets the sewn-on
        ' tab items and RenaissanceStay1.png.
        If udtStyle.CorsetTabs = 1 Or udtStyleText.UStyle = "Corset Stay 1" Then sBoningStyle = "SewnOn"

        giStepCounter += 1

        sStepTitle = "Sew Renaissance Stay"

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        ' For the stay styles named in ApplyCorsetBiasTapes, the boning image is chosen by
        ' closure, not by this argument. For example, "Front Hooks" gives
        ' RenaissanceStayBoningFrontHooks.png.
        ApplyCorsetBiasTapes("RenaissanceStay", sBodyText)

        InsertStepLabel("Finish the Stay", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the stay matching the raw edges.", sBodyText)
        AppendListItem("Finish all raw edges with bias binding.", sBodyText)

        If sBoningStyle = "SewnOn" Then
            AppendListItem("Make the desired number of tabs.  Stitch two thicknesses together and turn right side out or bind or serge around the raw edges of each tab.", sBodyText)
            AppendListItem("Hand stitch, zig zag stitch or cover seam the tabs to the bottom of the stay where desired.", sBodyText)
        End If
        sImageName1 = ""
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select
        CreateNumberedList(sBodyText)
        ' RenaissanceStay1.png goes with the tab items above, and RenaissanceStay2.png with the
        ' tabless list.
        If sBoningStyle = "SewnOn" Then
            sImageName = udtImagePath.GuideSheets & "CORSETS\RenaissanceStay1.png"
        Else
            sImageName = udtImagePath.GuideSheets & "CORSETS\RenaissanceStay2.png"
        End If

        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        PlaceImageWithCaptionAbove(sImageName1, "")

    End Sub
    ''' <summary>
    ''' Writes the waist cincher step: stitching, bias tapes and finishing, with WaistCincher1 and
    ''' WaistCincher2 images plus the closure image.
    ''' </summary>
    Friend Sub HistoricSewWaistCincher(ByRef sBodyText As String)

        sStepTitle = "Sew Waist Cincher"
        giStepCounter += 1

        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Assemble the Waist Cincher", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Back closures add interfacing as the first item, before the seam-trimming items.
        Select Case sCorsetClosure
            Case "Back Hooks", "Back Lacing"
                AppendListItem("Apply interfacing along the center back.", sBodyText)
        End Select
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch all sections together.", sBodyText)
        AppendListItem("Trim the seams and press all seams open.", sBodyText)
        AppendListItem("Repeat for the lining.", sBodyText)
        AppendListItem("Press all seams open.  DO NOT trim the lining seams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\WaistCincher1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        ' The Case Else branch yields CORSETS\WaistCincherBoning.png for UStyle values not named
        ' there.
        ApplyCorsetBiasTapes("WaistCincher", sBodyText)


        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With WRONG sides together, pin the lining to the corset matching the raw edges.", sBodyText)
        AppendListItem("Stitch the lining to the corset around the entire seam line as shown.", sBodyText)
        AppendListItem("Quilt the lining to the corset between the boning, if desired.", sBodyText)
        AppendListItem("Finish all raw edges with bias binding.", sBodyText)
        sImageName1 = ""
        Select Case sCorsetClosure
            Case "Back Hooks", "Front Hooks"
                AppendListItem("Attach hooks and eyes along the center seam.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\HKSLined.png"
            Case "Back Lacing", "Front Lacing"
                AppendListItem("Attach eyelets down the center between the two boning tapes as shown in the illustration for suggested boning.", sBodyText)
                sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"
        End Select
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\WaistCincher2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        PlaceImageWithCaptionAbove(sImageName1, "")

    End Sub
    ''' <summary>
    ''' Writes the shortest step: a two-item side-seam list, the bias tapes, a one-item finishing
    ''' list and a single closing image. No closure item or closure image is added.
    ''' </summary>
    Friend Sub HistoricSewBliautCorset(ByRef sBodyText As String)

        sStepTitle = "Sew Bliaut Corset"
        giStepCounter += 1

        ' Read only so that ApplyCorsetBiasTapes sees the current closure; nothing else here uses
        ' it.
        sCorsetClosure = GetCorsetClosure()

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams.", sBodyText)
        AppendListItem("Clip curves and press the seams open.", sBodyText)
        CreateNumberedList(sBodyText)

        ' No image or divider is placed between the first list and this call, so the boning image
        ' is the first illustration of the step.
        ApplyCorsetBiasTapes("BliautCorset", sBodyText)

        InsertStepLabel("Finish the Corset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach lining to the remaining raw edges and bind or clean finish as desired.", sBodyText)

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "CORSETS\BliautCorset2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes the bias-tape and boning section shared by every Sew procedure: a label, notes and a
    ''' four-item list, then boning illustrations. The images are chosen from udtStyleText.UStyle,
    ''' the sStyle prefix and the module-level sCorsetClosure, and the section ends with a divider.
    ''' </summary>
    Friend Sub ApplyCorsetBiasTapes(ByVal sStyle As String, ByRef sBodyText As String)

        InsertStepLabel("Apply Bias Tapes", sBodyText)

        ' Always inserted, and ahead of the style-specific note, so every caller's section opens
        ' with the same note.
        InsertNote("Boning will not be shown in construction illustrations for clarity purposes.", sBodyText)

        ' Only the 18th Corset gets the extra note on horizontal bones, which matches the two
        ' boning images it receives below.
        Select Case udtStyleText.UStyle
            Case "18th Corset"
                InsertNote("For later period corsets, two to five horizontal bones can be added as shown.  Attach the bias tapes for the horizontal bones on a separate piece of fabric.  Stitch the fabric section to the corset stretching the body of the corset when stitching to create the rounded shape.", sBodyText)
        End Select

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing, interlining, or other stiffener to the WRONG side of each lining section, as desired.", sBodyText)
        AppendListItem("Cut and apply the bias tapes as shown to the WRONG side of the lining.  The number and placement of the bones will depend upon the size of the corset and the desired shaping.  See the illustration on suggested boning locations.", sBodyText)
        ' The shortening length is built at run time by SetUnitTextPositions from the pair "3/8"
        ' and "1".
        AppendListItem("Cut the boning " & SetUnitTextPositions("3/8", "1") & " shorter than the tape and insert into each casing.", sBodyText)
        AppendListItem("Using a zipper or piping foot, stitch across the end of each tape close to the boning to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The style decides the path pattern. Bustier adds sStyle after "Bustier", the stays
        ' ignore sStyle and use the closure, 18th Corset places two numbered images, and every
        ' other style uses sStyle plus Boning.png.
        Select Case udtStyleText.UStyle
            Case "Bustier"
                sImageName = udtImagePath.GuideSheets & "CORSETS\Bustier" & sStyle & "Boning.png"
                PlaceImageWithCaptionAbove(sImageName, "suggested boning locations")
            Case "Renaissance Stay", "Corset Stay 1", "Corset Stay 2"
                ' Spaces are removed from the closure, so "Back Lacing" becomes
                ' RenaissanceStayBoningBackLacing.png. This branch depends on the caller having
                ' set sCorsetClosure first.
                sImageName = udtImagePath.GuideSheets & "CORSETS\RenaissanceStayBoning" & Replace(sCorsetClosure, " ", "") & ".png"
                PlaceImageWithCaptionAbove(sImageName, "suggested boning locations")
            Case "18th Corset"
                ' With sStyle "Corset6" from SewCorset1, this gives Corset6Boning1.png, then
                ' Corset6Boning2.png after a divider.
                sImageName = udtImagePath.GuideSheets & "CORSETS\" & sStyle & "Boning1.png"
                PlaceImageWithCaptionAbove(sImageName, "suggested boning locations")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "CORSETS\" & sStyle & "Boning2.png"
                PlaceImageWithCaptionAbove(sImageName, "suggested boning locations")
            Case Else
                sImageName = udtImagePath.GuideSheets & "CORSETS\" & sStyle & "Boning.png"
                PlaceImageWithCaptionAbove(sImageName, "suggested boning locations")
        End Select
        ' Closing divider for every branch. It separates this section from the caller's next
        ' label, so no caller places a divider before that label.
        InsertImageDivider()

    End Sub

End Module
