' Builds the guidesheet text for the garment selected in the global giGarmentType, appending
' everything to the sBodyText string passed by reference. FillGSPMCArrays produces the sewing
' steps. GetPMCNumToCut writes the "Patterns to Cut" section and then the notions list. Both read
' shared global state: udtStyle, udtStyleText, udtMeas, udtSetting and udtGlobal. Each bullet list
' is opened with SetBulletListCounter, filled with AppendBulletItemArrow and closed with
' CreateBulletList, in that order.
Partial Friend Module modGSPMCNumToCut

    ''' <summary>
    ''' Column-span text passed to SetBulletListCounter, shared by the notions list and the sloper
    ''' cut list.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    'Patterns to Cut Section for Guidesheets
    '***************************************
    'The arrays are filled according to garment, style, design elements, etc.
    'Amounts are calculated here.
    '*****************************************************

    'Puts the arrays together depending on garment type
    '*****************************************************
    Friend Sub FillGSPMCArrays(ByRef sBodyText As String)

        ' Most branches call a Fill routine before the matching GuideSheetSteps routine. Sloper
        ' and accessory branches call a single guide routine instead. A garment type with no case
        ' here adds nothing to sBodyText.
        Select Case giGarmentType
            Case MODE_SLOPER
                PMCFitGarmentGuide(sBodyText)
            Case MODE_BLOUSE, MODE_DRESS, MODE_PMCJACKET, MODE_PMCJUMPSUIT, gtSheath
                ' The style name overrides the garment mode, so any of these five modes with a
                ' leotard style gets the leotard steps. Or evaluates both comparisons, which is
                ' harmless here.
                If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Skirted Leotard" Then
                    FillLeotardStepsArray()
                    LeotardGuideSheetSteps(sBodyText)
                Else
                    FillTopStepsArray()
                    SheathGuideSheetSteps(sBodyText)
                End If
            Case MODE_PMCPANTS
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)
            Case MODE_PMCSKIRT
                FillSkirtsStepsArray()
                SkirtGuideSheetSteps(sBodyText)
            Case MODE_SWIMWEAR
                FillSwimwearStepsArray()
                SwimwearGuideSheetSteps(sBodyText)
            ' Infants and toddlers share one fill routine, which also receives sBodyText, and then
            ' use the sheath steps.
            Case MODE_INFANTS, MODE_TODDLERS
                FillToddlersStepsArray(sBodyText)
                SheathGuideSheetSteps(sBodyText)
            Case MODE_PMCACCESSORY
                PMCAccessoriesGarmentGuide(sBodyText)
        End Select

    End Sub

#Region "Get Patterns to Cut"

    'Calls the appropriate individual function to create text 
    '*********************************************************
    Friend Sub GetPMCNumToCut(ByRef sBodyText As String)

        'Add a page break/image to kindle
        InsertImageDivider()
        ' The heading is written before the garment case runs, so a type without a case below
        ' still gets the heading. GetPMCNotions then runs for every type.
        InsertGSHeading("Patterns to Cut", sBodyText)

        Select Case giGarmentType
            Case MODE_SLOPER
                GetPMCSlopersNumToCut(sBodyText)
            Case MODE_DRESS
                GetPMCDressesNumToCut(sBodyText)
            Case MODE_BLOUSE
                GetPMCBlousesNumToCut(sBodyText)
            Case MODE_PMCJACKET
                GetPMCJacketsNumToCut(sBodyText)
            Case MODE_PMCJUMPSUIT
                GetPMCJumpsuitsNumToCut(sBodyText)
            Case MODE_PMCPANTS
                GetPMCPantsNumToCut(sBodyText)
            Case MODE_PMCSKIRT
                GetPMCSkirtsNumToCut(sBodyText)
            Case MODE_SWIMWEAR
                GetPMCSwimwearNumToCut(sBodyText)
            Case MODE_INFANTS
                GetPMCInfantsNumToCut(sBodyText)
            Case MODE_TODDLERS
                GetPMCToddlersNumToCut(sBodyText)
            Case MODE_PMCACCESSORY
                GetPMCAccessoriesNumToCut(sBodyText)
        End Select

        'ADD the NOTIONS LIST HERE
        GetPMCNotions(sBodyText)

    End Sub

    'Puts notions together
    '***********************************************
    Friend Sub GetPMCNotions(ByRef sBodyText As String)

        ' Works in two phases. First it picks iArrayRow, which chooses the notion set: 0 none, 1
        ' zipper, 2 buttons, 3 swimwear elastic, 4 peasant. It also picks the zipper lengths and
        ' the waistband flag. Second, it writes the list, then adds any elastic cutting guide.
        Dim iHeight As Integer = 0
        Dim iArrayRow As Integer = 0
        Dim bWaistban As Boolean = False
        Dim dElasticAmt As Double = 0
        Dim iFrontZipLen As Integer = 0
        Dim iBackZipLen As Integer = 0
        'Set the notions array to START the array from 1
        Select Case giGarmentType
            Case MODE_SWIMWEAR
                ' Swimwear always lists the elastic notion and never a zipper.
                iArrayRow = 3
            Case MODE_SLOPER
                Select Case udtStyleText.UStyle
                    Case "Fitting Top", "Fitting Leotard"
                        ' Assigning to an Integer rounds the Double result. Example: Cb 16 and
                        ' HipDepth 8 with dUnits 2.54 give 24 * 2.54 = 60.96, which is listed as
                        ' 61.
                        iBackZipLen = CInt(udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits
                    Case "Fitting Pants", "Fitting Skirt"
                        ' Example: HipDepth 8 and CbDrop 0.5 give 7.5, which rounds to 8 with
                        ' dUnits 1, since VB rounds halves to even.
                        iHeight = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                End Select
                ' Every sloper style uses row 1, but only the four named styles get a nonzero
                ' length.
                iArrayRow = 1
            Case MODE_BLOUSE, MODE_DRESS, MODE_PMCJACKET, MODE_PMCJUMPSUIT
                ' Later selects overwrite iArrayRow. BClosure 3 replaces the UClosure result, and
                ' BClosure 1 sets row 1 only when the front set none, so a button front keeps row 2
                ' and lists the back zipper with it. Peasant replaces both. With UClosure 2 and
                ' BClosure 3, row 2 is used and the front zipper length is never listed.
                Select Case udtStyle.UClosure
                    Case 2
                        ' Example: Cf 14, FNeckDepth 3 and HipDepth 8 give 19 units before
                        ' scaling. When BClosure is also 1, row 1 lists both front and back
                        ' zippers.
                        iFrontZipLen = (udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits
                        iArrayRow = 1
                    Case 3, 4, 5, 8
                        iArrayRow = 2
                    Case Else
                        iArrayRow = 0
                End Select
                Select Case udtStyle.BClosure
                    Case 1
                        ' CInt rounds the center-back length before HipDepth is added. Example: Cb
                        ' 16.5 and BNeckDepth 1 give 15.5, which rounds to 16, plus 8 equals 24.
                        iBackZipLen = ((CInt(udtMeas.Cb - udtSetting.BNeckDepth) + udtSetting.HipDepth) * udtGlobal.dUnits)
                        If iArrayRow = 0 Then iArrayRow = 1
                    Case 3
                        iArrayRow = 2
                End Select
                Select Case udtStyleText.UStyle
                    Case "Peasant"
                        ' Peasant discards any zipper or button choice made above.
                        iArrayRow = 4
                    Case Else
                        'do nothing
                End Select
            Case MODE_PMCPANTS
                ' The closure picks which drop is taken from hip depth: CfDrop for 2 and 9, SsDrop
                ' for 6, CbDrop for 1.
                Select Case udtStyle.LClosure
                    Case 2, 9
                        iHeight = CInt(udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits
                        iArrayRow = 1
                    Case 6
                        iHeight = CInt(udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits
                        iArrayRow = 1
                    Case 1
                        iHeight = CInt(udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                        iArrayRow = 1
                    Case Else
                        ' Sailor pants without a zipper closure list buttons through row 2.
                        If udtStyleText.LStyle = "Sailor" Then
                            iArrayRow = 2
                        Else
                            iArrayRow = 0
                        End If
                End Select
                Select Case udtStyle.LWaist
                    Case 1, 10, 12, 13, 15
                        ' Dojo Pants never get waistband elastic, even with a matching waist code.
                        If udtStyleText.LStyle <> "Dojo Pants" Then bWaistban = True
                    Case Else
                        bWaistban = False
                End Select
            Case MODE_PMCSKIRT
                ' Skirts follow the pants rules, except that Sarong and Paper Bag skirts get no
                ' zipper, and closure 3 selects buttons.
                Select Case udtStyle.LClosure
                    Case 3
                        iArrayRow = 2
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iArrayRow = 0
                            Case Else
                                iHeight = CInt(udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits
                                iArrayRow = 1
                        End Select
                    Case 6
                        iHeight = CInt(udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits
                        iArrayRow = 1
                    Case 1
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iArrayRow = 0
                            Case Else
                                iHeight = CInt(udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                                iArrayRow = 1
                        End Select
                    Case Else
                        iArrayRow = 0
                End Select
                Select Case udtStyle.LWaist
                    Case 1, 10, 12, 13, 15
                        bWaistban = True
                    Case Else
                        bWaistban = False
                End Select
        End Select

        ' The Notions heading and list appear only when iArrayRow > 0 or bWaistban is True.
        If iArrayRow > 0 OrElse bWaistban Then
            'Add a page break/image to kindle
            InsertImageDivider()
            ' Garment types without a case above leave iArrayRow 0 and bWaistban False, so no
            ' Notions section is written for them.
            InsertGSHeading("Notions", sBodyText)
            'Set the numbering counter for the list of elements
            SetBulletListCounter(sColSpan, sBodyText)

            Select Case iArrayRow
                Case 1
                    ' ZipperType 3 replaces every computed length with an instruction to measure
                    ' the seam. Only non-pants, non-skirt garments get the extra hint.
                    If udtSetting.ZipperType = 3 Then
                        AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                        Select Case giGarmentType
                            Case MODE_PMCPANTS, MODE_PMCSKIRT
                                'Just measure to find length for these garments--no change.
                            Case Else
                                AppendBulletItemArrow("gold", "For garments longer than hip depth, zipper should extend past the fullest part of the body", sBodyText)
                        End Select
                    Else
                        ' Each length is listed only when it is nonzero, so a length that rounds
                        ' to 0 is dropped silently.
                        If iHeight <> 0 Then
                            AppendBulletItemArrow("gold", "Zipper Length:  " & iHeight & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                        End If
                        If iFrontZipLen <> 0 Then
                            AppendBulletItemArrow("gold", "Front Zipper Length:  " & iFrontZipLen & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                        End If
                        If iBackZipLen <> 0 Then
                            AppendBulletItemArrow("gold", "Back Zipper Length:  " & iBackZipLen & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                        End If
                    End If
                    Select Case udtStyleText.LStyle
                        Case "Convertible"
                            ' iHeight is reused and overwritten here. Example: hemlines 20 and 20
                            ' with dUnits 1 give 40. The test is on LStyle, so it applies in row 1
                            ' for any garment.
                            iHeight = (gdFHemline + gdBHemline) * udtGlobal.dUnits
                            AppendBulletItemArrow("gold", "Two Separating Zippers" & " - " & "Length:  " & iHeight & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                        Case "Sailor"
                            ' Sailor pants with a zipper closure list buttons under the zipper.
                            AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)
                        Case Else
                            'do nothing
                    End Select
                Case 2
                    Select Case udtStyleText.UStyle
                        Case "Overalls"
                            AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)
                            ' The button width is scaled and rounded to RoundUnits decimals.
                            ' Example: 0.5 * 2.54 = 1.27, shown as 1.3 with one decimal.
                            AppendBulletItemArrow("gold", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                            AppendBulletItemArrow("gold", "2 Bar fasteners or hook and loop tape for straps", sBodyText)
                        Case Else
                            If udtStyleText.LStyle = "Sailor" Then
                                AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)
                            Else
                                AppendBulletItemArrow("gold", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                            End If
                    End Select
                    ' Only blouse-type modes set iBackZipLen in row 2, through BClosure 1 with a
                    ' button front.
                    If iBackZipLen <> 0 AndAlso udtSetting.ZipperType = 3 Then
                        AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                    ElseIf iBackZipLen <> 0 Then
                        AppendBulletItemArrow("gold", "Back Zipper Length:  " & iBackZipLen & " " & udtGlobal.sUnits.ToLower(), sBodyText)
                    End If
                Case 3
                    ' SetUnitTextPositions builds the width text from the two supplied values.
                    AppendBulletItemArrow("gold", "Swimwear elastic " & SetUnitTextPositions("3/8", "1") & " wide.  See elastic cutting guide below for determining elastic lengths.", sBodyText)
                Case 4
                    AppendBulletItemArrow("gold", "Single fold bias tape (purchased or cut from fashion fabric) or grosgrain ribbon for elastic casing", sBodyText)
                    AppendBulletItemArrow("gold", "Elastic for peasant neckline", sBodyText)
            End Select

            If bWaistban = True Then
                ' Unit modes other than inches and centimeters add no elastic line.
                Select Case udtGlobal.iUnits
                    Case MODE_INCHES
                        ' Converts the waist circumference from inches to yards. Example: a 36
                        ' inch waist gives 36 / 12 / 3 = 1 yd. The width is printed unscaled.
                        dElasticAmt = Math.Round(udtMeas.WaistCir / 12 / 3, udtGlobal.RoundUnits)
                        AppendBulletItemArrow("gold", "Elastic:  " & dElasticAmt & " yds of " & udtSetting.WaistbandWidth & " ins wide elastic ", sBodyText)
                    Case MODE_CM
                        ' In centimeter mode the length is the scaled circumference itself, and
                        ' the width is scaled the same way.
                        dElasticAmt = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        AppendBulletItemArrow("gold", "Elastic:  " & dElasticAmt & " cms of " & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " cms wide elastic ", sBodyText)
                End Select
            End If

            ' Closes the list opened by SetBulletListCounter above.
            CreateBulletList(sBodyText)

        End If

        ' The elastic guides are appended after the Notions block and do not depend on whether
        ' that block was written.
        Select Case giGarmentType
            Case MODE_SLOPER
                If udtStyleText.UStyle = "Fitting Leotard" Then
                    CutLeotardElastic(sBodyText)
                End If
            Case MODE_PMCJUMPSUIT
                ' A Leotard jumpsuit gets the leotard elastic guide except when LeotardLegStyle is
                ' 5.
                If udtStyleText.UStyle = "Leotard" And udtStyle.LeotardLegStyle <> 5 Then
                    CutLeotardElastic(sBodyText)
                End If
            Case MODE_PMCPANTS
                Select Case udtStyleText.LStyle
                    Case "Bikinis", "Bloomers"
                        CutPantyElastic(sBodyText)
                End Select
            Case MODE_SWIMWEAR
                Select Case udtStyleText.BodiceStyle
                    Case "Tank", "Bandeau", "Cut Out", "Halter", "One Shoulder", "Spaghetti Strap", "Ballerina"
                        ' Only the listed bodice styles get the swimwear elastic guide, although
                        ' every swimwear garment lists the elastic notion.
                        CutSwimwearElastic(sBodyText)
                End Select
        End Select

    End Sub

    'Patterns to Cut for Slopers
    '**********************************************
    Friend Sub GetPMCSlopersNumToCut(ByRef sBodyText As String)

        'Set the colspan for the following rows.  It is the number of cells in the row.
        SetBulletListCounter(sColSpan, sBodyText)

        ' Each sloper style writes three fixed cut lines. Any other UStyle produces an empty list
        ' between the counter and CreateBulletList.
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                AppendBulletItemArrow("blue", "Shirt Front: " & "Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Shirt Back: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Shirt Sleeve: " & "Cut 2", sBodyText)
            Case "Fitting Leotard"
                AppendBulletItemArrow("blue", "Leotard Front: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Leotard Back: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Leotard Sleeve: " & "Cut 2", sBodyText)
            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "Pants Front: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Waistband: " & "Cut 1", sBodyText)
            Case "Fitting Skirt"
                AppendBulletItemArrow("blue", "Skirt Front: " & "Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: " & "Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Waistband: " & "Cut 1", sBodyText)
        End Select

        CreateBulletList(sBodyText)

    End Sub

#End Region

End Module
