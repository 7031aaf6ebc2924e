''' <summary>
''' Builds the historic-garment guide-sheet steps for sewing shoulder, side, underarm and waistline
''' seams, and each Friend sub appends one titled step to the caller's sBodyText. Every sub follows
''' the same sequence: advance the shared giStepCounter, insert a divider and the step title, open
''' the list with SetListCounter, append instruction items, close the list with CreateNumberedList,
''' and finish with an illustration. The wording of the items and the image file names are both
''' chosen from the style records udtStyleText and udtStyle. A new garment therefore needs matching
''' text branches and an image whose name fits the path rules. Module fields carry the title, the
''' image path, the column span and the style key within a step.
''' </summary>
Module modGSHistoricSeams

    ''' <summary>
    ''' Title of the step being built; each sub overwrites it before passing it to InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Full path of the current step's illustration; every sub that places its own image rebuilds
    ''' it before calling PlaceImageWithCaptionAbove.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span handed to SetListCounter by every sub, so all steps in this module share the
    ''' value 3.
    ''' </summary>
    Private sColSpan As String = "3"
    ''' <summary>
    ''' Style key used in image file names. HistoricSewShoulderSeams and HistoricSewSideUndearmSeams
    ''' fill it through GetGSHistoricStyles, and HistoricSewWaistline sets it to the garment name
    ''' without spaces. It is module state, so each sub that reads it sets it first rather than
    ''' relying on an earlier step.
    ''' </summary>
    Private sStyle As String = ""
    Private sHemlineSweep As String = ""

    ''' <summary>
    ''' The collar style picks the stitching route. Partlets and the chemisette get two extra items.
    ''' The image name depends on the garment, the collar and, for the classic chemise, the numeric
    ''' hemline sweep.
    ''' </summary>
    Friend Sub HistoricSewShoulderSeams(ByRef sBodyText As String)
        ' Must run first, because the chemise and Case Else image names below are built from
        ' sStyle.
        Call GetGSHistoricStyles(sStyle)
        ' Each sub in this module advances the shared step counter once, before the divider and
        ' title.
        giStepCounter += 1
        sStepTitle = "Sew Shoulder Seams"
        Call InsertImageDivider()
        Call InsertStepTitle(sStepTitle, sBodyText)
        ' Items appended from here until CreateNumberedList make up this step's list.
        Call SetListCounter(True, sColSpan, sBodyText)

        ' A collar cut on a stand is sewn in one seam with the shoulder, pivoting at the neck
        ' point. It therefore replaces the plain shoulder pair and adds a clip at the pivot.
        If udtStyleText.CollarStyle = "Cut On Stand" Then
            Call AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the shoulder and collar seam and stitch from the armhole to the top of the collar pivoting at the neck point.", sBodyText)
            Call AppendListItem("Clip the seam allowances to the stitching at the neck point.", sBodyText)
        Else
            Call AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at shoulder seams matching the marking symbols.", sBodyText)
            Call AppendListItem("Stitch from armhole edge to neck edge along the seamline.", sBodyText)
        End If
        ' The seam finish item is added in both collar branches, so it always follows the
        ' stitching item.
        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)

        ' Only these three styles add the interfacing and lining items. They come after the seam
        ' finish, so they number last.
        Select Case udtStyleText.UStyle
            Case "Partlet", "Sleeveless Partlet", "Chemisette"
                'INSTRUCTIONS ARE THE SAME FOR BOTH OPTIONS OF SHOULDER SEAM
                Call AppendListItem("Apply interfacing along the center front, if desired.", sBodyText)
                Call AppendListItem("Repeat the above steps to complete the lining.", sBodyText)
        End Select

        ' The list is closed before the image is chosen, so the picture follows the instructions.
        Call CreateNumberedList(sBodyText)

        ' Image choice mirrors the text. Partlets split on collar style, and the classic chemise
        ' splits on the numeric hemline sweep. Every other style, Chemisette included, uses sStyle
        ' followed by .png.
        Select Case udtStyleText.UStyle
            Case "Partlet"
                If udtStyleText.CollarStyle = "Cut On Stand" Then
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\PartletCutOnStand.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\Partlet.png"
                End If
            Case "Sleeveless Partlet"
                If udtStyleText.CollarStyle = "Cut On Stand" Then
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\PartletSleevelessCutOnStand.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\PartletSleeveless.png"
                End If
            Case "Classic Chemise"
                ' Only sweep value 2 takes the Flared image, and any other value falls to
                ' Straight. The path ends in sStyle directly followed by Flared.png or
                ' Straight.png.
                If udtStyle.HemlineSweep = 2 Then
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\" & sStyle & "Flared.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\" & sStyle & "Straight.png"
                End If
            Case Else
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SHOULDER\" & sStyle & ".png"
        End Select

        ' Every image call in this module passes an empty caption.
        Call PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Sewing a combined shoulder and side seam step, the garment name picks the seam route. Within
    ''' some garments, a hemline sweep of 100 selects gore wording that stops at a marking. A
    ''' SleeveSeam of 100 ends the stitching at the armhole and drops the arm-opening facing. For
    ''' garments not listed, a numeric SleeveStyle of 22 selects wording that sews the side and
    ''' sleeve underarm as one seam.
    ''' </summary>
    Friend Sub HistoricSewShoulderSideSeams(ByRef sBodyText As String)

        ' Unlike its neighbours, this sub neither calls GetGSHistoricStyles nor builds sImageName,
        ' because its pictures come from HistoricShoulderSideseamPics at the end.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Shoulder and Side Seams"
        Call InsertImageDivider()
        Call InsertStepTitle(sStepTitle, sBodyText)
        Call SetListCounter(True, sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            ' For these styles the sideseams stop at the markings, and the armholes and hem are
            ' clean finished in the same step.
            Case "Cyclas", "14th Side Lace Gown", "14th Sideless Gown 1", "14th Sideless Gown 2"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and sideseams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from armhole edge to neck edge along the shoulder seamline.", sBodyText)
                Call AppendListItem("Stitch the sideseams from the hemline to the markings.", sBodyText)
                Call AppendListItem("Apply desired seam finish to shoulder and sideseams and press seams.", sBodyText)
                Call AppendListItem("Clean finish the armholes.", sBodyText)
                Call AppendListItem("Clean finish the garment hem.", sBodyText)

            ' The sideseams run only between the markings and the sleeve hem. The edges below the
            ' markings are finished as slits.
            Case "Pellison 1", "Pellison 2"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the shoulder seamline.", sBodyText)
                Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the sideseam markings to the sleeve hem.", sBodyText)
                Call AppendListItem("Apply desired seam finish to shoulder and side seams.", sBodyText)
                Call AppendListItem("Clean finish the garment hem and the sideseams below the markings to create the slit openings and press the seams.", sBodyText)
                Call AppendListItem("Clean finish the sleeve hem.", sBodyText)

            Case "11th Gown"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the shoulder seamline.", sBodyText)
                ' The facing block needs both the Sleeve 4 text and a SleeveSeam other than 100.
                ' With SleeveSeam 100 it is skipped, and the sideseam item further down ends at
                ' the armhole.
                If udtStyleText.SleeveStyle = "Sleeve 4" And udtStyle.SleeveSeam <> 100 Then
                    Call AppendListItem("To create the optional arm opening, open out the shoulder seams before sewing the sideseams.", sBodyText)
                    ' The measurement text is built by SetUnitTextPositions, which gets a pair of
                    ' figures for each dimension, and its result is spliced into the sentence.
                    Call AppendListItem("To create a facing, cut two rectangles of fabric " & SetUnitTextPositions("6", "15") & " x " & SetUnitTextPositions("3", "8") & ".", sBodyText)
                    Call AppendListItem("Clean finish or serge the raw edges on all four sides of the facings.", sBodyText)
                    Call AppendListItem("With RIGHT sides together, pin the rectangle facing over the markings on the shoulder seam.", sBodyText)
                    Call AppendListItem("Stitch around the marked rectangle.", sBodyText)
                    Call AppendListItem("Slash along the center line and diagonally into each corner.", sBodyText)
                    Call AppendListItem("Turn the facing to the inside, press and top stitch to secure.", sBodyText)
                End If

                ' Here the hemline-sweep value chooses the gore route. Value 100 stitches only
                ' from the markings and keeps the seam allowance below them, while only the other
                ' values go on to look at SleeveSeam.
                Select Case udtStyle.HemlineSweep 'SLEEVE STYLING
                    Case 100
                        Call AppendListItem("Stitch along the seamline from the markings to the sleeve hem.", sBodyText)
                        Call AppendListItem("Backstitch at the marking.", sBodyText)
                        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                        Call AppendListItem("DO NOT trim the seam allowance below the marking where the gore will be inserted.", sBodyText)
                    Case Else
                        ' SleeveSeam 100 ends the sideseam at the armhole; any other value runs it
                        ' to the sleeve hem.
                        If udtStyle.SleeveSeam = 100 Then
                            Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the armhole.", sBodyText)
                        Else
                            Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the sleeve hem.", sBodyText)
                        End If
                        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                End Select

            ' This uses the same facing block as 11th Gown but has no gore route, so the end of
            ' the sideseam depends on SleeveSeam alone.
            Case "12th Early Gown"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the shoulder seamline.", sBodyText)
                If udtStyleText.SleeveStyle = "Sleeve 4" And udtStyle.SleeveSeam <> 100 Then
                    Call AppendListItem("To create the optional arm opening, open out the shoulder seams before sewing the sideseams.", sBodyText)
                    Call AppendListItem("To create a facing, cut two rectangles of fabric " & SetUnitTextPositions("6", "15") & " x " & SetUnitTextPositions("3", "8") & ".", sBodyText)
                    Call AppendListItem("Clean finish or serge the raw edges on all four sides of the facings.", sBodyText)
                    Call AppendListItem("With RIGHT sides together, pin the rectangle facing over the markings on the shoulder seam.", sBodyText)
                    Call AppendListItem("Stitch around the marked rectangle.", sBodyText)
                    Call AppendListItem("Slash along the center line and diagonally into each corner.", sBodyText)
                    Call AppendListItem("Turn the facing to the inside, press and top stitch to secure.", sBodyText)
                End If

                If udtStyle.SleeveSeam = 100 Then
                    Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the armhole.", sBodyText)
                Else
                    Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the sleeve hem.", sBodyText)
                End If

                Call AppendListItem("Apply desired seam finish to shoulder and sideseams and press the seams.", sBodyText)

            ' These styles always stitch to the sleeve hem and finish both hems in this step. A
            ' SleeveSeam of 100 only drops the facing block.
            Case "12th Late Gown", "13th Gown", "Surcote 1"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the shoulder seamline.", sBodyText)
                If udtStyleText.SleeveStyle = "Sleeve 4" And udtStyle.SleeveSeam <> 100 Then
                    Call AppendListItem("To create the optional arm opening, open out the shoulder seams before sewing the sideseams.", sBodyText)
                    Call AppendListItem("To create a facing, cut two rectangles of fabric " & SetUnitTextPositions("6", "15") & " x " & SetUnitTextPositions("3", "8") & ".", sBodyText)
                    Call AppendListItem("Clean finish or serge the raw edges on all four sides of the facings.", sBodyText)
                    Call AppendListItem("With RIGHT sides together, pin the rectangle facing over the markings on the shoulder seam.", sBodyText)
                    Call AppendListItem("Stitch around the marked rectangle.", sBodyText)
                    Call AppendListItem("Slash along the center line and diagonally into each corner.", sBodyText)
                    Call AppendListItem("Turn the facing to the inside, press and top stitch to secure.", sBodyText)
                End If

                Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the sleeve hem.", sBodyText)
                Call AppendListItem("Apply desired seam finish to shoulder and sideseams and press the seams.", sBodyText)

                Call AppendListItem("Clean finish the sleeve hem.", sBodyText)
                Call AppendListItem("Clean finish the garment hem.", sBodyText)

            ' The ease rows are listed before the pinning item, so they are sewn before the seams.
            ' The sideseams in this branch end at the armhole.
            Case "Surcote 3"
                Call AppendListItem("Baste two rows of ease stitches along the back shoulder seams.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Call AppendListItem("With RIGHT sides together, pin the front to the back at shoulder and sideseams matching the marking symbols.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from armhole edge to neck edge along the seamline.", sBodyText)
                Call AppendListItem("Stitch the sideseams along the seamline from the garment hem to the armhole.", sBodyText)
                Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)

            ' Gore handling works as for 11th Gown, but the wording names the filled circle
            ' marking and there is no SleeveSeam check.
            Case "Byzantine Stola", "11th Tunic"
                Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the shoulder seamline.", sBodyText)
                Select Case udtStyle.HemlineSweep 'SLEEVE STYLING
                    Case 100
                        Call AppendListItem("Stitch along the seamline from the filled circle marking to the sleeve hem.", sBodyText)
                        Call AppendListItem("Backstitch at the filled circle marking.", sBodyText)
                        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                        Call AppendListItem("DO NOT trim the seam allowance below the filled circle marking where the gore will be inserted.", sBodyText)
                    Case Else
                        Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the sleeve hem.", sBodyText)
                        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                End Select

            ' Every other garment branches on the numeric SleeveStyle. Value 22 uses the side and
            ' sleeve underarm wording that starts at the sleeve hem, and any other value uses the
            ' set-in wording marked below.
            Case Else
                Select Case udtStyle.SleeveStyle
                    Case 22
                        Call AppendListItem("With RIGHT sides together, pin the front to the back at the shoulder and side/sleeve underarm seams.", sBodyText)
                        Call AppendListItem("Stitch the shoulder seams from sleeve hem edge to neck edge along the seamline.", sBodyText)

                        Select Case udtStyle.HemlineSweep 'SLEEVE STYLING
                            Case 100
                                Call AppendListItem("Stitch along the seamline from the markings to the sleeve hem.", sBodyText)
                                Call AppendListItem("Backstitch at the marking.", sBodyText)
                                Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                                Call AppendListItem("DO NOT trim the seam allowance below the marking where the gore will be inserted.", sBodyText)
                            Case Else
                                Call AppendListItem("Stitch the sideseams along the side/underarm seamline from the garment hem to the sleeve hem.", sBodyText)
                                Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                        End Select

                        ' Added after the seam items whichever sweep branch ran, so it numbers
                        ' after any gore note.
                        Call AppendListItem("If you are not inserting a gusset, reinforce the armhole at the underarm and clip diagonally just to the stitching line.", sBodyText)

                    Case Else 'SET IN SLEEVE
                        Call AppendListItem("With RIGHT sides together, pin the front to the back at shoulder and sideseams matching the marking symbols.", sBodyText)
                        Call AppendListItem("Stitch the shoulder seams from armhole edge to neck edge along the seamline.", sBodyText)

                        Select Case udtStyle.HemlineSweep 'SLEEVE STYLING
                            Case 100
                                Call AppendListItem("Stitch along the seamline from the markings to the armhole.", sBodyText)
                                Call AppendListItem("Backstitch at the marking.", sBodyText)
                                Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                                Call AppendListItem("DO NOT trim the seam allowance below the marking where the gore will be inserted.", sBodyText)
                            Case Else
                                Call AppendListItem("Stitch the sideseams along the seamline from the garment hem to the armhole.", sBodyText)
                                Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                        End Select

                        Call AppendListItem("If you are not inserting a gusset, reinforce the armhole at the underarm and clip diagonally just to the stitching line.", sBodyText)
                End Select

        End Select

        ' Only Lining value 2 adds the repeat item. It is appended last, so it covers every item
        ' of whichever branch ran.
        If udtStyle.Lining = 2 Then Call AppendListItem("Repeat the above steps for the lining.", sBodyText)

        Call CreateNumberedList(sBodyText)

        ' Pictures come from a separate routine that takes no arguments and is given no body text.
        Call HistoricShoulderSideseamPics()

    End Sub

    ''' <summary>
    ''' Writing the side seam step, this sub branches only on the numeric SleeveStyle and the
    ''' hemline sweep. It then places a picture and, when cuffs are set, appends the cuff step to
    ''' the same body text.
    ''' </summary>
    Friend Sub HistoricSewSideSeams(ByRef sBodyText As String)
        ' The garment and sleeve names lose their spaces for the file name, but the hemline-sweep
        ' text is used as it is, so any space in it stays in the path.
        Dim sGarment As String = Replace(udtStyleText.UStyle, " ", "")
        Dim sHemSwee As String = udtStyleText.HemlineSweep
        Dim sSleeveStyle As String = Replace(udtStyleText.SleeveStyle, " ", "")

        giStepCounter += 1
        sStepTitle = "Sew Side Seams"
        Call InsertImageDivider()
        Call InsertStepTitle(sStepTitle, sBodyText)
        Call SetListCounter(True, sColSpan, sBodyText)

        ' SleeveStyle 22 sews the side and sleeve underarm as one seam to the sleeve hem; other
        ' values sew only the sideseams up to the armhole.
        Select Case udtStyle.SleeveStyle
            Case 22
                Call AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams.", sBodyText)
                Select Case udtStyle.HemlineSweep
                    ' With sweep 100 the stitching stops at the filled circle, and the seam
                    ' allowance below it is left untrimmed for the gore.
                    Case 100
                        Call AppendListItem("Stitch along the seamline from the filled circle marking to the sleeve hem.", sBodyText)
                        Call AppendListItem("Backstitch at the filled circle marking.", sBodyText)
                        Call AppendListItem("Apply desired seam finish to sideseams and press.", sBodyText)
                        Call AppendListItem("DO NOT trim the seam allowance below the filled circle marking where the gore will be inserted.", sBodyText)
                    Case Else
                        Call AppendListItem("Stitch along the seamline from the garment hem to the sleeve hem.", sBodyText)
                        Call AppendListItem("Apply desired seam finish and press seams.", sBodyText)
                End Select

                ' Only the listed styles get the gusset note, and only in the 22 branch. The names
                ' must match UStyle exactly, spaces included.
                Select Case udtStyleText.UStyle
                    Case "Egyptian Sheath", "Roman Dalmatic", "Romanesque Gown", "RomanesqueTunic", "11th Gown", "Dolman Chemise"
                        Call AppendListItem("If you are not inserting a gusset, reinforce the armhole at the underarm and clip diagonally just to the stitching line.", sBodyText)
                End Select

            Case Else
                Call AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols.", sBodyText)
                Select Case udtStyle.HemlineSweep
                    Case 100
                        Call AppendListItem("Stitch along the seamline from the filled circle marking to the armhole.", sBodyText)
                        Call AppendListItem("Backstitch at the filled circle marking.", sBodyText)
                        Call AppendListItem("Apply desired seam finish to sideseams and press.", sBodyText)
                        Call AppendListItem("DO NOT trim the seam allowance below the filled circle marking where the gore will be inserted.", sBodyText)
                    Case Else
                        Call AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
                        Call AppendListItem("Apply desired seam finish and press.", sBodyText)
                End Select
        End Select

        ' Same lining rule as the other subs: value 2 appends one closing item after the branch
        ' items.
        If udtStyle.Lining = 2 Then Call AppendListItem("Repeat the above steps for the lining.", sBodyText)

        Call CreateNumberedList(sBodyText)

        ' These three styles use one image per garment, while all others join the garment, sleeve
        ' style and sweep text. For example, UStyle 11th Gown with sleeve text Sleeve 4 gives
        ' SIDE\11thGownSleeve4, followed by the sweep text and .png.
        Select Case udtStyleText.UStyle
            Case "15th Gown", "17th Early Gown 2", "19th Late Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sGarment & ".png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sGarment & sSleeveStyle & sHemSwee & ".png"
        End Select

        Call PlaceImageWithCaptionAbove(sImageName, "")

        ' Cuffs follow the side seams in the same sBodyText. With SleeveStyle 22 a positive
        ' SleeveCuff is enough, but otherwise gbShirtSleeve must also be true. A SleeveCuff of 0
        ' or less never adds the cuff step.
        Select Case udtStyle.SleeveStyle
            Case 22
                If udtStyle.SleeveCuff > 0 Then Call SewSleeveCuffs(sBodyText)
            Case Else
                If gbShirtSleeve Then 'user is using friendly version
                    If udtStyle.SleeveCuff > 0 Then Call SewSleeveCuffs(sBodyText)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This sub uses a single instruction set for every garment, and the only choice is the gore
    ''' route for sweep 100. Unlike the other side seam subs, it adds no lining item.
    ''' </summary>
    Friend Sub HistoricSewSideUndearmSeams(ByRef sBodyText As String)
        Call GetGSHistoricStyles(sStyle)

        giStepCounter += 1
        sStepTitle = "Sew Side Seams"
        Call InsertImageDivider()
        Call InsertStepTitle(sStepTitle, sBodyText)
        Call SetListCounter(True, sColSpan, sBodyText)

        Call AppendListItem("With RIGHT sides together, pin the FRONT to the BACK together at sideseams and underarm seams matching marking symbols.", sBodyText)
        Select Case udtStyle.HemlineSweep
            Case 100
                ' On the gore route the stitching runs from the sleeve hem to the marking, the
                ' reverse of the direction given in HistoricSewSideSeams.
                Call AppendListItem("Stitch along the seamline from the sleeve hem to the symbol marking and back stitch.", sBodyText)
                Call AppendListItem("Apply desired seam finish to sideseams and press.", sBodyText)
                Call AppendListItem("DO NOT trim the seam allowance below the filled circle marking where the gore will be inserted.", sBodyText)
            Case Else
                Call AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
                Call AppendListItem("Apply desired seam finish and press.", sBodyText)
        End Select
        Call CreateNumberedList(sBodyText)

        ' The path is sStyle followed directly by the hemline-sweep text, with no separator and no
        ' space removal on the sweep text.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\SIDE\" & sStyle & udtStyleText.HemlineSweep & ".png"

        Call PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Joining the bodice to the skirt, this sub adds a pull-up-basting item for styles whose skirt
    ''' is gathered and a collar seam note for the 15th Gown. A lined garment gets a closing lining
    ''' item.
    ''' </summary>
    Friend Sub HistoricSewWaistline(ByRef sBodyText As String)
        ' Sets sStyle from the garment name without spaces, replacing whatever an earlier
        ' GetGSHistoricStyles call left, because the waistline image names use this form.
        sStyle = Replace(udtStyleText.UStyle, " ", "")

        giStepCounter += 1
        sStepTitle = "Sew Bodice Waistline"
        Call InsertImageDivider()
        Call InsertStepTitle(sStepTitle, sBodyText)
        Call SetListCounter(True, sColSpan, sBodyText)
        ' Every branch starts with the same pinning item and differs only in the items after it.
        ' All of these come before the shared stitch, finish and press items.
        Select Case udtStyleText.UStyle
            Case "15th Gown"
                Call AppendListItem("With RIGHT sides together, pin the bodice to the skirt matching center front and center back, seams, and marking symbols.", sBodyText)
                Call AppendListItem("The bottom collar seam at center front should be pinned into the waistline seam as well.", sBodyText)
            Case "16th Empire Gown"
                Call AppendListItem("With RIGHT sides together, pin the bodice to the skirt matching center front and center back, seams, and marking symbols.", sBodyText)
            Case "19th Early Gown", "19th Mid Gown 2", "19th Mid Gown 1"
                Call AppendListItem("With RIGHT sides together, pin the bodice to the skirt matching center front and center back, seams, and marking symbols.", sBodyText)
                Call AppendListItem("Pull up basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
            ' For these styles the lining choice is offered before the skirt is gathered, so the
            ' gather item comes second.
            Case "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Early Gown 2", "17th Mid Gown"
                Call AppendListItem("With RIGHT sides together, pin the bodice to the skirt matching center front and center back, seams, and marking symbols.", sBodyText)
                Call AppendListItem("At this point, you can choose to attach the skirt to both the bodice and lining by matching the lining raw edges to the bodice at the waistline OR stitch the lining raw raw edges along the waistline seam after attaching the skirt.", sBodyText)
                Call AppendListItem("Pull up basting stitches on the skirt to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
            Case Else
                Call AppendListItem("With RIGHT sides together, pin the bodice to the skirt matching center front and center back, seams, and marking symbols.", sBodyText)
        End Select
        Call AppendListItem("Stitch along the seamline.", sBodyText)
        Call AppendListItem("Apply desired seam finish.", sBodyText)
        Call AppendListItem("Press the waistline flat.", sBodyText)

        ' With Lining 2 the lining item goes after pressing, since it is stitched along the
        ' completed waistline seam.
        If udtStyle.Lining = 2 Then Call AppendListItem("Turn under the lining raw edge and stitch the lining waistline seam along the garment waistline seam, if applicable.", sBodyText)

        Call CreateNumberedList(sBodyText)

        ' The 15th Gown image sits in COLLECTION1 under a fixed name. Every other style uses
        ' COLLECTION2 and sStyle, so 16th Empire Gown gives
        ' COLLECTION2\16thEmpireGownWaistline.png.
        Select Case udtStyleText.UStyle
            Case "15th Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\15thGownWaistline.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\" & sStyle & "Waistline.png"
        End Select

        Call PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


End Module
