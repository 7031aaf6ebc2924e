''' <summary>
''' Builds the hem step of a sewing guide sheet, with one routine per hem type. Each routine
''' advances the shared step counter, inserts an image divider and a step title, and writes a bullet
''' or numbered list of instructions by passing the caller's ByRef sBodyText to each helper in turn.
''' It then places one or two illustrations from the HEMLINES folder under udtImagePath.GuideSheets.
''' Every list is opened with SetBulletListCounter or SetListCounter before its items and closed
''' with CreateBulletList or CreateNumberedList after them. The routines share sImageName and
''' sStepTitle as scratch values, and a few of them read the global style records to choose their
''' text or image.
''' </summary>
Friend Module modGSHemlines
    ''' <summary>
    ''' Scratch path that is reassigned immediately before each PlaceImageWithCaptionAbove call, so
    ''' no value carries over between routines.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Shared step title that every routine sets before InsertStepTitle, except FoldedHem, which
    ''' uses a local variable and leaves this field unchanged.
    ''' </summary>
    Private sStepTitle As String = ""

    ''' <summary>
    ''' Column span passed as a string to every list-start call in this module, so all hem lists use
    ''' the same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Three bullet steps (trim or serge, fold half the allowance, fold again and stitch), followed
    ''' by an illustration chosen from the garment style.
    ''' </summary>
    Friend Sub CleanFinishHem(ByRef sBodyText As String)

        'clean finish hem for pants, shorts, skirts, and bodices
        sStepTitle = "Hem Garment"

        ' The counter is advanced once, before the divider and title, so each routine call counts
        ' as exactly one step; every routine here repeats this order.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The bullet list is opened before any items are appended and is closed by
        ' CreateBulletList once the last item is added.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "If the fabric is bulky, trim the seam allowances prior to turning up the hem.  Serging the raw edges can also be done to eliminate bulk.", sBodyText)
        AppendBulletItemArrow("red", "Fold up 1/2 the hem allowance and press.", sBodyText)
        AppendBulletItemArrow("green", "Fold up again, press and stitch close to the folded edge.", sBodyText)
        CreateBulletList(sBodyText)

        ' The lower style is checked first, so "Briefs" always gets the briefs image, even when
        ' HemShape is 2. A non-Briefs style with HemShape 2 gets the shirt-tail image, and any
        ' other HemShape gets the clean-finish image.
        If udtStyleText.LStyle = "Briefs" Then
            sImageName = udtImagePath.GuideSheets & "HEMLINES\HemlineBriefs.png"
        Else
            If udtStyle.HemShape = 2 Then  'Shirt Tail Hem
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemShirtTail.png"
            Else
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemCleanFinish.png"
            End If
        End If
        ' The empty second argument places the image with no caption text.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the same three bullets as CleanFinishHem but always uses the shirt-tail image, so for
    ''' a non-Briefs style with HemShape 2 both routines give identical output.
    ''' </summary>
    Friend Sub ShirtTailHem(ByRef sBodyText As String)

        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "If the fabric is bulky, trim the seam allowances prior to turning up the hem.  Serging the raw edges can also be done to eliminate bulk.", sBodyText)
        AppendBulletItemArrow("red", "Fold up 1/2 the hem allowance and press.", sBodyText)
        AppendBulletItemArrow("green", "Fold up again, press and stitch close to the folded edge.", sBodyText)
        CreateBulletList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemShirtTail.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Gives advice on marking the hem rather than sewing it: six bullets on fit, fabric, marking
    ''' flat versus on the body, and letting bias garments hang before hemming.
    ''' </summary>
    Friend Sub FoldedHem(ByRef sBodyText As String)

        ' A local title is used here, so the module-level sStepTitle keeps whatever value an
        ' earlier routine gave it.
        Dim sMarkingsStep As String = ""
        sMarkingsStep = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sMarkingsStep, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "Try on the garment after the hem is marked to be certain the location of the hem is flattering.", sBodyText)
        AppendBulletItemArrow("red", "Consider the type of fabric and the shape of the hem before deciding on the width of the hemline.", sBodyText)
        AppendBulletItemArrow("green", "The hemline of garments worn on the upper torso may be marked with the garment laying flat on a table.", sBodyText)
        AppendBulletItemArrow("gold", "For lower torso garments, mark the hem on the body.  Nuances of abdomen and derriere shapes may cause the hem to be marked in a much different manner than they would be marked on a flat surface.", sBodyText)
        AppendBulletItemArrow("gray", "Be certain to wear the undergarments and shoes you will wear with the garment during the marking process.", sBodyText)
        ' The sixth bullet reuses "blue" after the five-colour sequence blue, red, green, gold,
        ' gray.
        AppendBulletItemArrow("blue", "For flared, bias cut, and circular skirts, allow the garment to hang for 24 hours before marking and hemming.", sBodyText)
        CreateBulletList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemFolded.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Finishes the front with a double-folded hem and the back with a single fold, unless the
    ''' upper style leaves no front hem to sew.
    ''' </summary>
    Friend Sub HybridHem(ByRef sBodyText As String)

        'hybrid hem for pants, shorts, sarongs, circular skirts, and bodices
        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' "Tie Front" produces only the two back steps and the HemHybrid2 image. Every other upper
        ' style produces four steps, front then back, and both images in the order HemHybrid1,
        ' HemHybrid2.
        Select Case udtStyleText.UStyle
            Case "Tie Front"
                ' Every numbered list in this module passes True as the first argument together
                ' with the shared column span.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("On the garment BACK, finish the raw edge at the bottom of garment.", sBodyText)
                AppendListItem("Fold the back up along the marked hemline and stitch into place.", sBodyText)
                CreateNumberedList(sBodyText)
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemHybrid2.png"
                ' Each branch places its own images after closing its list, so the illustrations
                ' always follow the instructions.
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("On the garment FRONT, fold up 1/2 the hem allowance and press.", sBodyText)
                AppendListItem("Fold up again along the seam line, press, and stitch close to the folded edge.", sBodyText)
                AppendListItem("On the garment BACK, finish the raw edge at the bottom of garment.", sBodyText)
                AppendListItem("Fold the back up along the marked hemline and stitch into place.", sBodyText)
                CreateNumberedList(sBodyText)
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemHybrid1.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemHybrid2.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select

    End Sub
    ''' <summary>
    ''' Four numbered steps: join the garment and facing side seams, finish them, then finish and
    ''' fold up the back hem.
    ''' </summary>
    Friend Sub SewRoundFrontHem(ByRef sBodyText As String)

        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the garment and facing sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("On the garment BACK, finish the raw edge at the bottom of garment.", sBodyText)
        AppendListItem("Fold the back up along the marked hemline and stitch into place.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemRoundFront.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Faces a curved side hem in five steps. The facing side seams are stitched and clipped only
    ''' to the marking, then the facing is sewn along the hemline, trimmed and clipped, turned and
    ''' secured.
    ''' </summary>
    Friend Sub SewRoundSideHem(ByRef sBodyText As String)

        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing sideseams to the marking.", sBodyText)
        AppendListItem("Clip the seam allowance to the marking and press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing to the garment along the hemline.", sBodyText)
        AppendListItem("Trim the seams and clip the curves.", sBodyText)
        AppendListItem("Turn the facing to the inside, press, and stitch to secure.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemRoundSide.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' This step is titled "Hem Pant Legs" instead of "Hem Garment". It uses a single fold secured
    ''' with a stretch-type stitch, with no second fold.
    ''' </summary>
    Friend Sub SewTightsHem(ByRef sBodyText As String)

        'tights, long-johns, long underwear
        sStepTitle = "Hem Pant Legs"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the hem allowances to the inside of the garment and press.", sBodyText)
        AppendListItem("Using a stretch stitch, narrow zigzag stitch, or overlock stitch, stitch along the raw edge to secure.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemTights.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' The instruction text is identical to SewRoundFrontHem; only the HemWeskit image differs, so
    ''' a wording change must be made in both routines.
    ''' </summary>
    Friend Sub SewWeskitHem(ByRef sBodyText As String)

        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the garment and facing sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("On the garment BACK, finish the raw edge at the bottom of garment.", sBodyText)
        AppendListItem("Fold the back up along the marked hemline and stitch into place.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemWeskit.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Six steps: optionally interface the facing, then seam the facing sides, sew the facing to
    ''' the hemline, finish the seams, and turn and topstitch the facing.
    ''' </summary>
    Friend Sub SewVFrontVBackHem(ByRef sBodyText As String)

        'hem for bodices with V-front and v-back styling
        sStepTitle = "Hem Garment"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The step "Trim the seam allowances and apply desired seam finish" appears twice, once
        ' after the side seams and once after the hemline seam.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the hemline facing, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the hemline facing to the garment along the hemline seam.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Turn the facing to the inside and stitch along the top of the facing to secure.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemVFrontVBack.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Builds the fishtail from front and back pieces. Its centre seams are sewn first, then each
    ''' piece is joined to the matching skirt panel, and the seams are pressed toward the fishtail.
    ''' </summary>
    Friend Sub SewFishtailHem(ByRef sBodyText As String)

        'hem for tent style one piece garments with godets in sideseam
        sStepTitle = "Sew Fishtail Hem"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the fish tail center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the fish tail center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the fish tail front to the skirt front.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the fish tail back to the skirt back.", sBodyText)
        AppendListItem("Trim and clip seam allowances and apply any desired seam finish.", sBodyText)
        AppendListItem("Press seams down toward the fishtail.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Each routine ends by placing its image, so the picture appears after the list that the
        ' routine has just closed.
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemFishtail.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

End Module
