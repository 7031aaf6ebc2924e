''' <summary>
''' Builds the swimwear and activewear part of a sewing guide sheet. Each Friend Sub appends one
''' titled block of instructions to the text passed in by reference, and most of them then place
''' illustrations from folders under udtImagePath.GuideSheets. The methods branch on two shared
''' style records: udtStyle holds numbers and flags that are compared numerically, and udtStyleText
''' holds strings that are compared with literals. Those branches decide which instruction lines are
''' added and which image file names are pieced together from text fragments. The module fields are
''' scratch values that each call overwrites, and most methods advance the global giStepCounter once
''' per step.
''' </summary>
Module modGSSwimwear
    ''' <summary>
    ''' Scratch title that each method rebuilds before passing it to InsertStepTitle or
    ''' InsertGSHeading. Its value from an earlier call is never read.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Path of the single image about to be placed. It is reassigned before every
    ''' PlaceImageWithCaptionAbove call, so methods that place several images in a row reuse this
    ''' one field.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span handed to every SetListCounter and SetBulletListCounter call in this module, so
    ''' all lists built here share the same width setting.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' sImageName1 and sImageName2 hold the pair of paths given to PlaceImagesTwoWithCaption. Like
    ''' sImageName, they are overwritten each time a pair is placed.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""


    ''' <summary>
    ''' Adds the skirt-assembly step for the skirt named in udtStyleText.LStyle. Only "Gored",
    ''' "Gathered" and "Slash Waist" produce list items and an image; any other value still emits
    ''' the title and an empty numbered list.
    ''' </summary>
    Friend Sub SewActivewearSkirt(ByRef sBodyText As String)
        ' Fetched up front because the Gored image path uses it as a file-name prefix; the other
        ' two skirt styles ignore it.
        Dim sSkirtReference As String = modGSFunctions.GetGSBodiceLength()
        ' Each step method in this module increments the shared counter once, before it inserts
        ' its title.
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Every numbered list in this module follows the same pattern: SetListCounter, then
        ' AppendListItem calls, then CreateNumberedList. Keep new items between the opening and
        ' closing calls.
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyleText.LStyle
            Case Is = "Gored"
                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt side front along the princess seams.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the skirt back to the skirt side back along the princess seams.", sBodyText)
            Case Is = "Gathered"
                ' The distance text comes from SetUnitTextPositions, which is given the two
                ' written forms of the measurement and returns the text that is joined into the
                ' sentence.
                AppendListItem("Baste two rows of ease stitches along the waistline seams.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("Break the basting stitches at any cross seams.", sBodyText)
            Case Is = "Slash Waist"
                AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)


        ' The image is chosen from the same three LStyle values as the list above. For Gored, a
        ' bodice-length reference R and a WaistFit of W give GuideSheets &
        ' "DARTS\SKIRT\RWGores8.png".
        Select Case udtStyleText.LStyle
            Case Is = "Gored"
                sImageName = udtImagePath.GuideSheets & "DARTS\SKIRT\" & sSkirtReference & udtStyleText.WaistFit & "Gores8.png"
                ' PlaceImageWithCaptionAbove is not passed sBodyText, so images go through that
                ' helper rather than through this method's parameter.
                PlaceImageWithCaptionAbove(sImageName)
            Case Is = "Gathered"
                sImageName = udtImagePath.GuideSheets & "DARTS\SKIRT\Gathered.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case Is = "Slash Waist"
                sImageName = udtImagePath.GuideSheets & "\SKIRTs\SlashWaistSkirt.png"
                PlaceImageWithCaptionAbove(sImageName)
        End Select
    End Sub

    ''' <summary>
    ''' Adds the seam-by-seam assembly of a tank-style suit. The order is: optional skirt
    ''' preparation, the waistline join, the Cut Out lap, the back, shoulder, side and crotch seams,
    ''' and then finishing. The step title joins UStyle and BodiceStyle, for example "Sew Maillot
    ''' Tank" when those are the texts. The illustrations come from SwimwearPics at the end.
    ''' </summary>
    Friend Sub SewTankSwimsuit(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' VB evaluates And before Or, so this reads as (Tankini And ULength = 1) Or (ULength = 3
        ' And udtStyle.LStyle > 0); the second half does not test UStyle. Example: a Maillot with
        ' ULength 3 and LStyle 2 passes. A Tankini with ULength 1 also passes whatever its LStyle,
        ' and the text Select below then decides whether anything is added.
        If (udtStyleText.UStyle = "Tankini" And udtStyle.ULength = 1 Or udtStyle.ULength = 3 And udtStyle.LStyle > 0) Then


            ' Prepares the skirt pieces (princess seams, ease basting or slash opening) before
            ' they are joined to the bodice further down. Skirt texts other than these three add
            ' nothing here.
            Select Case udtStyleText.LStyle
                Case Is = "Gored"
                    AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt side front along the princess seams.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt back to the skirt side back along the princess seams.", sBodyText)
                Case Is = "Gathered"
                    AppendListItem("Baste two rows of ease stitches along the waistline seams.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Case Is = "Slash Waist"
                    AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
            End Select
        End If

        ' The upper and lower body are joined only when ULength is 1 or 3. Other lengths skip
        ' straight to the seam steps, which leaves the list with no waistline join.
        Select Case udtStyleText.UStyle
            Case Is = "Maillot"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        AppendListItem("With RIGHT sides together, stitch lower front to the upper front along the waistline seam.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch lower back to the upper back along the waistline seam.", sBodyText)
                        AppendListItem("Trim seams close to stitching.", sBodyText)
                        AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                End Select
            Case Is = "Tankini"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        ' A gathered skirt gets the pin, pull-up and stitch sequence, which relies
                        ' on the basting rows added by the earlier skirt block. "No Skirt" gets no
                        ' waistline join, and every other skirt text gets a plain stitched join.
                        If udtStyleText.LStyle = "Gathered" Then
                            AppendListItem("With RIGHT sides together, pin the skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        ElseIf udtStyleText.LStyle <> "No Skirt" Then
                            AppendListItem("With RIGHT sides together, stitch skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        End If
                End Select
        End Select


        ' These items come before the center back, shoulder and side seams in the list, so the
        ' instructions lap and baste the two Cut Out front pieces before those seams are sewn.
        If udtStyleText.BodiceStyle = "Cut Out" And udtStyleText.UStyle = "Maillot" Then
            AppendListItem("Attach elastic along the lower edge of the top front and the upper edge of the bottom front.", sBodyText)
            AppendListItem("Lap the top front over the bottom front matching the marking symbols and sideseams.", sBodyText)
            AppendListItem("Baste along the sideseams to secure.", sBodyText)
        End If

        If udtStyleText.UStyle = "Maillot" Then
            AppendListItem("With RIGHT sides together, sew the center back seam.", sBodyText)
        End If

        ' Shoulder and side seams are added for every combination, unlike the conditional steps
        ' around them.
        AppendListItem("With RIGHT sides together, sew the shoulder and side seams.", sBodyText)

        ' The crotch seam appears only for a Maillot without a crotch panel. When CrotchPanel is
        ' True, this step is left out.
        If udtStyle.CrotchPanel = False And udtStyleText.UStyle = "Maillot" Then
            AppendListItem("With RIGHT sides together, sew crotch seam.", sBodyText)
        End If

        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Clean finish the neckline and armholes or attach elastic as shown below.", sBodyText)
        ' Only a Tankini has a free hem to finish; a Maillot has none here.
        If udtStyleText.UStyle = "Tankini" Then
            AppendListItem("Clean finish the tankini hem.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        ' The images for this step come from SwimwearPics, which receives nothing that was
        ' computed in this method.
        SwimwearPics()
    End Sub

    ''' <summary>
    ''' Adds the assembly of a Ballerina-style suit. Unlike the tank version, the shoulder seams and
    ''' neckline finishing come first, then the lapped front and back pieces, then the same optional
    ''' skirt preparation and waistline joins. The side seams, crotch seam and armhole finishing
    ''' close the list, and SwimwearPics supplies the images.
    ''' </summary>
    Friend Sub SewBallerinaSwimsuit(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, sew the shoulder seams.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
        ' The necklines are finished here, before the pieces are lapped, so the closing finish
        ' step below mentions only the armholes.
        AppendListItem("Clean finish the front and back necklines or attach elastic as shown in the following sections.", sBodyText)
        ' Each side is made of two overlapping pieces that are lapped and basted at the side seam,
        ' so the front and back behave as single layers when the side seams are stitched below.
        AppendListItem("With RIGHT sides together, lap the right FRONT over the left FRONT and baste along the sideseam.", sBodyText)
        AppendListItem("With RIGHT sides together, lap the right BACK over the left BACK and baste along the sideseam.", sBodyText)
        ' Same precedence as in SewTankSwimsuit: (Tankini And ULength = 1) Or (ULength = 3 And
        ' udtStyle.LStyle > 0).
        If (udtStyleText.UStyle = "Tankini" And udtStyle.ULength = 1 Or udtStyle.ULength = 3 And udtStyle.LStyle > 0) Then

            Select Case udtStyleText.LStyle
                Case Is = "Gored"
                    AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt side front along the princess seams.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt back to the skirt side back along the princess seams.", sBodyText)
                Case Is = "Gathered"
                    AppendListItem("Baste two rows of ease stitches along the waistline seams.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Case Is = "Slash Waist"
                    AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
            End Select
        End If

        ' The waistline join follows the same rules as in SewTankSwimsuit: a Maillot or Tankini
        ' with ULength 1 or 3, and for a Tankini, gathering only when the skirt text is
        ' "Gathered".
        Select Case udtStyleText.UStyle
            Case Is = "Maillot"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        AppendListItem("With RIGHT sides together, stitch lower front to the upper front along the waistline seam.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch lower back to the upper back along the waistline seam.", sBodyText)
                        AppendListItem("Trim seams close to stitching.", sBodyText)
                        AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                End Select
            Case Is = "Tankini"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        If udtStyleText.LStyle = "Gathered" Then
                            AppendListItem("With RIGHT sides together, pin the skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        ElseIf udtStyleText.LStyle <> "No Skirt" Then
                            AppendListItem("With RIGHT sides together, stitch skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        End If
                End Select
        End Select

        ' Side seams come after the waistline joins so each side is sewn in one pass through the
        ' joined upper and lower pieces.
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sideeams.", sBodyText)

        If udtStyle.CrotchPanel = False And udtStyleText.UStyle = "Maillot" Then
            AppendListItem("With RIGHT sides together, sew crotch seam.", sBodyText)
        End If

        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Clean finish the armholes or attach elastic as shown below.", sBodyText)
        If udtStyleText.UStyle = "Tankini" Then
            AppendListItem("Clean finish the tankini hem.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        SwimwearPics()
    End Sub

    ''' <summary>
    ''' Adds the assembly of a Bandeau, Halter or Spaghetti Strap bodice. After the shared skirt and
    ''' waistline steps, it splits on Maillot against every other upper style. Only the Maillot
    ''' branch adds the center back and crotch seams. The finishing and strap items then vary with
    ''' BodiceStyle, and SwimwearPics supplies the images.
    ''' </summary>
    Friend Sub SewBandeauSwimsuit(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Same precedence as the other suit methods: (Tankini And ULength = 1) Or (ULength = 3 And
        ' udtStyle.LStyle > 0).
        If (udtStyleText.UStyle = "Tankini" And udtStyle.ULength = 1 Or udtStyle.ULength = 3 And udtStyle.LStyle > 0) Then

            Select Case udtStyleText.LStyle
                Case Is = "Gored"
                    AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt side front along the princess seams.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt back to the skirt side back along the princess seams.", sBodyText)
                Case Is = "Gathered"
                    AppendListItem("Baste two rows of ease stitches along the waistline seams.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Case Is = "Slash Waist"
                    AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
            End Select
        End If

        Select Case udtStyleText.UStyle
            Case Is = "Maillot"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        AppendListItem("With RIGHT sides together, stitch lower front to the upper front along the waistline seam.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch lower back to the upper back along the waistline seam.", sBodyText)
                        AppendListItem("Trim seams close to stitching.", sBodyText)
                        AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                End Select
            Case Is = "Tankini"
                Select Case udtStyle.ULength
                    Case Is = 1, 3
                        If udtStyleText.LStyle = "Gathered" Then
                            AppendListItem("With RIGHT sides together, pin the skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        ElseIf udtStyleText.LStyle <> "No Skirt" Then
                            AppendListItem("With RIGHT sides together, stitch skirt front to the bodice front along the waistline seam.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch skirt back to the bodice back along the waistline seam.", sBodyText)
                            AppendListItem("Trim seams close to stitching.", sBodyText)
                            AppendListItem("Topstitch close to the seamline, if desired.", sBodyText)
                        End If
                End Select
        End Select

        ' The Maillot branch adds the center back seam and, without a crotch panel, the crotch
        ' seam. The Else branch has neither, but can add the Tankini hem.
        If udtStyleText.UStyle = "Maillot" Then
            ' Halter ties are stitched on before the back and side seams close the bodice.
            If udtStyleText.BodiceStyle = "Halter" Then
                AppendListItem("With RIGHT sides together, stitch the halter ties to the bodice.", sBodyText)
            End If
            AppendListItem("With RIGHT sides together, sew the center back seam.", sBodyText)
            AppendListItem("With RIGHT sides together, sew the side seams.", sBodyText)
            If udtStyle.CrotchPanel = False Then
                AppendListItem("With RIGHT sides together, sew the crotch seam.", sBodyText)
            End If
            AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
            AppendListItem("Trim seams close to stitching.", sBodyText)
            ' Exactly one finishing item is chosen by BodiceStyle; any other bodice text adds no
            ' finishing line.
            If udtStyleText.BodiceStyle = "Halter" Then
                AppendListItem("Finish the front and back neckline, armholes, and ties or attach elastic as shown below.", sBodyText)
            ElseIf udtStyleText.BodiceStyle = "Bandeau" Then
                AppendListItem("Clean finish the neckline or attach elastic as shown below.", sBodyText)
            ElseIf udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                AppendListItem("Finish the front and back neckline and armholes or attach elastic as shown below.", sBodyText)
            End If
            ' The two Spaghetti Strap tests are separate If blocks, so a Spaghetti Strap Maillot
            ' gets the finishing line, the make-straps line and the attach-straps line, in that
            ' order.
            If udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
            End If
            If udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                AppendListItem("Attach straps to the front and back bodice neckline and adjust as desired.", sBodyText)
            End If
        Else
            ' Branch for every UStyle other than Maillot, including Tankini and Bikini.
            If udtStyleText.BodiceStyle = "Halter" Then
                AppendListItem("With RIGHT sides together, stitch the halter ties to the bodice.", sBodyText)
            End If
            AppendListItem("With RIGHT sides together, sew the side seams.", sBodyText)
            AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
            AppendListItem("Trim seams close to stitching.", sBodyText)
            If udtStyleText.UStyle = "Tankini" Then
                AppendListItem("Clean finish the tankini hem.", sBodyText)
            End If
            ' Here a Spaghetti Strap bodice gets the make-straps line in place of a neckline
            ' finishing line, followed by the attach-straps line below.
            If udtStyleText.BodiceStyle = "Halter" Then
                AppendListItem("Finish the front and back neckline, armholes, and ties or attach elastic as shown below.", sBodyText)
            ElseIf udtStyleText.BodiceStyle = "Bandeau" Then
                AppendListItem("Clean finish the neckline or attach elastic as shown below.", sBodyText)
            ElseIf udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
            End If
            If udtStyleText.BodiceStyle = "Spaghetti Strap" Then
                AppendListItem("Attach straps to the front and back bodice neckline and adjust as desired.", sBodyText)
            End If
        End If

        CreateNumberedList(sBodyText)
        SwimwearPics()
    End Sub

    ''' <summary>
    ''' Adds an inset bra top step as two labelled sub-lists, "Make Straps" and "Sew Seams", each
    ''' opened and closed on its own. No images are placed.
    ''' </summary>
    Friend Sub SewInsetBraTop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make Straps", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, .", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        ' A new label needs a fresh SetListCounter before its items and its own CreateNumberedList
        ' after them.
        InsertStepLabel("Sew Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch around the strap leaving a small opening for turning.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Turn each strap right side out and slip stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Adds one list for a gathered band top and then two fixed images from the BIKINI folder,
    ''' whatever the style fields hold. Only the title uses udtStyleText.
    ''' </summary>
    Friend Sub SewGatheredBand(ByRef sBodyText As String)
        'Place GatheredBikini Images here - not placing in lookup table
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The basting rows are pulled up in the next item so the gathered front fits the backs at
        ' the side seams.
        AppendListItem("Make two rows of basting stitches on each side of the front.", sBodyText)
        AppendListItem("With RIGHT sides together, sew the backs to the front at the sideseams pulling up the basting stitches to fit.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        AppendListItem("Clean finish gathered band on all sides.", sBodyText)
        AppendListItem("Make a loop as desired and attach around the center front.", sBodyText)
        AppendListItem("Attach desired closure at center back.", sBodyText)
        AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
        AppendListItem("Attach straps to the front and back bodice neckline and adjust as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A divider is inserted between the two images but not before the first, since
        ' InsertImageDivider already ran before the title.
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniGatheredBand1.png"
        PlaceImageWithCaptionAbove(sImageName)
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniGatheredBand2.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds three labelled sub-lists (front, elastic, closure and straps) followed by two fixed
    ''' horizontal-band images, with a divider between them.
    ''' </summary>
    Friend Sub SewHorizontalBra(ByRef sBodyText As String)
        'Place Horizontal Band Images here - not placing in lookup table
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the upper bra cup to the lower bra cup.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, sew the bra back to the bra front at the sideseams.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Attach Elastic to Neckline and Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The elastic lengths come from the elastic diagram placed by CutSwimwearElastic or
        ' CutPantyElastic, not from anything calculated here.
        AppendListItem("Cut elastic for neckline and and waistline as shown in the elastic diagram.", sBodyText)
        AppendListItem("Attach elastic to the neckline and waistlines stretching where shown on the elastic diagram.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Closure and Straps", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach desired closure at center back.", sBodyText)
        AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
        AppendListItem("Attach straps and adjust as desired.", sBodyText)
        CreateNumberedList(sBodyText)


        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniHorizontalBand1.png"
        PlaceImageWithCaptionAbove(sImageName)
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniHorizontalBand2.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds a lined bra top step with one list, then one image from the SHIRTS folder rather than
    ''' SWIMWEAR.
    ''' </summary>
    Friend Sub SewBraTop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bra top lining to the bra top leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams and clip the curves.", sBodyText)
        AppendListItem("Turn the bra top right side out and topstitch to close the opening.", sBodyText)
        AppendListItem("Make a loop as desired and attach around the center front.", sBodyText)
        AppendListItem("Attach desired closure at center back.", sBodyText)
        AppendListItem("Make straps from fashion fabric as shown below or purchase straps, ribbon, or trim.", sBodyText)
        AppendListItem("Attach straps to the front and back bodice neckline and adjust as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\BraTop.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds the seamless bikini bra with a fixed title that ignores udtStyleText. A note comes
    ''' before the list, and the list is followed by three fixed images separated by dividers.
    ''' </summary>
    Friend Sub SewSeamlessBikini(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Seamless Bikini Bra"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("The seamless bikini bra is gathered into a bias binding on the top and bottom of the front bra cups.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The binding lengths are taken from the style summary, which this module does not
        ' compute.
        AppendListItem("Cut the bias binding for the top and bottom according to the measurements provided in your style summary.", sBodyText)
        AppendListItem("If the bra cups are to be lined, baste the left and right bra cup lining pieces to the left and right bra cups and treat as one layer for subsequent instructions.", sBodyText)
        AppendListItem("Stitch the back to the bra cup at the sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        ' The circle markings set the gathering zones that the binding step below relies on, so
        ' this item must stay ahead of the binding items.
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

        ' Each later image is preceded by its own divider, so the three images appear as separate
        ' blocks.
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniSeamless1.png"
        PlaceImageWithCaptionAbove(sImageName)
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniSeamless2.png"
        PlaceImageWithCaptionAbove(sImageName)
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniSeamless3.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds the string bikini top with a fixed title, four items and one fixed image.
    ''' </summary>
    Friend Sub SewStringBikini(ByRef sBodyText As String)
        'Place String Bikini images
        giStepCounter += 1
        sStepTitle = "Sew String Bikini"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish right and left sides of both bra sections or attach lining, as desired.", sBodyText)
        ' The casing formed here is what the tie is threaded through two items later.
        AppendListItem("Turn up the lower edge and stitch to create a casing.", sBodyText)
        AppendListItem("Attach straps.", sBodyText)
        AppendListItem("Insert tie through casing.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\BIKINI\BikiniString.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds the princess-seam step for the front and the back; the images come from
    ''' SwimwearPrincessPics, which receives no arguments.
    ''' </summary>
    Friend Sub SewSwimwearPrincessSeams(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Princess Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together and the SIDE front on top, pin the front to the side front along the princess seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
        AppendListItem("With RIGHT sides together and the SIDE back on top, pin the back to the side back along the princess seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the princess seams flat.", sBodyText)
        CreateNumberedList(sBodyText)
        SwimwearPrincessPics()
    End Sub

    ''' <summary>
    ''' Adds the step for attaching elastic to the neckline and armholes, or to the neckline alone
    ''' for Bandeau. It then places an image whose name is built from a style reference, an optional
    ''' front reference and a suffix. Example: a Bikini with front style "Straight" and a bodice not
    ''' named in the cases below gives SWIMWEAR\ELASTIC\BikiniStraightAttachElastic.png.
    ''' </summary>
    Friend Sub SewBodiceElastic(ByRef sBodyText As String)
        Dim sStyleReference As String = ""
        Dim sFrontStyleReference As String = ""

        ' A Body Shaper uses the fixed prefix "BodyShaper" followed by its Styleline with the
        ' spaces removed. Every other style uses the front style from GetGSFrontStyle and leaves
        ' sFrontStyleReference empty.
        If udtStyleText.UStyle = "Body Shaper" Then
            sStyleReference = "BodyShaper"
            sFrontStyleReference = Replace(udtStyleText.Styleline, " ", "")
        Else
            sStyleReference = modGSFunctions.GetGSFrontStyle()
        End If

        ' The title is chosen before the counter and divider calls, because InsertStepTitle needs
        ' it.
        Select Case udtStyleText.BodiceStyle
            Case Is = "Bandeau"
                sStepTitle = "Attach Elastic to Neckline"
            Case Else
                sStepTitle = "Attach Elastic to Neckline and Armholes"
        End Select


        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' This first item applies to every bodice: the elastic ends are joined into loops before
        ' they are pinned on.
        AppendListItem("Overlap the ends of each piece of elastic " & SetUnitTextPositions("3/8", "1") & " and stitch together with a zig zag stitch.", sBodyText)

        Select Case udtStyleText.BodiceStyle
            Case Is = "Bandeau"
                AppendListItem("Pin the elastic to the WRONG side of the front and back neckline.", sBodyText)
                AppendListItem("Stitch through the elastic and fabric using a ZIGZAG or stretch stitch stretching to fit where shown in the elastic diagram.", sBodyText)
                AppendListItem("Fold the elastic to the WRONG side of the neckline and sew over the inner edge of the elastic stretching the elastic and fabric slightly while sewing.", sBodyText)
            Case Else
                AppendListItem("Pin the elastic to the WRONG side of the front and back neckline neckline and armholes.", sBodyText)
                AppendListItem("Stitch through the elastic and fabric using a ZIGZAG or stretch stitch stretching to fit where shown in the elastic diagram.", sBodyText)
                AppendListItem("Fold the elastic to the WRONG side of the neckline and armholes and sew over the inner edge of the elastic stretching the elastic and fabric slightly while sewing.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' The "Bikini" prefix is added only after the list is built, because it affects only the
        ' image file names below.
        If udtStyleText.UStyle = "Bikini" Then
            sStyleReference = "Bikini" & sStyleReference
        End If

        Select Case udtStyleText.BodiceStyle
            ' Flounced always uses the tank image and ignores the computed references.
            Case Is = "Flounced"
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\TankAttachElastic.png"
                PlaceImageWithCaptionAbove(sImageName)
            ' Halter and Spaghetti Strap place two numbered images, 1 and 2, back to back with no
            ' divider between them.
            Case Is = "Halter", "Spaghetti Strap"
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sStyleReference & sFrontStyleReference & "AttachElastic1.png"
                PlaceImageWithCaptionAbove(sImageName)
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sStyleReference & sFrontStyleReference & "AttachElastic2.png"
                PlaceImageWithCaptionAbove(sImageName)
            ' Ballerina and One Shoulder share an image and switch only on whether the style is
            ' Bikini. The computed reference is not used here.
            Case Is = "Ballerina", "One Shoulder"
                If udtStyleText.UStyle = "Bikini" Then
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniOneShoulderAttachElastic.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\OneShoulderAttachElastic.png"
                End If
                PlaceImageWithCaptionAbove(sImageName)
            Case Else
                ' The default file name is prefix & front reference & "AttachElastic.png"; for a
                ' Body Shaper that is "BodyShaper" & Styleline without spaces &
                ' "AttachElastic.png".
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sStyleReference & sFrontStyleReference & "AttachElastic.png"
                PlaceImageWithCaptionAbove(sImageName)
        End Select
    End Sub

    ''' <summary>
    ''' Adds the covered-elastic strap step: a width note, seven items and one fixed image.
    ''' </summary>
    Friend Sub MakeElasticStraps(ByRef sBodyText As String)
        sStepTitle = "Make Covered Elastic Straps"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Both ends of the recommended width range are built with SetUnitTextPositions and placed
        ' into the note text.
        InsertNote("This technique works best for narrow elastic - " & SetUnitTextPositions("1/4", "0.6") & " to " & SetUnitTextPositions("3/8", "1") & " wide .", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut swimwear elastic to the required length.", sBodyText)
        ' Example: elastic 1/4 wide needs a strip 1 wide, and 3/8 elastic needs 1 1/2, both cut to
        ' the elastic's length.
        AppendListItem("Cut a strip of stretch fabric to the same length as the elastic and four times the width of the elastic.", sBodyText)
        AppendListItem("Using a narrow zigzag or stretch stitch and without stretching the elastic, attach the elastic to the WRONG side of the fabric along one long raw edge.", sBodyText)
        AppendListItem("Fold the elastic over toward the WRONG side of the fabric twice sandwiching the elastic snugly between the layers.", sBodyText)
        AppendListItem("Using a narrow zigziag or stretch stitch, stitch down the center of the strap to secure.", sBodyText)
        AppendListItem("Trim the excess fabric on the back of the strap close to the stitching line.", sBodyText)
        AppendListItem("Attach strap adjusters as described below, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\ElasticStraps.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Adds an elastic cutting chart as a bulleted list with coloured arrows, then the matching
    ''' elastic diagram or diagrams. Which bullets appear depends on the front reference, the upper
    ''' style, the shelf bra, the leg style and the panty style. The image names are built from the
    ''' same references plus "Panties" and "Panel" fragments. Unlike the step methods, it uses
    ''' InsertGSHeading and does not advance giStepCounter.
    ''' </summary>
    Friend Sub CutSwimwearElastic(ByRef sBodyText As String)
        Dim sPantyReference As String = ""
        Dim sCrotchReference As String = ""
        ' Spaces are removed so "Body Shaper" becomes "BodyShaper", the form tested in the Select
        ' Case blocks below.
        Dim sStyleReference As String = Replace(udtStyleText.UStyle, " ", "")
        Dim sFrontReference As String = modGSFunctions.GetGSFrontStyle()
        Dim sShelfBra As String = ""

        ' For a Body Shaper, the Styleline text without spaces replaces the front style in both
        ' the heading and the image names.
        If udtStyleText.UStyle = "Body Shaper" Then
            sFrontReference = Replace(udtStyleText.Styleline, " ", "")
        End If
        If udtStyle.ShelfBra Then
            sShelfBra = "ShelfBra"
        End If

        ' Example: UStyle "Maillot" with front reference "Straight" gives the heading "Cut Elastic
        ' for Maillot Straight".
        sStepTitle = "Cut Elastic for " & udtStyleText.UStyle & " " & sFrontReference
        InsertImageDivider()
        InsertGSHeading(sStepTitle, sBodyText)
        InsertNote("Cut elastic as shown in the elastic diagram below.", sBodyText)
        ' The bullet list is opened here and no closing call follows it, unlike the numbered lists
        ' in the other methods.
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case sFrontReference
            ' For Straight and VeeFront, the shelf-bra bullet and both leg bullets are added
            ' without testing ShelfBra or LeotardLegStyle.
            Case Is = "Straight", "VeeFront"
                AppendBulletItemArrow("blue", "Front Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured front neckline", sBodyText)
                AppendBulletItemArrow("blue", "Back Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured back neckline", sBodyText)
                AppendBulletItemArrow("gray", "Shelf Bra - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured bra shelf hemline", sBodyText)
                AppendBulletItemArrow("green", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
                AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measuremend back leg opening", sBodyText)

            Case Is = "Bandeau"
                AppendBulletItemArrow("blue", "Front Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured front neckline", sBodyText)
                AppendBulletItemArrow("blue", "Back Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured back neckline", sBodyText)
                ' Within a Bandeau front, the style decides the extra bullets: a Maillot adds only
                ' the shelf bra when ShelfBra is set, a Tankini adds the shelf bra when set plus
                ' the panty waistline, and a Bikini adds only the panty waistline.
                Select Case sStyleReference
                    Case Is = "Maillot"
                        If udtStyle.ShelfBra Then
                            AppendBulletItemArrow("gray", "Shelf Bra - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured bra shelf hemline", sBodyText)
                        End If

                    Case Is = "Tankini"
                        If udtStyle.ShelfBra Then
                            AppendBulletItemArrow("gray", "Shelf Bra - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured bra shelf hemline", sBodyText)
                        End If
                        AppendBulletItemArrow("gray", "Panty Waistline - cut elastic the same length as measured front and back waistline", sBodyText)
                    Case Is = "Bikini"
                        AppendBulletItemArrow("gray", "Panty Waistline - cut elastic the same length as measured front and back waistline", sBodyText)
                End Select
                ' A LeotardLegStyle of 5 leaves out both leg-opening bullets.
                If udtStyle.LeotardLegStyle <> 5 Then
                    AppendBulletItemArrow("green", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
                    AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measuremend back leg opening", sBodyText)
                End If
            ' A Cut Out front adds armhole bullets and a final bullet for the cut-out edges. It
            ' has no shelf-bra or waistline bullets.
            Case Is = "Cut Out"
                AppendBulletItemArrow("blue", "Front Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured front neckline", sBodyText)
                AppendBulletItemArrow("blue", "Back Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured back neckline", sBodyText)
                AppendBulletItemArrow("red", "Front Armholes  - cut elastic " & SetUnitTextPositions("1/2", "1.25") & " less than measured front armhole", sBodyText)
                AppendBulletItemArrow("red", "Back Armholes  - cut elastic " & SetUnitTextPositions("1/2", "1.25") & " less than measured back armhole", sBodyText)
                If udtStyle.LeotardLegStyle <> 5 Then
                    AppendBulletItemArrow("green", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
                    AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measured back leg opening", sBodyText)
                End If

                AppendBulletItemArrow("gray", "Upper and Lower Cut Out  - cut elastic " & SetUnitTextPositions("1/2", "1.25") & " less than measured upper and lower cut outs", sBodyText)
            ' Default front: neckline and armholes, then the same shelf-bra and waistline rules by
            ' style as Bandeau, with Body Shaper and Leotard treated like Maillot.
            Case Else
                AppendBulletItemArrow("blue", "Front Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured front neckline", sBodyText)
                AppendBulletItemArrow("blue", "Back Neckline - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured back neckline", sBodyText)
                AppendBulletItemArrow("red", "Front Armholes  - cut elastic " & SetUnitTextPositions("1/2", "1.25") & " less than measured front armhole", sBodyText)
                AppendBulletItemArrow("red", "Back Armholes  - cut elastic " & SetUnitTextPositions("1/2", "1.25") & " less than measured back armhole", sBodyText)
                Select Case sStyleReference
                    Case Is = "Maillot", "BodyShaper", "Leotard"
                        If udtStyle.ShelfBra Then
                            AppendBulletItemArrow("gray", "Shelf Bra - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured bra shelf hemline", sBodyText)
                        End If
                    Case Is = "Tankini"
                        If udtStyle.ShelfBra Then
                            AppendBulletItemArrow("gray", "Shelf Bra - cut elastic " & SetUnitTextPositions("1", "2.5") & " less than measured bra shelf hemline", sBodyText)
                        End If
                        AppendBulletItemArrow("gray", "Panty Waistline - cut elastic the same length as measured front and back waistline", sBodyText)
                    Case Is = "Bikini"
                        AppendBulletItemArrow("gray", "Panty Waistline - cut elastic the same length as measured front and back waistline", sBodyText)

                End Select
                ' The leg bullets are skipped when LeotardLegStyle is 5 or when the panty is a
                ' String Bikini.
                If udtStyle.LeotardLegStyle <> 5 And udtStyleText.PantyStyle <> "String Bikini" Then
                    AppendBulletItemArrow("green", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
                    AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measured back leg opening", sBodyText)
                End If
                ' Halter ties and spaghetti straps are listed with the note that no elastic is cut
                ' for them, so the chart still accounts for every edge.
                If udtStyleText.BodiceStyle = "Halter" Then AppendBulletItemArrow("gold", "Ties - no elastic - clean finish or line ties or cut from decorative material", sBodyText)
                If udtStyleText.BodiceStyle = "Spaghetti Strap" Then AppendBulletItemArrow("gold", "Staps - no elastic - clean finish or line straps or cut from decorative material", sBodyText)
        End Select

        ' These fragments are empty by default, so the panty diagram name only gains "Panties" or
        ' "Panel" when the condition holds.
        If udtStyle.LeotardLegStyle <> 5 Then sPantyReference = "Panties"
        If udtStyle.CrotchPanel = True Then sCrotchReference = "Panel"

        ' Maillot, Body Shaper and Leotard share the Maillot panty diagram. Tankini and every
        ' other style use the Bikini panty diagram.
        Select Case sStyleReference
            Case Is = "Maillot", "BodyShaper", "Leotard"
                Select Case sFrontReference
                    Case Is = "Cut Out"
                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotElasticCutOut.png"
                        PlaceImageWithCaptionAbove(sImageName)

                    ' Example: Maillot, Straight, a LeotardLegStyle other than 5 and CrotchPanel
                    ' True give MaillotElasticStraight.png and MaillotElasticPantiesPanel.png,
                    ' placed side by side.
                    Case Is = "Straight", "VeeFront"
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sStyleReference & "Elastic" & sFrontReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotElastic" & sPantyReference & sCrotchReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, , )
                    Case Else
                        ' For other fronts, the bodice diagram is named front reference &
                        ' "Elastic" & the optional "ShelfBra", so a shelf bra selects a separate
                        ' drawing.
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sFrontReference & "Elastic" & sShelfBra & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotElastic" & sPantyReference & sCrotchReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, , )
                End Select

            Case Is = "Tankini"
                If udtStyleText.PantyStyle = "String Bikini" Then
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sStyleReference & "Elastic" & sFrontReference & ".png"
                    PlaceImageWithCaptionAbove(sImageName)
                Else
                    ' A Shorty panty under a Tankini gets no elastic diagram at all. A String
                    ' Bikini gets the single bodice diagram instead of a pair.
                    If udtStyleText.PantyStyle <> "Shorty" Then
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\" & sFrontReference & "Elastic" & sShelfBra & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniElastic" & sPantyReference & sCrotchReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, , )
                    End If
                End If
            Case Else
                ' Every style not matched above, Bikini included, takes the Bikini diagrams and
                ' ignores sShelfBra.
                If udtStyleText.PantyStyle = "String Bikini" Then
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniElastic" & sFrontReference & ".png"
                    PlaceImageWithCaptionAbove(sImageName)
                Else
                    If udtStyleText.PantyStyle <> "Shorty" Then
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniElastic" & sFrontReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniElastic" & sPantyReference & sCrotchReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, , )
                    End If
                End If



        End Select

    End Sub

    ''' <summary>
    ''' Adds a panty or leotard-leg elastic chart and one diagram. It does not advance
    ''' giStepCounter, and a Leotard changes both the heading and the diagram family.
    ''' </summary>
    Friend Sub CutPantyElastic(ByRef sBodyText As String)
        Dim sCrotchReference As String = ""

        If udtStyleText.UStyle = "Leotard" Then
            sStepTitle = "Cut Leotard Leg Elastic"
        Else
            sStepTitle = "Cut Panty Elastic"
        End If

        InsertImageDivider()
        InsertGSHeading(sStepTitle, sBodyText)
        InsertNote("Cut elastic as shown in the elastic diagram below.", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        ' A Leotard has no separate waistline elastic, so its chart lists only the legs.
        If udtStyleText.UStyle <> "Leotard" Then AppendBulletItemArrow("blue", "Waistline - cut elastic the same length as measured front and back waistline", sBodyText)
        ' Because this test uses Or, the leg bullets are left out only when LeotardLegStyle is 5
        ' and the panty text is also "Shorty"; every other combination adds them.
        If udtStyle.LeotardLegStyle <> 5 Or udtStyleText.PantyStyle <> "Shorty" Then
            AppendBulletItemArrow("red", "Front Leg Opening - cut elastic the same length as measured front leg opening", sBodyText)
            AppendBulletItemArrow("green", "Back Leg Opening - cut elastic " & SetUnitTextPositions("2", "5") & " less than measuremend back leg opening", sBodyText)
        End If
        If udtStyle.CrotchPanel Then sCrotchReference = "Panel"

        ' Example: a Leotard with a crotch panel uses MaillotElasticPantiesPanel.png. A
        ' non-Leotard without one uses BikiniElasticPantiesPanty-free BikiniElasticPanties.png.
        If udtStyleText.UStyle = "Leotard" Then
            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotElasticPanties" & sCrotchReference & ".png"
        Else
            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniElasticPanties" & sCrotchReference & ".png"
        End If

        PlaceImageWithCaptionAbove(sImageName)

    End Sub

    ''' <summary>
    ''' Adds the lining step, a short pin-and-baste list, then lining images whose names join
    ''' optional text fragments: Tankini, front style, Princess, top length, leg and bottom
    ''' references. Each fragment is empty unless its condition holds, so one naming scheme covers
    ''' many combinations. The branches differ mainly in whether a top, a lower body and a panty
    ''' image are placed as a pair, as a single image or as a pair followed by one more.
    ''' </summary>
    Friend Sub AttachSwimwearLining(ByRef sBodyText As String)
        Dim sLeotard As String = ""
        Dim sLitleBoy As String = ""
        Dim sFrontReference As String = modGSFunctions.GetGSFrontStyle()
        Dim sTankini As String = ""
        Dim sUTopReference As String = ""
        Dim sPrincessReference As String = ""
        Dim sUBottomReference As String = ""

        sStepTitle = "Attach Lining"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' A positive FDarts means side front and side back pieces exist, so they get their own
        ' lining item.
        If udtStyle.FDarts > 0 Then
            AppendListItem("With WRONG sides together, pin the front lining to the front and the back lining to the back.", sBodyText)
            AppendListItem("With WRONG sides together, pin the side front lining to the side front and the side back lining to the side back.", sBodyText)
        Else
            AppendListItem("With WRONG sides together, pin the front lining to the front and the back lining to the back.", sBodyText)
        End If

        AppendListItem("Baste around each pattern inside the seam allowance.", sBodyText)
        CreateNumberedList(sBodyText)

        ' These flags feed the file names only. "Panties" is left out when LeotardLegStyle is 5.
        If udtStyle.LeotardLegStyle <> 5 Then sLeotard = "Panties"
        ' The order matters: when LeotardLegStyle is 5, "LittleBoy" overwrites any "Panel" set for
        ' a crotch panel.
        If udtStyle.CrotchPanel Then sLitleBoy = "Panel"
        If udtStyle.LeotardLegStyle = 5 Then sLitleBoy = "LittleBoy"
        If udtStyleText.UStyle = "Tankini" Then sTankini = "Tankini"
        If udtStyle.FDarts > 0 Then sPrincessReference = "Princess"

        ' The top-length text is used only for ULength 1 or 3. A Bikini then forces "Empire"
        ' regardless of ULength.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
            sUTopReference = udtStyleText.ULength
        End If
        If (udtStyleText.UStyle = "Bikini") Then
            sUTopReference = "Empire"
        End If
        ' The bottom reference is the LDarts text, added only when the numeric LDarts is positive.
        If udtStyle.LDarts > 0 Then
            sUBottomReference = udtStyleText.LDarts
        End If


        ' In the Maillot branch sTankini is always empty, so it adds nothing to those names.
        Select Case udtStyleText.UStyle
            Case Is = "Maillot"
                Select Case udtStyleText.BodiceStyle
                    ' A Flounced Maillot always uses the fixed tank and panty empire pair.
                    Case Is = "Flounced"
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\TankEmpire.png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\PantiesEmpire.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                    ' Cut Out and Plunge use one combined image, with the leg fragment appended
                    ' straight after the top-length fragment.
                    Case Is = "Cut Out", "Plunge"
                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & sLitleBoy & ".png"
                        PlaceImageWithCaptionAbove(sImageName)
                    Case Else
                        ' Example: a Maillot with front "Straight", FDarts 0, ULength 1 with
                        ' length text L, LDarts 0, a LeotardLegStyle other than 5 and no panel
                        ' gives StraightL.png and PantiesL.png.
                        If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
                            sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & ".png"
                            sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sLeotard & sUBottomReference & sUTopReference & sLitleBoy & ".png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                        Else
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & sLitleBoy & ".png"
                            PlaceImageWithCaptionAbove(sImageName)
                        End If

                End Select
            ' For a Tankini, ULength 1 or 3 places a top and tankini pair followed by a separate
            ' panty image. Other lengths pair the top image directly with the panty image.
            Case Is = "Tankini"
                If udtStyleText.PantyStyle = "String Bikini" Then
                    If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
                        ' Here the top image omits the Tankini fragment because the literal
                        ' "Tankini" image follows as the second of the pair.
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\Tankini" & sUTopReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\PantiesString.png"
                        PlaceImageWithCaptionAbove(sImageName)
                    Else
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\PantiesString.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)

                    End If
                ElseIf udtStyleText.PantyStyle = "Shorty" Then
                    ' A Shorty panty always uses the fixed WaistLittleBoy image, whatever the leg
                    ' and panel flags are.
                    If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\Tankini" & sUTopReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\WaistLittleBoy.png"
                        PlaceImageWithCaptionAbove(sImageName)
                    Else
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\WaistLittleBoy.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                    End If
                Else
                    If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\Tankini" & sUTopReference & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                        ' Example: LeotardLegStyle 5 leaves the panty fragment empty and sets
                        ' LittleBoy, so with no LDarts the name is WaistLittleBoy.png.
                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sLeotard & sUBottomReference & "Waist" & sLitleBoy & ".png"
                        PlaceImageWithCaptionAbove(sImageName)
                    Else
                        sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sTankini & sFrontReference & sPrincessReference & sUTopReference & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sLeotard & sUBottomReference & "Waist" & sLitleBoy & ".png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                    End If
                End If
            ' Every other UStyle, Bikini included, pairs the top image with a panty image. For a
            ' Bikini the top-length fragment is always "Empire".
            Case Else
                If udtStyleText.PantyStyle = "String Bikini" Then
                    sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                    sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\PantiesString.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                ElseIf udtStyleText.PantyStyle = "Shorty" Then
                    sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                    sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\WaistLittleBoy.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                Else
                    sImageName1 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sFrontReference & sPrincessReference & sUTopReference & ".png"
                    sImageName2 = udtImagePath.GuideSheets & "SWIMWEAR\LININGS\" & sLeotard & sUBottomReference & "Waist" & sLitleBoy & ".png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2)
                End If

        End Select

    End Sub
End Module
