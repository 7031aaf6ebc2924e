' Builds the guide sheet as one HTML string and saves it as GuideSheet.htm under the system path.
' GenerateGuideSheetHTML runs the whole process. It resets the module flags and writes a summary
' table, the style pictures and the notes. It then calls the fixed cutting and marking steps, plus
' a cutting-count routine and a step builder that are both chosen by the program flag. Every
' helper appends to the module-level sBodyText, either directly or through a ByRef parameter that
' receives that same field, so the output order matches the call order. InsertImageDivider keeps a
' static counter that rotates divider colors between calls, and the image helpers scale bitmaps to
' fit a table about 700 pixels wide.
Imports System.IO

Module modGuideSheets

    ''' <summary>
    ''' Seam, facing and pocket flags. Because they are module-level, they keep their values between
    ''' calls until GenerateGuideSheetHTML clears them at the start of the next sheet.
    ''' </summary>
    Friend gbGSWaistSeam As Boolean = False
    Friend gbGSIsSeamHem As Boolean = False
    Friend gbGSStitchFFacingHem As Boolean = False
    Friend gbGSStitchBFacingHem As Boolean = False
    Friend gbGSFCenterSeam As Boolean = False
    Friend gbGSBCenterSeam As Boolean = False
    Friend gbGSPocket As Boolean = False
    ''' <summary>
    ''' Set when the program runs in WTD mode or the garment is for infants. GuideSheetIntro then
    ''' adds the advice to finish edges before closing seams.
    ''' </summary>
    Friend gbSmallPatterns As Boolean = False
    ''' <summary>
    ''' Declared with an upper bound of 100, so it holds 101 entries indexed 0 through 100.
    ''' </summary>
    Friend gsStepList(100) As String
    Friend giStepListCounter As Integer = 0
    Friend giArrayCounter As Integer = 0
    Friend giStepCounter As Integer = 0
    Friend giPrintStepCounter As Integer = 0
    ''' <summary>
    ''' gsPrintStepList and gbPrintStepList share the same bound of 100, so an index that is valid
    ''' in one is valid in the other.
    ''' </summary>
    Friend gsPrintStepList(100) As String
    Friend gbPrintStepList(100) As Boolean
    Friend giPrintStepListCounter As Integer = 0
    Friend giPrintArrayCounter As Integer = 0
    ''' <summary>
    ''' When set, the next InsertImageDivider call restarts its color rotation at blue and then
    ''' clears this flag.
    ''' </summary>
    Friend gbResetDividerColor As Boolean = False
    Private sImageName As String = ""
    ''' <summary>
    ''' Accumulates the whole HTML document. GenerateGuideSheetHTML empties it at the start and
    ''' writes it to disk at the end.
    ''' </summary>
    Private sBodyText As String = ""
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span for bullet lists, matching the three-column width that the divider rows and
    ''' single-image rows also use.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Private sStyleName As String = ""

    ''' <summary>
    '''   ''' Generates the HTML for the Guide Sheet
    '''   ''' </summary>
    '''   ''' <remarks></remarks>
    Friend Sub GenerateGuideSheetHTML()

        ' Forces images on for this document; LoadStylePics and every image helper below write
        ' nothing while this flag is false.
        gbPrintImages = True
        ' Cleared so text from a previous guide sheet does not carry over, since every helper
        ' appends to this field.
        sBodyText = ""

        ' Reset so the steps added below count up from one. Each step routine increments it before
        ' writing its title.
        giStepCounter = 0
        gbSmallPatterns = False

        ' Either condition alone is enough; otherwise the flag stays at the False set just above.
        If udtGlobal.ProgramFlag = MODE_WTD Or giGarmentType = gtInfants Then gbSmallPatterns = True

        ' Cleared before the mode-specific step builders run, so flags left by an earlier sheet
        ' cannot affect this one.
        gbGSFCenterSeam = False
        gbGSBCenterSeam = False
        gbGSWaistSeam = False
        gbGSStitchFFacingHem = False
        gbGSStitchBFacingHem = False
        gbGSIsSeamHem = False

        ' Read once and reused for both the heading and the Style cell.
        sStyleName = GetGSStyleName()

        InsertHTMLHead("Guide Sheet", "help.css", sBodyText)

        InsertTableHeading("Guide Sheet: " & sStyleName, sBodyText)

        ' Column one holds labels and column two holds values. Each value lines up with the label
        ' in the same position, so both lists must keep the same order and the same conditions.
        StartTableRow(sBodyText)
        StartTableColumn("1", sBodyText)
        InsertDataLabel("Garment Type:", sBodyText)
        InsertDataLabel("Style:", sBodyText)
        InsertDataLabel("Units: ", sBodyText)
        ' A zero hem width falls back to the seam allowance. This writes into the shared settings,
        ' so the change persists after the sheet is built.
        If udtSetting.HemWidth = 0 Then udtSetting.HemWidth = udtSetting.SeamAll
        If udtSetting.SeamAll > 0 Then InsertDataLabel("Seam Allowance:", sBodyText)
        ' Lingerie and swimwear get no hem label, and a Leotard upper style suppresses it for
        ' every other garment type.
        Select Case giGarmentType
            Case LINGERIE, SWIMWEAR
            Case JUMPSUITSBODYSUITSLEOTARDS
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                    Case Else
                        If udtSetting.SeamAll > 0 Then InsertDataLabel("Hem Allowance:", sBodyText)
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                    Case Else
                        If udtSetting.SeamAll > 0 Then InsertDataLabel("Hem Allowance:", sBodyText)
                End Select
        End Select
        EndTableColumn(sBodyText)
        StartTableColumn("2", sBodyText)
        InsertData(GetGarmentType(giGarmentType), sBodyText)
        InsertData(sStyleName, sBodyText)
        InsertData(udtGlobal.sUnits, sBodyText)
        ' The stored value is multiplied by dUnits, rounded to RoundUnits decimals and followed by
        ' the lowercased unit name. For example, SeamAll 0.5 with dUnits 2.54 and RoundUnits 2
        ' gives 1.27.
        If udtSetting.SeamAll > 0 Then InsertData(CStr(Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)) & " " & udtGlobal.sUnits.ToLower(),
                                                  sBodyText)
        If udtSetting.SeamAll > 0 Then InsertData(CStr(Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & " " & udtGlobal.sUnits.ToLower(),
                                                  sBodyText)
        EndTableRow(sBodyText)

        ' The style pictures and the optional Description and Fabrics notes follow the summary
        ' rows inside the same table, and each note is written only when its text is non-empty.
        LoadStylePics()
        If udtStyle.Description <> "" Then
            InsertNotes("Description", udtStyle.Description, sBodyText)
        End If
        If udtLayout.FabricDesc <> "" Then
            InsertNotes("Fabrics", udtLayout.FabricDesc, sBodyText)
        End If

        ' Each program flag has its own routine for the number-of-pieces-to-cut section; a flag
        ' not listed here writes none.
        Select Case udtGlobal.ProgramFlag
            Case MODE_PMB
                GetPMBNumToCut(sBodyText)
            Case MODE_PMC
                GetPMCNumToCut(sBodyText)
            Case MODE_JALTELIX
                GetJALTELIXNumToCut(sBodyText)
            Case MODE_PMT
                GetPMTNumToCut(sBodyText)
            Case MODE_PMV
                GetPMVNumToCut(sBodyText)
            Case MODE_WTD
                GetWTDNumToCut(sBodyText)
        End Select

        ' Closing and reopening the table separates the summary from the cutting instructions that
        ' follow.
        EndTable(sBodyText)
        StartTable(sBodyText)

        ' Accessories skip the right-and-left cutting section entirely.
        If giGarmentType <> gtAccessories Then CutRightLeftPatterns(sBodyText)

        EndTable(sBodyText)
        StartTable(sBodyText)

        ' The call order fixes both the order of the sections on the page and the divider color
        ' each one receives.
        GuideSheetIntro(sBodyText)
        AssemblePatterns(sBodyText)
        CutFabrics(sBodyText)
        TransferPatternMarkings(sBodyText)

        EndTable(sBodyText)
        StartTable(sBodyText)

        ' The mode-specific builder appends the construction steps; as with the cutting count, an
        ' unlisted flag adds nothing.
        Select Case udtGlobal.ProgramFlag
            Case MODE_PMB
                FillGSPMBArrays(sBodyText)
            Case MODE_PMC
                FillGSPMCArrays(sBodyText)
            Case MODE_JALTELIX
                FillGSPMKArrays(sBodyText)
            Case MODE_PMT
                FillGSPMTArrays(sBodyText)
            Case MODE_PMV
                FillGSPMVArrays(sBodyText)
            Case MODE_WTD
                FillGSWTDArrays(sBodyText)
        End Select

        ' Closes the last table and the document before the string is saved.
        EndHTMLTable(sBodyText)
        InsertHTMLFooter(sBodyText)

        ' Fixed output path. The writer opens it with append set to False, so each run replaces
        ' the previous guide sheet.
        Dim sFileName As String = gsSystemPath & "\Contents\HTML\GuideSheet.htm"

        'Open the file 
        Dim tw As StreamWriter = New StreamWriter(sFileName, False)

        ' Finally disposes the writer, which flushes and closes the file even if the write throws.
        Try
            tw.WriteLine(sBodyText)

        Finally
            tw.Dispose()
        End Try

    End Sub

    ''' <summary>
    '''   ''' Special Tips and Techniques intro
    '''   ''' </summary>
    '''   ''' <remarks></remarks>
    Friend Sub GuideSheetIntro(ByRef sBodyText As String)

        ' Counts as a numbered step, unlike the right-and-left cutting section, which leaves the
        ' counter unchanged.
        giStepCounter += 1
        sStepTitle = "Introduction"
        ' The divider is appended to the module field directly, while the title goes through the
        ' ByRef parameter. Both reach the same string because the caller passes that module field.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue",
            "Review the steps in this document and the style summary carefully prior to printing your patterns and cutting your fabric.", sBodyText)
        ' Among lingerie, only the three listed bra styles get the bra construction caution. Every
        ' other garment type gets the general assembly caution, and the other lingerie styles get
        ' neither.
        Select Case giGarmentType
            Case LINGERIE
                Select Case udtStyleText.UStyle
                    Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra"
                        AppendBulletItemArrow(
                            "red",
                            "There are many methods and materials for bra construction.  " &
                            "We recommend that you consult additional resources on bra construction for other options.", sBodyText)
                End Select
            Case Else
                AppendBulletItemArrow("red",
                                      "There are multiple ways to assemble the same garment.  " &
                                      "We recommend consulting a sewing text book for alternate methods of construction.",
                                      sBodyText)
        End Select
        Select Case giGarmentType
            Case gtJacket
                AppendBulletItemArrow("green", "This document does not cover tailoring techniques.", sBodyText)
        End Select
        AppendBulletItemArrow("green",
                              "Illustrations are designed to demonstrate a particular technique and may not match your pattern shapes exactly.", sBodyText)

        ' The flag is set at the start of GenerateGuideSheetHTML; when this sub is called on its
        ' own, it sees whatever value the last sheet left.
        If gbSmallPatterns Then
            AppendBulletItemArrow("green",
                                  "For very small patterns for infants or dolls, we recommend finishing sleeves, waistlines and hemlines before sewing underarm seams or both sideseams.",
                                  sBodyText)
        End If

        ' Any StretchType above zero counts as a stretch fabric here.
        If udtSetting.StretchType > 0 Then
            AppendBulletItemArrow("gold", "For stretch fabrics, use a serger, overlock, or narrow zigzag stitch to finish seams.",
                sBodyText)
        End If

        ' Closes the list opened by SetBulletListCounter; each list in this module is opened and
        ' closed as a pair within the same sub.
        EndBulletList(sBodyText)

    End Sub
    ''' <summary>
    '''   ''' Write out the instruction about how to cut right and left pattern pieces correctly
    '''   ''' </summary>
    '''   ''' <param name="sBodyText"></param>
    '''   ''' <remarks></remarks>
    Friend Sub CutRightLeftPatterns(ByRef sBodyText As String)

        ' Program flag 7 returns here before any output is written.
        If udtGlobal.ProgramFlag = 7 Then Exit Sub
        ' An empty upper style also returns before the divider or label is written.
        Select Case udtStyleText.UStyle
            Case ""
                Exit Sub
            Case Else
        End Select
        ' The Circle, Handkerchief and Slash Waist lower styles skip the section even when an
        ' upper style is set.
        Select Case udtStyleText.LStyle
            Case "Circle", "Handkerchief", "Slash Waist"
                Exit Sub
            Case Else
        End Select

        ' Uses InsertStepLabel and leaves giStepCounter unchanged, so the steps that follow keep
        ' their numbering.
        sStepTitle = "Cut Right and Left Patterns"
        InsertImageDivider()
        InsertStepLabel(sStepTitle, sBodyText)

        Select Case udtGlobal.ProgramFlag
            Case 7
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItemArrow("blue",
                                      "If you are planning to combine a set of patterns for the LEFT side of " &
                                      "the body with a set of patterns for the RIGHT side of the body, you may need to adjust the number of patterns to cut.",
                                      sBodyText)
                AppendBulletItemArrow("green", "You will need to spread the fabric FLAT NOT FOLDED.",
                                      sBodyText)
                AppendBulletItemArrow("red",
                                      "To cut correctly for the body side, the patterns should be placed PRINTED " &
                                      "SIDE UP on the WRONG side of the fabric. ", sBodyText)
                AppendBulletItemArrow("gold",
                                      "If your pattern is marked ""Cut on Fold"", you will need to tape the patterns together " &
                                      "along the foldline and cut the pattern with the fabric spread FLAT NOT FOLDED.", sBodyText)
                EndBulletList(sBodyText)
            Case Else
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItemArrow("blue",
                                      "If you are planning to combine a set of patterns for the LEFT side of " &
                                      "the body with a set of patterns for the RIGHT side of the body, you may " &
                                      "need to adjust the number of patterns to cut.", sBodyText)
                AppendBulletItemArrow("green",
                                      "You will need to spread the fabric FLAT NOT FOLDED and only cut one " &
                                      "pattern for each side of the body.", sBodyText)
                AppendBulletItemArrow("red",
                                      "To cut correctly for the body side, the patterns should be placed PRINTED " &
                                      "SIDE UP on the WRONG side of the fabric. ", sBodyText)
                AppendBulletItemArrow("gold",
                                      "If your pattern is marked ""Cut on Fold"", you will need to tape the patterns together " &
                                      "along the foldline and cut the pattern with the fabric spread FLAT NOT FOLDED.", sBodyText)
                AppendBulletItemArrow("gray",
                                      "Both sets of patterns can be opened in the Yardage Calculator and the right and left patterns " &
                                      "snapped together at the foldline and then grouped together, if desired, prior to creating " &
                                      "your fabric layout.", sBodyText)
                EndBulletList(sBodyText)
        End Select

        ' An illustration is placed only for the listed flags, so PMC and WTD modes get the
        ' bullets without a picture.
        Select Case udtGlobal.ProgramFlag
            Case MODE_PMB, MODE_PMT, MODE_PMV, 7, MODE_JALTELIX
                Select Case giGarmentType
                    Case gtSkirt
                        sImageName = udtImagePath.GuideSheets & "GENERAL\SkirtRLCutGuide.png"
                    Case gtPants
                        sImageName = udtImagePath.GuideSheets & "GENERAL\PantsRLCutGuide.png"
                    Case gtJumpsuit
                        sImageName = udtImagePath.GuideSheets & "GENERAL\JumpsuitRLCutGuide.png"
                    ' Within the combined jumpsuit, bodysuit and leotard type, a Bodysuit reuses
                    ' the jumpsuit picture and a Leotard has its own. Every other style falls back
                    ' to the top picture.
                    Case JUMPSUITSBODYSUITSLEOTARDS
                        Select Case udtStyleText.UStyle
                            Case "Bodysuit"
                                sImageName = udtImagePath.GuideSheets & "GENERAL\JumpsuitRLCutGuide.png"
                            Case "Leotard"
                                sImageName = udtImagePath.GuideSheets & "GENERAL\LeotardRLCutGuide.png"
                            Case Else
                                sImageName = udtImagePath.GuideSheets & "GENERAL\TopRLCutGuide.png"
                        End Select
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "GENERAL\TopRLCutGuide.png"
                End Select
                ' Writes nothing if the file is missing or images are off, so a missing picture
                ' leaves only the bullets.
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select

    End Sub

    ''' <summary>
    '''   ''' Special instructions for cutting fabric for fitting and final cut
    '''   ''' </summary>
    '''   ''' <param name="sBodyText"></param>
    '''   ''' <remarks></remarks>
    Friend Sub CutFabrics(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Fabric Layout and Cutting"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The no-closure warning applies only to the listed garment types, and only when the front
        ' and back closure values are both zero.
        Select Case giGarmentType
            Case gtTop, gtDress, gtJacket, gtSheath, JUMPSUITSBODYSUITSLEOTARDS, gtPMB05
                If udtStyle.UClosure = 0 And udtStyle.BClosure = 0 Then InsertNote _
                        ("You have chosen no closure for the front and back closures.  Make sure that " _
                         & "the neckline allows you to get this garment on over your head.", sBodyText)
        End Select

        SetBulletListCounter(sColSpan, sBodyText)
        ' Cutting guidance, including the DOGS explanation for stretch styles, is chosen by
        ' garment type and upper style. The general interfacing note appears only for types not
        ' listed here.
        Select Case giGarmentType
            Case LINGERIE
                Select Case udtStyleText.UStyle
                    Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra"
                        AppendBulletItemArrow("blue",
                                              "Use the Yardage Calculator to create a cutting guide " &
                                              "and determine fabric yardage requirements.", sBodyText)
                        AppendBulletItemArrow("green",
                                              "When laying out patterns for this style, be certain that the greatest degree of stretch " &
                                              "in the fabric is going around the body.", sBodyText)
                        AppendBulletItemArrow("gold", "The Direction of Greatest Stretch (DOGS) is typically " &
                                              "denoted by a straight line with a circle on each end.  " &
                                              "Place the line parallel to the direction of greatest stretch.  " &
                                              "For most stretch fabrics, this will likely be the crosswise grain of the fabric.",
                                              sBodyText)
                        AppendBulletItemArrow("gray",
                                              "Interfacing should be cut so that the direction of greatest stretch runs in " &
                                              "the same direction as the fashion fabric.", sBodyText)
                        AppendBulletItemArrow("gray",
                                              "The bra center piece should be cut from a single layer " &
                                              "and the grainline placed parallel to the lengthwise grain of the fabric.",
                                              sBodyText)
                        AppendBulletItemArrow("red",
                                              "For the bra center piece and bra cups to be interfaced, " &
                                              "interfacing can be fused to a rectangle of fabric slightly larger " &
                                              "than each pattern before it is cut.  This will make it easier " &
                                              "to cut the patterns and retain their shape.", sBodyText)
                        AppendBulletItemArrow("gray", "Use very sharp scissors or a sharp rotary " &
                                              "cutter to minimize stretching the fabric when cutting.", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue",
                                              "Use the Yardage Calculator to create a cutting guide " &
                                              "and determine fabric yardage requirements.", sBodyText)
                        AppendBulletItemArrow("gray", "Use very sharp scissors or a sharp rotary " &
                                              "cutter to minimize stretching the fabric when cutting.", sBodyText)
                End Select
            Case SWIMWEAR
                AppendBulletItemArrow("blue",
                    "Use the Yardage Calculator to create a cutting guide " &
                    "and determine fabric yardage requirements.", sBodyText)
                AppendBulletItemArrow("red", "Cut crotch lining from nylon tricot.", sBodyText)
                AppendBulletItemArrow("green",
                                      "When laying out patterns for this style, be certain that the greatest degree of stretch " &
                                      "in the fabric is going around the body.", sBodyText)
                AppendBulletItemArrow("gold", "Direction of Greatest Stretch (DOGS)" &
                                      " is typically denoted by a straight line with a circle on each end.  " &
                                      "Place the line parallel to the direction of greatest stretch.", sBodyText)
                AppendBulletItemArrow("gray",
                                      "Use very sharp scissors or a sharp rotary " &
                                      "cutter to minimize stretching the fabric when cutting.", sBodyText)
            ' Styles other than Bodysuit and Leotard add no bullets, so the list opened above
            ' closes empty for them.
            Case JUMPSUITSBODYSUITSLEOTARDS
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        AppendBulletItemArrow("blue",
                                              "Use the Yardage Calculator to create a cutting guide " &
                                              "and determine fabric yardage requirements.", sBodyText)
                        AppendBulletItemArrow("gray", "Use very sharp scissors Or a sharp rotary cutter " &
                                              "To minimize stretching the fabric When cutting.", sBodyText)
                    Case "Leotard"
                        AppendBulletItemArrow("blue",
                                              "Use the Yardage Calculator to create a cutting guide " &
                                              "and determine fabric yardage requirements.", sBodyText)
                        AppendBulletItemArrow("red", "Cut crotch lining from nylon tricot.", sBodyText)
                        AppendBulletItemArrow("green",
                                              "When laying out patterns for this style, be certain that the greatest degree of stretch " &
                                              "in the fabric is going around the body.", sBodyText)
                        AppendBulletItemArrow("gold", "Direction of Greatest Stretch (DOGS)" &
                                              " is typically denoted by a straight line with a circle on each end.  " &
                                              "Place the line parallel to the direction of greatest stretch.", sBodyText)
                        AppendBulletItemArrow("gray", "Use very sharp scissors Or a sharp rotary cutter " &
                                              "To minimize stretching the fabric When cutting.", sBodyText)
                End Select
            Case gtSloper
                AppendBulletItemArrow("blue", "Use the Yardage Calculator to create a cutting guide and " &
                                      "determine fabric yardage requirements.", sBodyText)
            Case Else
                AppendBulletItemArrow("blue",
                                      "Use the Yardage Calculator to create a cutting guide and determine fabric yardage requirements.", sBodyText)
                AppendBulletItemArrow("red",
                                      "Neckline, armhole and waistline facings, collars, sleeve cuffs, " &
                                      "button plackets, and waistbands are most typically patterns that need " &
                                      "interfacing.  The type of interfacing will be determined by the type " &
                                      "of fashion fabric chosen and the location to be interfaced.", sBodyText)
        End Select
        EndBulletList(sBodyText)

        ' The DOGS illustrations follow the list. The four bra styles, including Seamless Bra, get
        ' the bra picture; Body Shaper, swimwear and Leotard get the general one; all other cases
        ' get none.
        Select Case giGarmentType
            Case LINGERIE
                Select Case udtStyleText.UStyle
                    Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra", "Seamless Bra"
                        sImageName = udtImagePath.GuideSheets & "GENERAL\BraDOGS.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Body Shaper"
                        sImageName = udtImagePath.GuideSheets & "GENERAL\DOGS.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
            Case SWIMWEAR
                sImageName = udtImagePath.GuideSheets & "GENERAL\DOGS.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case JUMPSUITSBODYSUITSLEOTARDS
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        sImageName = udtImagePath.GuideSheets & "GENERAL\DOGS.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case Else
                End Select
        End Select

    End Sub

    ''' <summary>
    '''   ''' Write out instructions about how to transfer the markings from the pattern pieces to the fabric
    '''   ''' </summary>
    '''   ''' <param name="sBodyText"></param>
    '''   ''' <remarks></remarks>
    Friend Sub TransferPatternMarkings(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Transfer Pattern Markings"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue",
                              "Transfer markings from patterns to fabric " &
                              "using the most appropriate method for the fabric.", sBodyText)
        AppendBulletItemArrow("red", "Chalk, tailor's tacks, and tracing paper and wheel are some methods for marking.",
                              sBodyText)
        ' Program flag 7 omits both the matching-symbol bullet and the symbol picture below.
        If udtGlobal.ProgramFlag <> 7 Then AppendBulletItemArrow("green",
                                                                 "Rectangles, circles, diamonds, and triangles are used " &
                                                                 "as symbols for matching pattern seamlines.", sBodyText)
        ' The pocket-placement bullet is added when any of the nine pocket fields is above zero;
        ' when all are zero, it is left out.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 _
                    Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
                    Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 _
                    Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            AppendBulletItemArrow("gold",
                                  "Determine the desired location for applied pockets and " &
                                  "flaps and mark their desired location.", sBodyText)
        End If
        EndBulletList(sBodyText)
        If udtGlobal.ProgramFlag <> 7 Then
            ' This is a local variable, so the module-level sImageName keeps whatever an earlier
            ' section set.
            Dim sImageName As String = udtImagePath.GuideSheets & "GENERAL\MarkingSymbols.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    '''   ''' Write out the instructions how to assemble patterns for cutting
    '''   ''' </summary>
    '''   ''' <param name="sBodyText"></param>
    '''   ''' <remarks></remarks>
    Friend Sub AssemblePatterns(ByRef sBodyText As String)

        ' Increments the step counter like the other fixed steps. GenerateGuideSheetHTML calls it
        ' second, after the introduction and before fabric cutting.
        giStepCounter += 1
        sStepTitle = "Assemble Printed Patterns"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "Assemble the patterns according to the page numbers as shown on each " &
                              "page overlapping the pages 1/4 inch and matching the pattern lines.", sBodyText)
        AppendBulletItemArrow("red", "Review each pattern to determine the number of pieces to cut and those " &
                              "patterns which must be cut on the fold.", sBodyText)
        EndBulletList(sBodyText)
        ' The picture is placed below the list and is skipped silently if the file is absent.
        sImageName = udtImagePath.GuideSheets & "GENERAL\AssemblePatterns.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    '''   ''' Load up the Front and Back view style pics for the top of the Style Summary page
    '''   ''' </summary>
    '''   ''' <remarks></remarks>
    Friend Sub LoadStylePics()

        ' Pictures are shown at 1/1.25 of their pixel size, so an 800 by 600 image is written as
        ' 640 by 480.
        Dim dDiv As Double = 1.25
        Dim sImageTitle As String = ""
        Dim sStepTitle As String = ""

        ' Does nothing when images are off. Otherwise the front and back views share one table
        ' row, with the front in the first cell and the back in the second.
        If gbPrintImages Then
            InsertImageDivider()
            InsertGSHeading("", sBodyText)
            sImageTitle = "Front View"
            sImageName = udtImagePath.Temp & "Temp_Front.png"
            ' Each view is written only if its temporary PNG exists. The bitmap is loaded just to
            ' read its pixel size.
            If File.Exists(sImageName) Then
                Dim oBMP As New Bitmap(IO.Path.GetFullPath(sImageName))
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """alt=""" & """ width=""" & CStr(oBMP.Width / dDiv) & """ height=""" & CStr(oBMP.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                InsertBlankLine(sBodyText)
                sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "textBold" & """" & ">" & sImageTitle & "</span></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
            End If
            ' Accessories show the front view alone.
            If Not giGarmentType = gtAccessories Then
                sImageTitle = "Back View"
                sImageName = udtImagePath.Temp & "Temp_Back.png"
                If File.Exists(sImageName) Then
                    Dim oBMP As New Bitmap(IO.Path.GetFullPath(sImageName))
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """alt=""" & """ width=""" & CStr(oBMP.Width / dDiv) & """ height=""" & CStr(oBMP.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                    InsertBlankLine(sBodyText)
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "textBold" & """" & ">" & sImageTitle & "</span></div>" & vbCrLf
                End If
                sBodyText = sBodyText & "</td>" & vbCrLf
            End If
            ' The row is closed here, whichever pictures were found.
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    '''   ''' Insert special horizontal divider rule between steps
    '''   ''' </summary>
    '''   ''' <remarks></remarks>
    Friend Sub InsertImageDivider()

        ' Static, so the count survives between calls and across guide sheets until
        ' gbResetDividerColor is set.
        Static iDividerNum As Integer
        Dim sDividerName As String = ""

        If gbResetDividerColor Then
            iDividerNum = 0
            gbResetDividerColor = False
        End If

        ' Colors rotate blue, red, green, gold and gray according to the remainder of the count
        ' divided by five, for counts 0 to 29. For example, the fourth divider (count 3) is gold
        ' and the seventh (count 6) is red. From count 30 on, every divider is blue.
        Select Case iDividerNum
            Case 0, 5, 10, 15, 20, 25
                sDividerName = gsBlueDivider
            Case 1, 6, 11, 16, 21, 26
                sDividerName = gsRedDivider
            Case 2, 7, 12, 17, 22, 27
                sDividerName = gsGreenDivider
            Case 3, 8, 13, 18, 23, 28
                sDividerName = gsGoldDivider
            Case 4, 9, 14, 19, 24, 29
                sDividerName = gsGrayDivider
            Case Else
                sDividerName = gsBlueDivider
        End Select

        ' The divider takes a full three-column row in the module-level string, whatever buffer
        ' the caller is building.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & sDividerName & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Incremented after writing, so the first divider after a reset is blue.
        iDividerNum += 1

    End Sub
    ''' <summary>
    '''   ''' Put one image in the table
    '''   ''' </summary>
    '''   ''' <param name="sImageName"></param>
    '''   ''' <param name="sImageTitle"></param>
    '''   ''' <remarks></remarks>
    Friend Sub PlaceImageWithCaptionAbove(ByVal sImageName As String, Optional ByVal sImageTitle As String = "")

        ' A single scale factor is applied to both width and height, so the aspect ratio is kept.
        Dim dDiv As Double = 1.0
        If gbPrintImages Then
            If File.Exists(sImageName) Then
                ' The bitmap is loaded only to read its pixel size for the width and height
                ' attributes.
                Dim oBMP As New Bitmap(IO.Path.GetFullPath(sImageName))
                ' A blank spacer row comes before the picture row.
                InsertBlankRow(sBodyText)
                ' ((w-700)/700)+1 equals w/700, so a wider image is scaled down to exactly 700
                ' pixels wide. For example, a 1400 by 900 image gets dDiv 2 and is written as 700
                ' by 450; images 700 wide or less keep dDiv 1.
                If oBMP.Width > 700 Then dDiv = (((oBMP.Width - 700) / 700) + 1.0) '700 max width of table
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
                ' The optional caption sits above the image in the same cell, followed by a blank
                ' line.
                If sImageTitle <> "" Then
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                End If
                ' CInt rounds the scaled size to whole pixels for the attributes.
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """class=""center""" & " alt=""" & """ width=""" & CInt(oBMP.Width / dDiv) & """ height=""" &
                            CInt(oBMP.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

    End Sub

    ''' <summary>
    '''   ''' Put two images in the table
    '''   ''' </summary>
    '''   ''' <param name="sImageName1"></param>
    '''   ''' <param name="sImageName2"></param>
    '''   ''' <param name="sImageTitle1"></param>
    '''   ''' <param name="sImageTitle2"></param>
    '''   ''' <remarks></remarks>
    Friend Sub PlaceImagesTwoWithCaption(ByVal sImageName1 As String, ByVal sImageName2 As String, Optional ByVal sImageTitle1 As String = "", Optional ByVal sImageTitle2 As String = "")

        Dim dDiv As Double = 1.0
        If gbPrintImages Then
            ' Both files must exist. If either is missing, neither picture nor caption is written.
            If File.Exists(sImageName1) And File.Exists(sImageName2) Then
                Dim oBMP1 As New Bitmap(IO.Path.GetFullPath(sImageName1))
                Dim oBMP2 As New Bitmap(IO.Path.GetFullPath(sImageName2))
                ' If the widths sum to 680 or less, both images keep full size. Above that, at
                ' least one image must be wider than 340, and each such image sets dDiv to its
                ' width/340. When both are wider, the second assignment wins and that one factor
                ' scales both. For widths 500 and 400, dDiv ends as 400/340, about 1.18.
                If oBMP1.Width + oBMP2.Width > 680 Then
                    If oBMP1.Width > 340 Then dDiv = (((oBMP1.Width - 340) / 340) + 1.0) ' 340 max width of table/2
                    If oBMP2.Width > 340 Then dDiv = (((oBMP2.Width - 340) / 340) + 1.0)
                End If
                InsertBlankRow(sBodyText)
                ' A caption row is written when either title is set. An empty title still produces
                ' its cell, so the caption cells stay over their images.
                If sImageTitle1 <> "" Or sImageTitle2 <> "" Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle1 & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle2 & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                ' The size here is written with CStr of a Double, so scaled values can carry
                ' decimals rather than whole pixels.
                sBodyText = sBodyText & "<div>" & "<img class=""center"" src=""" & sImageName1 & """ alt=""" & """ width=""" & CStr(oBMP1.Width / dDiv) & """ height=""" & CStr(oBMP1.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img class=""center"" src=""" & sImageName2 & """ alt=""" & """ width=""" & CStr(oBMP2.Width / dDiv) & """ height=""" & CStr(oBMP2.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

    End Sub

    ''' <summary>
    '''   ''' Put three images in the table
    '''   ''' </summary>
    '''   ''' <param name="sImageName1"></param>
    '''   ''' <param name="sImageName2"></param>
    '''   ''' <param name="sImageName3"></param>
    '''   ''' <param name="sImageTitle1"></param>
    '''   ''' <param name="sImageTitle2"></param>
    '''   ''' <param name="sImageTitle3"></param>
    '''   ''' <remarks></remarks>
    Friend Sub PlaceImagesThreeWithCaption(ByVal sImageName1 As String, ByVal sImageName2 As String, ByVal sImageName3 As String, ByVal sImageTitle1 As String,
                                           ByVal sImageTitle2 As String, ByVal sImageTitle3 As String)

        Dim dDiv As Double = 1
        If gbPrintImages Then
            ' All three files must exist, or nothing at all is written.
            If File.Exists(sImageName1) And File.Exists(sImageName2) And File.Exists(sImageName3) Then
                Dim oBMP1 As New Bitmap(IO.Path.GetFullPath(sImageName1))
                Dim oBMP2 As New Bitmap(IO.Path.GetFullPath(sImageName2))
                Dim oBMP3 As New Bitmap(IO.Path.GetFullPath(sImageName3))
                ' Three images of up to 230 each can total 690, so a row of 228, 228 and 228
                ' passes the 680 check yet keeps dDiv 1 because none is over 230. Otherwise, the
                ' last image wider than 230 sets the factor width/230 for all three.
                If oBMP1.Width + oBMP2.Width + oBMP3.Width > 680 Then
                    If oBMP1.Width > 230 Then dDiv = (((oBMP1.Width - 230) / 230) + 1.0) '230 max width of table/3
                    If oBMP2.Width > 230 Then dDiv = (((oBMP2.Width - 230) / 230) + 1.0)
                    If oBMP3.Width > 230 Then dDiv = (((oBMP3.Width - 230) / 230) + 1.0)
                End If
                ' Ends the caller's current table and opens a new one, so the three-column row
                ' stands in its own table. The closing pair after the row reopens a table for
                ' whatever the caller appends next.
                sBodyText = sBodyText & "</table>" & vbCrLf
                sBodyText = sBodyText & "<table>" & vbCrLf
                InsertBlankRow(sBodyText)
                If sImageTitle1 <> "" Or sImageTitle2 <> "" Or sImageTitle3 <> "" Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle1 & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle2 & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                    sBodyText = sBodyText & "<div style=" & """" & "text-align:center" & """" & "><span class=""" & "txt-med textBold" & """" & ">" & sImageTitle3 & "</span></div>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName1 & """ alt=""" & """ width=""" & CStr(oBMP1.Width / dDiv) & """ height=""" & CStr(oBMP1.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName2 & """ alt=""" & """ width=""" & CStr(oBMP2.Width / dDiv) & """ height=""" & CStr(oBMP2.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td align=""center"" colspan=""1"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName3 & """ alt=""" & """ width=""" & CStr(oBMP3.Width / dDiv) & """ height=""" & CStr(oBMP3.Height / dDiv) & """ " & "/>" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "</table>" & vbCrLf
                sBodyText = sBodyText & "<table>" & vbCrLf
            End If
        End If

    End Sub

End Module
