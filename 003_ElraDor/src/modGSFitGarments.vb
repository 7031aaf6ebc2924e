''' <summary>
''' Builds the "Fit Garments" section of a guide sheet as text, through five public entry points
''' that differ only in which styles they handle and which sewing steps they pick. Each entry point
''' calls its matching intro first, then the sewing-step writers for the style in
''' udtStyleText.UStyle, passing the same ByRef sBodyText along so that text builds up in call
''' order. Each intro raises the shared giStepCounter, writes a divider and the step title, fills
''' one bullet list, and then calls FitGarmentPics to place a picture. Some entry points also read
''' or set the global gbShirtSleeve, or branch on udtStyle.LWaist or udtStyle.FDarts, before
''' choosing steps.
''' </summary>
Module modGSFitGarments

    ''' <summary>
    ''' Every intro sets this to "Fit Garments" before passing it to InsertStepTitle, so the empty
    ''' starting value is never written out.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Every intro passes this unchanged to SetBulletListCounter, and no code in this module
    ''' assigns it, so each intro uses the same value.
    ''' </summary>
    Private sColSpan As String = "3"
    ''' <summary>
    ''' Kept at module level. A style that FitGarmentPics does not list places no picture, so the
    ''' path from the previous call is never shown for it.
    ''' </summary>
    Private sImageName As String = ""


    ''' <summary>
    ''' Writes the intro first, then the sewing steps in the order they are called. A style that is
    ''' not listed below, such as "Bodice Sloper" or "Strapless Bodice", which the intro does
    ''' handle, gets the intro but no picture or sewing steps.
    ''' </summary>
    Friend Sub PMBFitGarmentGuide(ByRef sBodyText As String)

        PMBFitGarmentsIntro(sBodyText)

        ' All four styles share the sequence darts, center seams, zipper, seams. The dress adds
        ' set-in sleeves, and pants and skirt finish with the waistband. A style that has no case
        ' here leaves sBodyText with only the intro.
        Select Case udtStyleText.UStyle
            Case "Fitting Dress"
                ' Every call to SewFitGarmentDarts in this module passes True for both flags.
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
                SewFitGarmentsSetInSleeves(sBodyText)
            Case "Strapless Fitting Dress"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
            Case "Fitting Pants"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
                SewFitGarmentWaistband(sBodyText)
            Case "Fitting Skirt"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
                SewFitGarmentWaistband(sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the guide above: the intro first, then the steps for the style.
    ''' Here, though, the sleeve choice is read before the steps are chosen.
    ''' </summary>
    Friend Sub PMCFitGarmentGuide(ByRef sBodyText As String)

        PMCFitGarmentsIntro(sBodyText)

        ' The sleeve choice is read after the intro, so it can change only the sewing steps, not
        ' the bullets. In this routine only "Fitting Top" reads it, but the global keeps the value
        ' for any code that runs later.
        gbShirtSleeve = GetGSShirtSleeve()
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                ' The two tests are opposites, so exactly one branch runs. True gives shirt
                ' sleeves with no separate seams call, and False gives side seams followed by
                ' set-in sleeves.
                If gbShirtSleeve Then SewFitGarmentsShirtSleeves(sBodyText)
                If gbShirtSleeve = False Then
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentsSetInSleeves(sBodyText)
                End If
            ' The leotard gets no darts and no separate seams step. It goes from center seams and
            ' zipper straight to shirt sleeves and then the elastic for the leg openings.
            Case "Fitting Leotard"
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentsShirtSleeves(sBodyText)
                SewElasticLegs(sBodyText)
            Case "Fitting Pants"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
                SewFitGarmentWaistband(sBodyText)
            ' Unlike the pants just above, and unlike the skirt in the first guide, this skirt
            ' sews the seams before the zipper, so its text comes out in that order.
            Case "Fitting Skirt"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                SewFitGarmentSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentWaistband(sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' The intro for pants and skirt carries no waistband or zipper bullets here, because the waist
    ''' type chosen below decides whether those steps appear at all.
    ''' </summary>
    Friend Sub JALTELIXFitGarmentGuide(ByRef sBodyText As String)

        JALTELIXFitGarmentsIntro(sBodyText)

        ' The sleeve flag is set to True before the Select, so "Fitting Top" always takes the
        ' shirt-sleeve path, and no seams or set-in sleeve text is written for it in this routine.
        gbShirtSleeve = True
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                ' Darts are written only when FDarts is above zero. A zero or negative count skips
                ' straight to the center seams.
                If udtStyle.FDarts > 0 Then
                    SewFitGarmentDarts(True, True, sBodyText)
                End If
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                If gbShirtSleeve Then SewFitGarmentsShirtSleeves(sBodyText)
                If gbShirtSleeve = False Then
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentsSetInSleeves(sBodyText)
                End If
            Case "Fitting Pants"
                SewFitGarmentCenterSeams(sBodyText)
                ' An LWaist of 2 gives zipper, seams and a waistband. Any other value gives seams
                ' and an elastic waist, with no zipper step. For example, LWaist 1 yields center
                ' seams, then seams, then elastic waist.
                If udtStyle.LWaist = 2 Then
                    InsertZippers(sBodyText)
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentWaistband(sBodyText)
                Else
                    SewFitGarmentSeams(sBodyText)
                    SewElasticWaist(sBodyText)
                End If
            Case "Fitting Skirt"
                ' Here the LWaist test wraps the whole sequence, so a skirt with an LWaist other
                ' than 2 also skips the center seams and gets only seams and the elastic waist.
                If udtStyle.LWaist = 2 Then
                    SewFitGarmentCenterSeams(sBodyText)
                    InsertZippers(sBodyText)
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentWaistband(sBodyText)
                Else
                    SewFitGarmentSeams(sBodyText)
                    SewElasticWaist(sBodyText)
                End If
        End Select

    End Sub

    Friend Sub PMTFitGarmentGuide(ByRef sBodyText As String)

        PMTFitGarmentsIntro(sBodyText)

        ' In this guide "Fitting Shirt" takes the place of "Fitting Top". FitGarmentPics maps that
        ' name to the shirt picture no matter what the program flag is.
        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                ' The flag is set only for the shirt, and only after the intro has run. For pants
                ' and leotard, this routine leaves gbShirtSleeve at whatever value it already
                ' held.
                gbShirtSleeve = True
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentsShirtSleeves(sBodyText)
            Case "Fitting Pants"
                SewFitGarmentDarts(True, True, sBodyText)
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentSeams(sBodyText)
                SewFitGarmentWaistband(sBodyText)
            Case "Fitting Leotard"
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentsShirtSleeves(sBodyText)
                ' This leotard writes a seams step between the shirt sleeves and the elastic legs,
                ' which the leotard sequences in the PMC and PMV guides leave out.
                SewFitGarmentSeams(sBodyText)
                SewElasticLegs(sBodyText)
        End Select

    End Sub

    Friend Sub PMVFitGarmentGuide(ByRef sBodyText As String)

        PMVFitGarmentsIntro(sBodyText)

        ' As in the PMC guide, the sleeve choice is read after the intro. Here too only "Fitting
        ' Top" tests it.
        gbShirtSleeve = GetGSShirtSleeve()
        Select Case udtStyleText.UStyle
            Case "Fitting Bra"
                ' The bra goes through a single dedicated writer instead of the shared seam,
                ' zipper and sleeve steps. Its intro writes just one style bullet.
                SewFittingBra(sBodyText)
            Case "Fitting Leotard"
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                SewFitGarmentsShirtSleeves(sBodyText)
                SewElasticLegs(sBodyText)
            Case "Fitting Top"
                ' This top has no darts call, unlike the "Fitting Top" in the PMC and JALTELIX
                ' guides. It starts directly with the center seams.
                SewFitGarmentCenterSeams(sBodyText)
                InsertZippers(sBodyText)
                If gbShirtSleeve Then SewFitGarmentsShirtSleeves(sBodyText)
                If gbShirtSleeve = False Then
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentsSetInSleeves(sBodyText)
                End If
            Case "Fitting Pants"
                SewFitGarmentCenterSeams(sBodyText)
                If udtStyle.LWaist = 2 Then
                    InsertZippers(sBodyText)
                    SewFitGarmentSeams(sBodyText)
                    SewFitGarmentWaistband(sBodyText)
                Else
                    SewFitGarmentSeams(sBodyText)
                    SewElasticWaist(sBodyText)
                End If
        End Select

    End Sub

    Friend Sub PMBFitGarmentsIntro(ByRef sBodyText As String)
        ' The shared step count goes up by one for each intro, before the title is written.
        ' Calling an intro twice would therefore use two step numbers.
        giStepCounter += 1
        sStepTitle = "Fit Garments"

        ' The order of these writes is divider, step title, bullet-list setup, then the bullets.
        ' It places the title above the list in sBodyText.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)


        ' Bullets are chosen by exact style name. A style with no case here still gets the closing
        ' help bullet below, so the list is never left empty.
        Select Case udtStyleText.UStyle
            ' "Bodice Sloper" shares the dress bullets, including the sleeve and zipper lines,
            ' even though the guide above writes no sewing steps for it.
            Case "Fitting Dress", "Bodice Sloper"
                AppendBulletItemArrow("blue", "It Is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the waist line across the waist, the hip line across the skirt, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance And without a hem allowance on the sleeve And skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            ' The strapless styles drop the biceps line and the sleeve bullet, because no sleeves
            ' are sewn for them.
            Case "Strapless Bodice", "Strapless Fitting Dress"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the waist line across the waist, and the hip line across the skirt as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line and knee line across the pants as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The pants fit garment drafts without a hem allowance.", sBodyText)
                AppendBulletItemArrow("green", "The waistband <strong>must be sewn</strong> to the pants fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Skirt"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line across the skirt as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a hem allowance on the skirt.", sBodyText)
                AppendBulletItemArrow("green", "The waistband <strong>must be sewn</strong> to the skirt fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
        End Select

        ' This closing bullet is added for every style, matched or not, so it is always the last
        ' item in the list.
        AppendBulletItemArrow("blue", "See the Program Help Guide for additional details on measurements and evaluation of your fitting garments.", sBodyText)
        ' The list is built only after every AppendBulletItemArrow call has been made, so the
        ' style bullets and the closing help bullet all end up in one list.
        CreateBulletList(sBodyText)

        ' The picture is placed last, after the bullet list. It depends only on the style and the
        ' program flag, not on sBodyText.
        FitGarmentPics()

    End Sub

    ''' <summary>
    ''' Has the same shape as the PMB intro. The "Fitting Top" bullet names a chest line rather than
    ''' a bust line, and the leotard bullets call for stretch knit and add a bullet about the leg
    ''' elastic.
    ''' </summary>
    Friend Sub PMCFitGarmentsIntro(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Fit Garments"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        ' None of these cases reads gbShirtSleeve, so the top's bullet about sewn sleeves is
        ' written whichever sleeve path the guide takes afterward.
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the chest line across the bodice, the hip line across the skirt, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve and skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Leotard"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the waist line across the waist, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored stretch knit fabric.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
                AppendBulletItemArrow("red", "You <strong>must</strong> attach the elastic to the leg openings.", sBodyText)
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line and knee line across the pants as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The pants fit garment drafts without a hem allowance.", sBodyText)
                AppendBulletItemArrow("green", "The waistband <strong>must be sewn</strong> to the pants fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Skirt"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line across the skirt as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a hem allowance on the skirt.", sBodyText)
                AppendBulletItemArrow("green", "The waistband <strong>must be sewn</strong> to the skirt fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
        End Select

        AppendBulletItemArrow("blue", "See the Program Help Guide for additional details on measurements and evaluation of your fitting garments.", sBodyText)
        CreateBulletList(sBodyText)

        FitGarmentPics()

    End Sub

    ''' <summary>
    ''' Has the same structure as the other intros. Its "Fitting Top" bullet allows woven fabric or
    ''' a stable knit, unlike the woven-only line in the other tops.
    ''' </summary>
    Friend Sub JALTELIXFitGarmentsIntro(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Fit Garments"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the hip line across the skirt, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve and skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric or stable knit.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            ' The pants and skirt cases here stop after three bullets, with no waistband or zipper
            ' line. This matches the guide, which writes those steps only when LWaist is 2.
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line and knee line across the pants as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The pants fit garment drafts without a hem allowance.", sBodyText)
            Case "Fitting Skirt"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line across the skirt as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a hem allowance on the skirt.", sBodyText)
        End Select

        AppendBulletItemArrow("blue", "See the Program Help Guide for additional details on measurements and evaluation of your fitting garments.", sBodyText)
        CreateBulletList(sBodyText)

        FitGarmentPics()

    End Sub

    ''' <summary>
    ''' Has the same structure as the other intros, with "Fitting Shirt" in place of a top and a
    ''' leotard case that asks for stretch knit fabric.
    ''' </summary>
    Friend Sub PMTFitGarmentsIntro(ByRef sBodyText As String)


        giStepCounter += 1
        sStepTitle = "Fit Garments"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the chest line across the shirt, the hip line across the shirt, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve and skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line and knee line across the pants as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The pants fit garment drafts without a hem allowance.", sBodyText)
                AppendBulletItemArrow("green", "The waistband <strong>must be sewn</strong> to the pants fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Leotard"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the waist line across the waist, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored stretch knit fabric.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
                AppendBulletItemArrow("red", "You <strong>must</strong> attach the elastic to the leg openings.", sBodyText)
        End Select

        AppendBulletItemArrow("blue", "See the Program Help Guide for additional details on measurements and evaluation of your fitting garments.", sBodyText)
        CreateBulletList(sBodyText)

        FitGarmentPics()

    End Sub

    ''' <summary>
    ''' Has the same structure as the other intros. Like the JALTELIX intro, its pants bullets leave
    ''' out the waistband and zipper lines, because the guide decides those steps from LWaist.
    ''' </summary>
    Friend Sub PMVFitGarmentsIntro(ByRef sBodyText As String)


        giStepCounter += 1
        sStepTitle = "Fit Garments"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the hip line across the skirt, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve and skirt.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the hip line and knee line across the pants as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
                AppendBulletItemArrow("red", "The pants fit garment drafts without a hem allowance.", sBodyText)
            Case "Fitting Leotard"
                AppendBulletItemArrow("blue", "It is critical that you mark the balance lines on the fabric before sewing.  Draw the bust line across the bodice, the waist line across the waist, and the biceps line across the sleeve as shown on the printed patterns.", sBodyText)
                AppendBulletItemArrow("red", "The fit garments draft without a neckline seam allowance and without a hem allowance on the sleeve.", sBodyText)
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored stretch knit fabric.", sBodyText)
                AppendBulletItemArrow("green", "Use a dark colored marker to mark the location of the bust point on the fit garment.", sBodyText)
                AppendBulletItemArrow("gray", "The sleeves <strong>must be sewn</strong> to the fit garment.", sBodyText)
                AppendBulletItemArrow("blue", "You <strong>must</strong> insert a zipper in the fit garment.", sBodyText)
                AppendBulletItemArrow("red", "You <strong>must</strong> attach the elastic to the leg openings.", sBodyText)
            ' The bra gets only the fabric bullet before the shared closing bullet, so its list
            ' has two items.
            Case "Fitting Bra"
                AppendBulletItemArrow("gold", "Sew the fit garment from PLAIN light-colored woven fabric with no stretch.", sBodyText)
        End Select

        AppendBulletItemArrow("blue", "See the Program Help Guide for additional details on measurements and evaluation of your fitting garments.", sBodyText)
        CreateBulletList(sBodyText)

        FitGarmentPics()

    End Sub


    ''' <summary>
    ''' Picks the picture for the style and places it. "Fitting Bra" has no case here, so no
    ''' picture is placed for it.
    ''' </summary>
    Private Sub FitGarmentPics()

        ' The path is built by plain string concatenation onto udtImagePath.GuideSheets, so that
        ' value has to end with a path separator. For example, "Fitting Skirt" with ProgramFlag 5
        ' gives GuideSheets + "FITGARMENTS\KnitFittingSkirt.png".
        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingShirt.png"
            Case "Fitting Top"
                ' A "Fitting Top" under ProgramFlag 2 reuses the shirt picture. Every other flag
                ' value gets the top picture.
                Select Case udtGlobal.ProgramFlag
                    Case 2
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingShirt.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingTop.png"
                End Select
            Case "Fitting Leotard"
                sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingLeotard.png"
            Case "Fitting Dress"
                sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingDress.png"
            Case "Strapless Fitting Dress"
                sImageName = udtImagePath.GuideSheets + "FITGARMENTS\StraplessDress.png"
            Case "Fitting Pants"
                Select Case udtGlobal.ProgramFlag
                    ' Flags 4 and 5 pick the knit pants picture. Any other value, including 0,
                    ' falls to the standard pants picture.
                    Case 4, 5
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\KnitFittingPants.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingPants.png"
                End Select
            Case "Fitting Skirt"
                ' Uses the same flag rule as the pants: 4 or 5 gives the knit skirt picture, and
                ' anything else gives the standard skirt picture.
                Select Case udtGlobal.ProgramFlag
                    Case 4, 5
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\KnitFittingSkirt.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets + "FITGARMENTS\FittingSkirt.png"
                End Select
            ' Leaving here skips the PlaceImageWithCaptionAbove call below, so an unlisted style
            ' adds no picture at all.
            Case Else
                Exit Sub
        End Select

        ' Called for every matched style, and always with an empty caption.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

End Module
