Module modGSPMKNumToCut

    ''' <summary>
    ''' Every bullet list in this module passes this same value to SetBulletListCounter.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Runs the guide-step builders for the current giGarmentType. sBodyText is passed on ByRef so
    ''' the called routines can change the caller's text.
    ''' </summary>
    Friend Sub FillGSPMKArrays(ByRef sBodyText As String)

        ' Types 4 and 7 share the top-garment steps here, even though GetJALTELIXNumToCut has no cut
        ' list for them. Values outside 1 to 9 write nothing.
        Select Case giGarmentType

            ' Slopers, like accessories, go straight to one guide routine that receives sBodyText.
            ' The three other branches first call a Fill...StepsArray routine that takes no
            ' arguments, and only then the routine that writes into sBodyText. When adding a
            ' branch of that kind, keep the fill call first so the writing routine runs after it,
            ' as in the existing branches.
            Case gtSloper
                JALTELIXFitGarmentGuide(sBodyText)


            ' Five garment constants share this branch, so a jacket or sheath gets the same
            ' FillTopStepsArray and SheathGuideSheetSteps pair as a top or dress. Select Case
            ' takes the first Case that matches, so a constant listed here and again in a later
            ' Case would never reach the later one. GetJALTELIXNumToCut splits tops, dresses and
            ' jumpsuits into separate branches and has none for jackets or sheaths, so the two
            ' Select blocks do not group types the same way.
            Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath 'Blouse,Tunic, Dress, Jumpsuit, Cape
                FillTopStepsArray()
                SheathGuideSheetSteps(sBodyText)

            ' Pants pair FillPantsStepsArray with PantGuideSheetSteps, with the fill call first as
            ' in the top branch.
            Case gtPants  'pants
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)

            ' Skirts follow the same fill-then-write order with their own pair of routines.
            Case gtSkirt 'Skirts
                FillSkirtsStepsArray()
                SkirtGuideSheetSteps(sBodyText)

            ' Accessories have no fill call. sBodyText goes straight to
            ' JALTELIXAccessoriesGarmentGuide, as it does for slopers in the first branch.
            Case gtAccessories  'Accessories
                JALTELIXAccessoriesGarmentGuide(sBodyText)


        End Select
    End Sub

    ''' <summary>
    ''' Writes the Patterns to Cut section and then the Notions section into sBodyText. The divider
    ''' goes before the heading.
    ''' </summary>
    Friend Sub GetJALTELIXNumToCut(ByRef sBodyText As String)

        'Patterns to Cut
        InsertImageDivider()
        ' sBodyText is passed ByRef through every call in this routine, so each routine receives
        ' the text as the one before it left it. The order of the calls below is therefore the
        ' order of the sections on the sheet: heading, cut list, any follow-on lists the cut list
        ' calls, then notions.
        InsertGSHeading("Patterns to Cut", sBodyText)

        ' Types with no branch here, 4 and 7 included, get the heading with no cut list, followed
        ' by whatever GetJALTELIXNotions adds.
        Select Case giGarmentType
            ' The garment type is read from the global giGarmentType rather than passed in, so it
            ' must be set before this runs. FillGSPMKArrays reads the same global. Here tops,
            ' dresses and jumpsuits each have their own builder, while jackets and sheaths,
            ' grouped with tops in FillGSPMKArrays, have no branch.
            Case gtSloper 'slopers
                Call GetJALTELIXSlopersNumToCut(sBodyText)

            ' The dress builder writes the bodice list and then calls
            ' GetJALTELIXDressSkirtsNumToCut for a second list, so a dress produces two cut lists
            ' before the sleeve, collar, pocket and hemline routines run.
            Case gtDress
                Call GetJALTELIXDressesNumToCut(sBodyText)

            ' Tops go to the blouse builder, which writes one bodice list and then calls the
            ' sleeve, collar, pocket and hemline routines.
            Case gtTop
                Call GetJALTELIXBlousesNumToCut(sBodyText)

            ' The jumpsuit builder adds a pants list only when ULength is not 0, before its sleeve
            ' and other follow-on calls.
            Case gtJumpsuit 'Jumpsuits
                Call GetJALTELIXJumpsuitsNumToCut(sBodyText)

            ' Pants and skirts are handled by builders that end with the pocket and hemline
            ' routines only, with no sleeves or collars.
            Case gtPants  '  pants
                Call GetJALTELIXPantsNumToCut(sBodyText)

            Case gtSkirt 'Skirts
                Call GetJALTELIXSkirtsNumToCut(sBodyText)

            ' Accessories get only their own fixed list. GetJALTELIXNotions has no accessories
            ' branch, so nothing more is written for them after the list.
            Case gtAccessories  'Accessories
                Call GetJALTELIXAccessoriesNumToCut(sBodyText)

        End Select

        ' This runs for every garment type after the cut list, so Notions always comes after
        ' Patterns to Cut.
        GetJALTELIXNotions(sBodyText)

    End Sub

    ''' <summary>
    ''' Works out which notions apply to the current garment and writes them. It writes nothing, not
    ''' even a heading, when no zipper, button closure or elastic is found.
    ''' </summary>
    Friend Sub GetJALTELIXNotions(ByRef sBodyText As String)

        'Notions
        Dim iPantZipLength As Integer,
            iPantZipLength2, iSkirtZipLength2 As Integer
        ' The three zipper lengths are never assigned before the Select. As Integer locals they
        ' start at 0 on each call, and the later "<> 0" checks rely on that to decide what to
        ' print. iPantZipLength holds the single pants or skirt zipper, iSkirtZipLength2 the front
        ' zipper of tops, dresses and jumpsuits, and iPantZipLength2 both their back zipper and
        ' the Fitting Top zipper. A value assigned from a computed expression is converted to
        ' Integer on assignment, so any fraction is lost before printing.
        Dim i As Integer, bAddMsg As Boolean
        ' dElasticQty is a Double so the rounded yardage or centimetre figure keeps its decimals
        ' when it is joined into the text. It is assigned only inside the elastic branch near the
        ' end.
        Dim dElasticQty As Double

        ' i and bAddMsg start cleared so that a garment type or code with no matching case falls
        ' through to the final check and writes nothing.
        i = 0
        bAddMsg = False

        ' Each branch only sets lengths, i and bAddMsg from the style codes. Nothing is written to
        ' sBodyText until the check after this Select, so the divider, heading and list are
        ' written once, after every decision has been made.
        Select Case giGarmentType
            Case gtSloper
                Select Case udtStyleText.UStyle
                    Case "Fitting Top"
                        ' The result is stored in an Integer, so the sheet shows a whole number.
                        ' Example: Cb 16 plus HipDepth 8 with dUnits 1 gives 24. Only "Fitting
                        ' Top" gets a zipper; the other slopers set no notions.
                        iPantZipLength2 = (udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits
                        ' Setting mode 1 sends the sloper into the zipper branch below. Because
                        ' the length sits in iPantZipLength2, it prints under the Back Zipper
                        ' Length label unless ZipperType is 3.
                        i = 1
                End Select

            ' Types 4 and 7 have no case here, so they never get notions.
            Case gtTop, gtDress, gtJumpsuit 'tops, dresses and Jumpsuits
                ' UClosure decides the front closure mode. A zipper stores a front length and sets
                ' mode 1, codes 3 to 5 set button mode 2, and any other code clears i. Example:
                ' UClosure 4 gives i = 2, so the Button Size line is printed and neither front
                ' length is computed.
                Select Case udtStyle.UClosure
                    Case 2  'zipper
                        ' Example: Cf 14, FNeckDepth 3 and HipDepth 8 with dUnits 1 give a front
                        ' zipper of 19.
                        iSkirtZipLength2 = (udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits
                        i = 1
                    Case 3, 4, 5  'buttons
                        i = 2
                    Case Else 'other closures
                        i = 0
                End Select

                ' This runs after the front closure check and sets i only when no front mode was
                ' set, so a button front (i = 2) keeps the Button Size line and lists the back
                ' zipper with it. A front zipper with a back zipper keeps both lengths, because each
                ' is held in its own variable.
                Select Case udtStyle.BClosure
                    Case 1
                        ' The Infinity test is on the UStyle text and applies to all three types
                        ' in this branch. Example: HipDepth 8 and CbDrop 1 with dUnits 1 give a
                        ' back zipper of 7.
                        If udtStyleText.UStyle = "Infinity" Then
                            ' Infinity measures the back zipper from CbDrop down to HipDepth;
                            ' other styles use Cb less BNeckDepth plus HipDepth.
                            iPantZipLength2 = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                        Else
                            ' Example: Cb 16, BNeckDepth 2 and HipDepth 8 with dUnits 1 give a
                            ' back zipper of 22. This value goes to iPantZipLength2, the same
                            ' variable the Fitting Top sloper uses, so both print under the Back
                            ' Zipper Length label.
                            iPantZipLength2 = (udtMeas.Cb - udtSetting.BNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits
                        End If
                        If i = 0 Then i = 1
                End Select


            Case gtPants '  pants
                ' Pants count only LClosure 1, 2 and 6 as zippers and have no button mode, so i is
                ' always 0 or 1 for pants. Example: LClosure 6 with HipDepth 8 and SsDrop 2 and
                ' dUnits 1 gives a side zipper of 6.
                Select Case udtStyle.LClosure
                    Case 2  'front zipper
                        ' Example: HipDepth 8 and CfDrop 1 with dUnits 1 give 7. The front, side
                        ' and back zippers differ only in which drop is subtracted.
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits
                        i = 1
                    Case 6 'side zipper
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits
                        i = 1
                    Case 1 'back zipper
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                        i = 1
                    Case Else
                        i = 0
                End Select

                ' The waist check runs after the closure check and sets only bAddMsg. A pants
                ' style can therefore get both a zipper length and an elastic line in the same
                ' Notions list.
                Select Case udtStyle.LWaist
                    Case 1 'elastic
                        ' Dojo Pants with an elastic waist get no elastic quantity. A fitted waist
                        ' (2) asks for elastic only when WaistFit is not 1.
                        If udtStyleText.LStyle <> "Dojo Pants" Then
                            bAddMsg = True
                        End If
                    Case 2 'fitted
                        If udtStyle.WaistFit <> 1 Then
                            bAddMsg = True
                        End If
                    Case Else
                        bAddMsg = False

                End Select


            Case gtSkirt 'skirts
                ' Unlike pants, skirts take LClosure 3 as a button closure and set mode 2. Skirts
                ' never set iPantZipLength2, so the button branch below prints only the button
                ' size for a skirt.
                Select Case udtStyle.LClosure
                    Case 3 'buttons
                        i = 2
                    Case 2  'front zipper  = add zipper length msg
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits
                        i = 1
                    Case 6 'side zipper
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits
                        i = 1
                    Case 1 'back zipper
                        iPantZipLength = (udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits
                        i = 1
                    Case Else
                        i = 0
                End Select

                Select Case udtStyle.LWaist
                    ' Unlike pants, every skirt with LWaist 1 gets the elastic line.
                    Case 1
                        bAddMsg = True
                    ' For pants and skirts alike, WaistFit 1 is the only fitted-waist value that
                    ' skips the elastic line. Example: LWaist 2 with WaistFit 3 sets bAddMsg and
                    ' adds elastic.
                    Case 2
                        If udtStyle.WaistFit <> 1 Then
                            bAddMsg = True
                        End If
                    Case Else
                        bAddMsg = False

                End Select

        End Select


        ' i is a mode, not a count: 0 lists no closure, 1 lists zipper lengths and 2 lists the
        ' button size. Garment types 4, 7 and 9, and any other value, leave it at 0.
        If i > 0 OrElse bAddMsg Then
            ' InsertImageDivider takes no text argument here, as in GetJALTELIXNumToCut. In both
            ' places the divider is called before the heading, so Notions is laid out the same way
            ' as Patterns to Cut.
            InsertImageDivider()
            InsertGSHeading("Notions", sBodyText)
            ' The Notions list opens with the same SetBulletListCounter call as the cut lists and
            ' is closed by the CreateBulletList at the end of this If. Every line added in between
            ' belongs to that one list, so any new notion line must be appended before that
            ' closing call.
            SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

            ' i can still be 0 here when only bAddMsg let the block in. Then neither case matches,
            ' and the elastic line alone fills the list.
            Select Case i

                Case 1 'zipper
                    ' ZipperType 3 prints a note to measure the seam instead of the lengths worked
                    ' out above, and those lengths are then not used.
                    If udtSetting.ZipperType = 3 Then
                        AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                        ' Pants and skirts (6, 8) get no extra note. Every other type with a
                        ' zipper also gets the hip-depth note.
                        Select Case giGarmentType
                            'add for top and dresses close to hip

                            Case gtPants, gtSkirt
                            ' Case Else covers the sloper, top, dress and jumpsuit types, the
                            ' remaining types that can reach mode 1, so each of them gets the
                            ' hip-depth note after the measure-seam note.
                            Case Else
                                AppendBulletItemArrow("gold", "For garments longer than hip depth, zipper should extend past the fullest part of the body", sBodyText)
                        End Select
                    Else
                        ' A length of 0 means the length is not set for this garment, so a
                        ' computed length that comes out as 0 is also left off the sheet.
                        If iPantZipLength <> 0 Then
                            ' sUnits must be set before this runs, because ToLower on Nothing
                            ' throws.
                            AppendBulletItemArrow("gold", "Zipper Length:  " & iPantZipLength & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        End If
                        ' A top, dress or jumpsuit can print both a front and a back length here,
                        ' front first. Example: a front zipper of 19 and a back zipper of 22 give
                        ' two lines. Pants and skirts use only iPantZipLength, so they print the
                        ' single Zipper Length line.
                        If iSkirtZipLength2 <> 0 Then
                            AppendBulletItemArrow("gold", "Front Zipper Length:  " & iSkirtZipLength2 & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        End If
                        If iPantZipLength2 <> 0 Then
                            AppendBulletItemArrow("gold", "Back Zipper Length:  " & iPantZipLength2 & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        End If
                    End If

                Case 2  'buttons
                    ' Math.Round rounds halves to even by default, so 0.125 rounded to 2 places
                    ' gives 0.12.
                    AppendBulletItemArrow("green", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    ' Button mode is reached from top, dress, jumpsuit or skirt closures. A back
                    ' length set alongside buttons, such as BClosure 1 on a top, prints after the
                    ' button size, or as the measure-seam note when ZipperType is 3. With no back
                    ' length, neither line appears.
                    If iPantZipLength2 <> 0 AndAlso udtSetting.ZipperType = 3 Then
                        AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                    ElseIf iPantZipLength2 <> 0 Then
                        AppendBulletItemArrow("gold", "Back Zipper Length:  " & iPantZipLength2 & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If
            End Select

            ' The elastic line is printed whether or not a zipper or button closure was found, so
            ' a garment with an elastic waist and no listed closure still gets a Notions section.
            If bAddMsg Then

                ' iUnits chooses the elastic format on its own, apart from dUnits. Inches print
                ' yards with an unscaled width, while cms print the scaled circumference and the
                ' scaled width.
                Select Case udtGlobal.iUnits
                    Case 0 'inches
                        ' Dividing by 12 and then by 3 turns inches into yards (36 in to the
                        ' yard). Example: 30 in gives 0.8333, which rounds to 0.83 at 2 places.
                        ' WaistbandWidth is printed unscaled in this branch.
                        dElasticQty = Math.Round(udtMeas.WaistCir / 12 / 3, udtGlobal.RoundUnits)
                        ' The quantity and width are joined into the text with &, so a Double that
                        ' comes out whole, such as 1, prints with no decimal places.
                        AppendBulletItemArrow("green", "Elastic:  " & dElasticQty & " yds of " & udtSetting.WaistbandWidth & " ins wide elastic ", sBodyText)
                    Case 1 'cms
                        ' This branch scales WaistCir by dUnits and prints it in cms instead of
                        ' converting to yards. Unit values other than 0 and 1 print no elastic
                        ' line.
                        dElasticQty = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        ' Both figures are rounded to RoundUnits places. Example: WaistCir 70,
                        ' WaistbandWidth 2.5, dUnits 1 and RoundUnits 1 give "Elastic:  70 cms of
                        ' 2.5 cms wide elastic".
                        AppendBulletItemArrow("green", "Elastic:  " & dElasticQty & " cms of " & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " cms wide elastic ", sBodyText)
                End Select
            End If

            ' This CreateBulletList sits inside the outer If, matching the SetBulletListCounter at
            ' its start, so the two are skipped together when no notions apply.
            CreateBulletList(sBodyText)

        End If

    End Sub

    ''' <summary>
    ''' Cut list for fitting slopers, chosen by UStyle text; a style not listed gives an empty list.
    ''' </summary>
    Friend Sub GetJALTELIXSlopersNumToCut(ByRef sBodyText As String)

        Dim i As Integer

        ' Every cut-list routine in this module opens with this SetBulletListCounter call and
        ' closes with CreateBulletList, with only AppendBulletItemArrow calls in between. Keep
        ' that pairing when adding items, and do not add an early exit between the two calls.
        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' Slopers are matched on the exact UStyle text. A style name not listed here falls through
        ' with no items, so the counter and CreateBulletList still run around an empty list.
        Select Case udtStyleText.UStyle

            Case "Fitting Top"
                ' The top sloper has no closure or waist choice, so these three pieces are listed
                ' every time the style is Fitting Top.
                AppendBulletItemArrow("blue", "Top Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Top Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Top Sleeve: Cut 2", sBodyText)


            Case "Fitting Pants"
                AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)

                ' Only waist code 2 adds a separate waistband. The Fitting Skirt uses the same
                ' code to split its back.
                If udtStyle.LWaist = 2 Then
                    AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)
                End If


            Case "Fitting Skirt"
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                ' For the skirt sloper, LWaist 2 both splits the back into two pieces and adds a
                ' waistband. Any other LWaist keeps a single folded back and lists no waistband.
                ' Example: LWaist 1 gives two lines, front and back, each on the fold.
                If udtStyle.LWaist = 2 Then
                    AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)
                Else
                    AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                End If

        End Select

        CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Blouse cut list (garment type 2). PanelStyle 1 and 2 give fixed panel layouts; any other
    ''' value goes by UStyle, then by front and back features.
    ''' </summary>
    Friend Sub GetJALTELIXBlousesNumToCut(ByRef sBodyText As String)

        Dim i, j As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate


        ' The bodice is chosen in three tiers: PanelStyle first, then the UStyle name, then the
        ' neckline, dart, yoke and closure fields for any other style. A PanelStyle of 1 or 2
        ' skips the UStyle names entirely. Example: a Twist blouse with PanelStyle 1 lists Front
        ' and Side Front in two, not the Twist front.
        If udtStyle.PanelStyle = 1 Then  'Midfront seam closure
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

            ' In the blouse panel layouts the back splits for any BClosure except 0. Example:
            ' BClosure 3 gives Back: Cut 2.
            Select Case udtStyle.BClosure
                Case 0
                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                Case Else
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            End Select

        ElseIf udtStyle.PanelStyle = 2 Then
            ' An InsetPanel other than 1 or 2 lists no bodice pieces for PanelStyle 2. Only the
            ' trailing strap, peplum, train and follow-on lists are then written.
            Select Case udtStyle.InsetPanel
                Case 1 'center panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select

                    ' BDarts 1 to 4 add side backs only in the center-panel layout. The side-panel
                    ' layout never lists a side back, whatever BDarts is.
                    Select Case udtStyle.BDarts
                        Case 1, 2,
                             3, 4 'center back panel
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                    End Select

                Case 2 'side panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select
            End Select

        Else
            Select Case udtStyleText.UStyle
                ' Twist lists two fronts with no closure check, and only the back follows the
                ' 0-folds rule.
                Case "Twist"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                Case "Mock Wrap"
                    AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)

                    ' For this style and Ribbing Inset, only BClosure 1 to 5 cuts the back in two.
                    ' A value of 0 or anything above 5 gives a fold, unlike the other styles here,
                    ' where only 0 gives a fold.
                    Select Case udtStyle.BClosure
                        Case 1, 2, 3, 4, 5
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                ' These three styles list a single front and back, with no fold and no closure
                ' check. Shoulder Cut Out also gets its straps from the UStyle select after the
                ' bodice.
                Case "Shoulder Cut Out", "Shoulder Drape", "One Shoulder"
                    AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)


                ' Ballerina always lists both front and back in two, with no closure check.
                Case "Ballerina"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                Case "Criss Cross"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                ' Scarf Wrap and Yoga Top keep a folded back whatever BClosure is. Only their
                ' front counts differ.
                Case "Scarf Wrap"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

                Case "Yoga Top"
                    AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)


                ' Deco lists four fixed front pieces, and only the back depends on BClosure,
                ' folding for 0.
                Case "Deco"
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Upper Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select

                ' Puzzle lists five single sections for the front and then a back that follows the
                ' 0-folds rule.
                Case "Puzzle"
                    AppendBulletItemArrow("blue", "Top Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Right Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Right Section: Cut 1", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                Case "Ribbing Inset"
                    ' Front and lower front follow UClosure together: 0 folds both, and any other
                    ' value cuts both in two.
                    Select Case udtStyle.UClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)

                    End Select

                    ' Same 1-to-5 rule as Mock Wrap, and the lower back follows the back.
                    Select Case udtStyle.BClosure
                        Case 1, 2, 3, 4, 5
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                            AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                    End Select

                    AppendBulletItemArrow("blue", "Ribbing: Cut 2", sBodyText)

                Case Else
                    ' Neckline codes are checked first and override FDarts and UClosure for the
                    ' front count. FDarts 7 then forces two fronts even with no closure.
                    Select Case udtStyle.FNeckline
                        Case 20 't-strap front
                            AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                        Case 9, 10, 15,
                             18, 29,
                             40, 43, 45,
                             46, 50, 51,
                             56, 59
                            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Case Else
                            ' Example: a neckline code not in the list, FDarts 0 and UClosure 6
                            ' reach the UClosure test and list Front: Cut 1 on fold. With UClosure
                            ' 2 instead, the same blouse lists Front: Cut 2.
                            If udtStyle.FDarts = 7 Then
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        ' UClosure 0 and 6 both fold the front; every other
                                        ' closure cuts two.
                                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                End Select
                            End If
                    End Select


                    ' This select reads the text form of FDarts, while the front count above reads
                    ' the code udtStyle.FDarts. The two tests are separate, so side pieces depend
                    ' only on the dart name.
                    Select Case udtStyleText.FDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                            End Select

                        Case "Panel Styleline"
                            AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)


                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    End Select

                    ' The front yoke is listed only when FYoke is set, after the front and side
                    ' front pieces, and its count is chosen by UStyle and then by closure.
                    If udtStyle.FYoke Then
                        Select Case udtStyleText.UStyle
                            Case "Sundress"
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        ' Sundress yokes are cut double (2 on fold or 4, instead
                                        ' of 1 or 2), and the Sundress back yoke is listed here
                                        ' too, keyed on BClosure.
                                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Front: Cut 4", sBodyText)
                                End Select

                                Select Case udtStyle.BClosure
                                    Case 0
                                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Back: Cut 4", sBodyText)
                                End Select

                            ' Styles other than Sundress use the same 0/6 fold test as the front.
                            ' They list no back yoke in this block; their back yoke comes only
                            ' from the BYoke block further down.
                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                                End Select
                        End Select
                    End If


                    ' Back neckline codes are checked first and override BClosure. Code 28 also
                    ' adds the knot pieces.
                    Select Case udtStyle.BNeckline
                        Case 28 't-strap back
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                        Case 7, 14, 19, 20, 21,
                             23, 24, 25, 26, 27,
                             30, 31, 32, 33, 35,
                             37, 41, 42
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            ' With a back neckline not in the list above, BClosure decides: 0
                            ' folds and any other value cuts two. Example: BNeckline 5 with
                            ' BClosure 2 gives Back: Cut 2.
                            Select Case udtStyle.BClosure
                                Case 0 'no closure
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                Case Else
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            End Select

                    End Select

                    ' Back side pieces come from the BDarts text. Unlike the front, there is no
                    ' Panel Styleline case for the back, so that dart name adds no back pieces.
                    Select Case udtStyleText.BDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                    End Select

                    If udtStyle.BYoke Then
                        Select Case udtStyleText.UStyle
                            ' Sundress adds nothing here. Its back yoke is listed only in the
                            ' FYoke block above, so it appears only when FYoke is set.
                            Case "Sundress"
                            Case Else

                                ' Blouse back yokes in this block use the 2-on-fold or 4 counts,
                                ' keyed on BClosure 0. Example: BClosure 1 gives Yoke Back: Cut 4.
                                Select Case udtStyle.BClosure
                                    Case 0 'no closure
                                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Back: Cut 4", sBodyText)
                                End Select
                        End Select
                    End If


            End Select
        End If


        ' This runs whatever PanelStyle is, so panel bodices with these styles still get their
        ' straps, ties or peplum.
        Select Case udtStyleText.UStyle

            Case "Shoulder Cut Out"
                AppendBulletItemArrow("blue", "Front Strap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Strap: Cut 2", sBodyText)
            ' Off Shoulder straps are marked optional, and the line gives both counts. No field in
            ' this routine chooses between straps and ties.
            Case "Off Shoulder"
                AppendBulletItemArrow("blue", "Straps (Optional): Cut 2 or Cut 4 for ties", sBodyText)

            Case "Sundress", "Strapped"
                AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)

            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)

            Case "Peplum"
                ' Flounce and Handkerchief peplums are a single pair of pieces. Every other
                ' PeplumStyle splits into a front and a back piece that follow the closure fold
                ' rules, and belt lines are added only when BeltedFront or BeltedBack is set.
                Select Case udtStyleText.PeplumStyle
                    Case "Flounce", "Handkerchief"
                        AppendBulletItemArrow("blue", "Peplum: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6 'no closure or midfront seam
                                AppendBulletItemArrow("blue", "Peplum Front: Cut 1 on fold", sBodyText)
                                ' Belt pieces follow the same fold rule as the peplum on their
                                ' side.
                                If udtStyle.BeltedFront Then
                                    AppendBulletItemArrow("blue", "Belt Front: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Front: Cut 2", sBodyText)
                                If udtStyle.BeltedFront Then
                                    AppendBulletItemArrow("blue", "Belt Front: Cut 2", sBodyText)
                                End If
                        End Select

                        ' The peplum back folds only for BClosure 0, the same test as the blouse
                        ' back. Example: BClosure 1 with BeltedBack set lists Peplum Back: Cut 2
                        ' and Belt Back: Cut 2.
                        Select Case udtStyle.BClosure
                            Case 0 'no closure
                                AppendBulletItemArrow("blue", "Peplum Back: Cut 1 on fold", sBodyText)
                                If udtStyle.BeltedBack Then
                                    AppendBulletItemArrow("blue", "Belt Back: Cut 1 on fold", sBodyText)
                                End If
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Back: Cut 2", sBodyText)
                                If udtStyle.BeltedBack Then
                                    AppendBulletItemArrow("blue", "Belt Back: Cut 2", sBodyText)
                                End If

                        End Select

                End Select
        End Select

        'omit Edge template for jaltelix

        If udtStyle.TrainStyle = 2 Then
            ' TrainStyle 2 adds a separate train and template. In the skirt lists, TrainStyle 1
            ' only changes the back count.
            AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)
            AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)
        End If


        ' Sleeves, collars, pockets and hemlines are written after CreateBulletList, so they come
        ' after the bodice pieces on the sheet.
        CreateBulletList(sBodyText)

        'sleeves
        Call GetSleevesNumToCut(sBodyText)

        'collar
        Call GetCollarsNumToCut(sBodyText)

        'pockets
        Call GetPocketsNumToCut(sBodyText)

        'Hemlines
        Call GetHemlinesNumToCut(sBodyText)

    End Sub


    ''' <summary>
    ''' Dress bodice list (garment type 3), followed by the skirt list.
    ''' </summary>
    Friend Sub GetJALTELIXDressesNumToCut(ByRef sBodyText As String)

        Dim i, j As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate


        If udtStyle.PanelStyle = 1 Then  'Midfront seam closure
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

            ' In the dress and jumpsuit panel styles only BClosure 1 cuts the back in two. The
            ' blouse lists cut two for any value but 0.
            Select Case udtStyle.BClosure
                Case 1
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Case Else
                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
            End Select

        ElseIf udtStyle.PanelStyle = 2 Then
            ' As in the blouse list, an InsetPanel other than 1 or 2 lists no dress bodice pieces
            ' for PanelStyle 2. The dress center panel always adds side backs, with no BDarts
            ' check.
            Select Case udtStyle.InsetPanel
                Case 1 'center panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select

                    AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                Case 2 'side panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select
            End Select

        Else
            Select Case udtStyleText.UStyle
                ' Infinity has its own single line here and in the jumpsuit list. The blouse list
                ' has no Infinity case, so a blouse named Infinity is handled by its Case Else.
                Case "Infinity"
                    AppendBulletItemArrow("blue", "Infinity: Cut 2", sBodyText)

                Case "Twist"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    ' Only 0 and 1 are handled, so any other BClosure lists no back piece for
                    ' Twist.
                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                Case "Shoulder Cut Out", "Shoulder Drape", "One Shoulder"
                    AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)


                Case "Ballerina"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                ' Criss Cross folds the back only for BClosure 0, unlike the panel layouts above,
                ' where only 1 splits. Example: BClosure 2 gives Back: Cut 2 here but a folded
                ' back in a panel layout.
                Case "Criss Cross"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                ' Deco and Puzzle follow the same front pieces as the blouse list, and their backs
                ' fold only for BClosure 0.
                Case "Deco"
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Upper Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                Case "Puzzle"
                    AppendBulletItemArrow("blue", "Top Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Right Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Right Section: Cut 1", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select


                Case Else
                    ' The fallback front uses the same neckline list, FDarts 7 test and 0/6
                    ' closure rule as the blouse list, so a change to one list of codes would have
                    ' to be made in each builder.
                    Select Case udtStyle.FNeckline
                        Case 20 't-strap front
                            AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                        Case 9, 10, 15,
                             18, 29,
                             40, 43, 45,
                             46, 50, 51,
                             56, 59
                            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Case Else
                            If udtStyle.FDarts = 7 Then
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                End Select
                            End If
                    End Select


                    ' Side front pieces come from the FDarts text, as in the blouse list, and are
                    ' listed after the front.
                    Select Case udtStyleText.FDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                            End Select

                        Case "Panel Styleline"
                            AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)


                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    End Select

                    ' In the dress list the front yoke fold depends on BClosure, with 0 or 1
                    ' giving a fold, not on UClosure as in the blouse and jumpsuit lists.
                    If udtStyle.FYoke Then
                        Select Case udtStyle.BClosure
                            Case 0, 1
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)

                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        End Select
                    End If


                    ' Back necklines and the BClosure fallback match the blouse list. In this
                    ' branch 0 folds and any other value splits, unlike the dress panel layouts
                    ' above.
                    Select Case udtStyle.BNeckline
                        Case 28 't-strap back
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                        Case 7, 14, 19, 20, 21,
                             23, 24, 25, 26, 27,
                             30, 31, 32, 33, 35,
                             37, 41, 42
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            Select Case udtStyle.BClosure
                                Case 0 'no closure
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                Case Else
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            End Select

                    End Select

                    ' Back side pieces come from the BDarts text and are listed after the back,
                    ' before any back yoke.
                    Select Case udtStyleText.BDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                    End Select

                    ' Dress back yokes are cut 1 on fold or 2, not the doubled Sundress counts of
                    ' the blouse list.
                    If udtStyle.BYoke Then
                        Select Case udtStyle.BClosure
                            Case 0 'no closure
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        End Select
                    End If

            End Select
        End If


        ' Straps and ties are added for these style groups whatever PanelStyle is. There is no
        ' Peplum case in the dress list, so a Peplum dress gets no peplum or belt pieces.
        Select Case udtStyleText.UStyle

            Case "Shoulder Cut Out"
                AppendBulletItemArrow("blue", "Front Strap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Strap: Cut 2", sBodyText)
            Case "Off Shoulder"
                AppendBulletItemArrow("blue", "Straps (Optional): Cut 2 or Cut 4 for ties", sBodyText)

            Case "Sundress", "Strapped"
                AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)

            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)

        End Select


        ' ULength 2 adds midriff pieces. The front follows the 0/6 fold rule, and the back cuts
        ' two for BClosure 1 to 5.
        Select Case udtStyle.ULength
            Case 2
                Select Case udtStyle.UClosure
                    Case 0, 6 'no closure or midfront seam
                        AppendBulletItemArrow("blue", "Midriff Front: Cut 1 on fold", sBodyText)

                    Case Else
                        AppendBulletItemArrow("blue", "Midriff Front: Cut 2", sBodyText)

                End Select

                ' Example: BClosure 1 gives Midriff Back: Cut 2, while BClosure 0 or 6 gives
                ' Midriff Back: Cut 1 on fold.
                Select Case udtStyle.BClosure
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Midriff Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Midriff Back: Cut 1 on fold", sBodyText)

                End Select

        End Select
        'omit Edge template for jaltelix


        CreateBulletList(sBodyText)

        ' The skirt pieces of a dress go into their own list, before sleeves, collars, pockets and
        ' hemlines.
        Call GetJALTELIXDressSkirtsNumToCut(sBodyText)

        'sleeves
        Call GetSleevesNumToCut(sBodyText)

        'collar
        Call GetCollarsNumToCut(sBodyText)

        'pockets
        Call GetPocketsNumToCut(sBodyText)

        'Hemlines
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Skirt pieces of a dress. Closures here come from the bodice fields UClosure and BClosure,
    ''' not from LClosure as in GetJALTELIXSkirtsNumToCut.
    ''' </summary>
    Friend Sub GetJALTELIXDressSkirtsNumToCut(ByRef sBodyText As String)

        ' This opens a second list after the bodice list has been closed, so the dress skirt
        ' pieces form their own bullet list on the sheet.
        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' The LStyle text picks the skirt. A style not named here takes the Case Else front and
        ' back, and the second LStyle pass below can add more pieces.
        Select Case udtStyleText.LStyle

            Case "Yoked"

                ' This is matched on closure text rather than on the code, so a renamed label
                ' falls to Case Else and gives a front cut in two.
                Select Case udtStyleText.UClosure

                    ' For a Yoked dress skirt, the front yoke folds for Back Zipper and Side
                    ' Zipper, and the back yoke splits only for Back Zipper.
                    Case "Back Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)


                    Case "Side Zipper"
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

                    Case Else 'front zipper or button
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

                End Select

                Select Case udtStyleText.LYoke
                    Case "Draped"
                        ' LYoke is built into the label, so the sheet reads e.g. "Yoke Skirt
                        ' Style: Draped Front: Cut 1".
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Right Back: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Left Back: Cut 1", sBodyText)

                    Case "Straight", "Gathered"

                        ' Straight and Gathered yoke skirts use the bodice codes. The front folds
                        ' for UClosure 0 or 6, and the back splits only for BClosure 1.
                        Select Case udtStyle.UClosure
                            Case 0, 6 'no closure or midfront seam
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select

                        Select Case udtStyle.BClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select


                    Case "Gored"
                        ' Only NumGores 1 and 2 are handled; other values list no gored yoke
                        ' pieces.
                        Select Case udtStyle.NumGores
                            ' One gore adds side front and side back pairs. Two gores also add
                            ' center front and center back pairs, for six piece lines in all.
                            Case 1
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)


                            Case 2
                                Select Case udtStyle.UClosure
                                    Case 0, 6 'no closure or midfront seam
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                        End Select

                    ' Any other LYoke adds no yoke skirt pieces, leaving only the two yoke lines
                    ' written first in this case.
                    Case "Handkerchief", "Circle"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & ": Cut 2", sBodyText)

                        'end case yoked
                End Select

            ' Contoured lists front, side front, back and side back. Its back ignores TrainStyle,
            ' unlike the Gored skirts and the fallback.
            Case "Contoured"
                Select Case udtStyle.UClosure
                    Case 0, 6 'no closure or midfront seam
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)


            Case "Gored"
                ' Only NumGores 1 and 2 are handled; any other value lists no skirt body pieces.
                Select Case udtStyle.NumGores
                    Case 1
                        Select Case udtStyle.UClosure
                            Case 0, 6 'no closure or midfront seam
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select

                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.BClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                ' TrainStyle 1 cuts the back in two even when there is no back
                                ' closure.
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select

                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)


                    Case 2
                        Select Case udtStyle.UClosure
                            Case 0, 6 'no closure or midfront seam
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.BClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select

                        AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                End Select

            ' Ruched lists the same six pieces as two gores, but its back has no TrainStyle check.
            Case "Ruched"
                Select Case udtStyle.UClosure
                    Case 0, 6 'no closure or midfront seam
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            ' The styles from here to Slash Waist list fixed pieces that do not depend on any
            ' closure or count field.
            Case "Side Panel"
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

            Case "Eight Panel"
                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            Case "Shirred"
                AppendBulletItemArrow("blue", "Shirred Skirt: Cut 2", sBodyText)

            Case "Circle"
                AppendBulletItemArrow("blue", "Circle Skirt: Cut 2", sBodyText)

            Case "Handkerchief"
                AppendBulletItemArrow("blue", "Handkerchief Skirt: Cut 2", sBodyText)

            Case "Slash Waist"
                AppendBulletItemArrow("blue", "Slash Waist Skirt: Cut 1", sBodyText)

            Case "Tiered"
                ' The tiered yoke back is always cut in two, whatever BClosure is.
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                ' NumTiers sets how many tiers are listed. 3 or fewer gives tiers 1 and 2, 4 adds
                ' tier 3, and 5 adds tiers 3 and 4. Values above 5 list tiers 1 and 2 only.
                Select Case udtStyle.NumTiers
                    Case 4, 5
                        AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)

                End Select

                Select Case udtStyle.NumTiers
                    Case 5
                        AppendBulletItemArrow("blue", "Tier 4 Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Tier 4 Back: Cut 2", sBodyText)
                End Select

            ' The dress Puzzle skirt has five sections with Section 1 on the fold. The skirt
            ' builder lists six sections, all cut in two.
            Case "Puzzle"
                AppendBulletItemArrow("blue", "Section 1: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Section 2: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 3: Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 4: Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 5: Front: Cut 2", sBodyText)

            ' Asymmetrical puts its facings on the yoke lines themselves, so no separate facing
            ' line is added.
            Case "Asymmetrical"
                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 and Cut 1 for Facing", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 and Cut 2 for Facing", sBodyText)

            Case "Flounced"
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                Select Case udtStyleText.SkirtFlounce
                    Case "Handkerchief", "Petal"
                        ' Handkerchief and Petal flounces take two pieces per tier, so 3 tiers
                        ' gives "Cut 6". Other flounces take one per tier, and 0 tiers prints "Cut
                        ' 0".
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers * 2, sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers, sBodyText)
                End Select

            Case "Cabana"
                AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                ' Only Circular and Gathered flounces are listed. Any other SkirtFlounce gives a
                ' Cabana with no flounce line.
                Select Case udtStyleText.SkirtFlounce
                    Case "Circular"
                        AppendBulletItemArrow("blue", "Flounce: Cut 1", sBodyText)
                    Case "Gathered"
                        AppendBulletItemArrow("blue", "Flounce: Cut 2", sBodyText)
                End Select

            ' Sarong lists its linings on the same lines as the fabric pieces, with no closure or
            ' count check.
            Case "Sarong"
                AppendBulletItemArrow("blue", "Right Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Left Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Tie End: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)

            Case "Chevron"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                ' "+" binds tighter than "&", so NumTiers + 2 is added before the text is joined.
                ' With 3 tiers the front reads "Cut 5 on fold".
                AppendBulletItemArrow("blue", "Skirt Front Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        ' The parentheses are needed for the doubled back count: (3 + 2) * 2 gives
                        ' 10, where 3 + 2 * 2 would give 7.
                        AppendBulletItemArrow("blue", "Skirt Back Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2, sBodyText)
                    Case Else
                        ' Without BClosure 1, both back pieces are cut on the fold and the chevron
                        ' count is not doubled. Example: 3 tiers gives Skirt Back Chevrons: Cut 5
                        ' on fold.
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Back Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                End Select


            Case Else
                ' The fallback front follows the bodice closure, UClosure, not LClosure. UClosure
                ' 0 or 6 folds it, and anything else cuts two.
                Select Case udtStyle.UClosure
                    Case 0, 6 'no closure or midfront seam
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select

                ' Only BClosure 1 or TrainStyle 1 splits the back; everything else is cut on the
                ' fold.
                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        'check for train
                        If udtStyle.TrainStyle = 1 Then
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End If
                End Select


        End Select

        ' This is a second pass on LStyle. Inset Hem takes the Case Else front and back above and
        ' then adds its inset panel here. InsetPleats other than 1 or 2 add none.
        Select Case udtStyleText.LStyle
            Case "Inset Hem"
                ' Example: InsetPleats 1 gives Inset Panel: Cut 2, and InsetPleats 2 gives Inset
                ' Panel: Cut 1.
                Select Case udtStyle.InsetPleats
                    Case 1
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)

                    Case 2
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 1", sBodyText)
                End Select
        End Select


        'train
        If udtStyle.TrainStyle = 2 Then
            AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)
            AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)
        End If

        CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Jumpsuit bodice list (garment type 5). Pants pieces follow when ULength is not 0.
    ''' </summary>
    Friend Sub GetJALTELIXJumpsuitsNumToCut(ByRef sBodyText As String)

        Dim i As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' Panel bodices follow the dress rules. In this builder BClosure 1 is the only value that
        ' splits a back, wherever BClosure is tested.
        If udtStyle.PanelStyle = 1 Then  'Midfront seam closure
            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

            Select Case udtStyle.BClosure
                Case 1
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Case Else
                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

            End Select

        ElseIf udtStyle.PanelStyle = 2 Then
            ' As in the dress list, an InsetPanel other than 1 or 2 lists no bodice pieces, and
            ' the center panel always adds side backs.
            Select Case udtStyle.InsetPanel
                Case 1 'center panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select
                    AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)


                Case 2 'side panel
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

                    End Select
            End Select

        Else
            Select Case udtStyleText.UStyle
                ' Infinity lists a single pair, as in the dress list.
                Case "Infinity"
                    AppendBulletItemArrow("blue", "Infinity: Cut 2", sBodyText)

                Case "Twist"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    ' As in the dress list, BClosure values other than 0 and 1 list no back for
                    ' Twist.
                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                Case "Ballerina"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                Case "Shoulder Cut Out", "Shoulder Drape", "One Shoulder"
                    AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)

                ' Criss Cross folds here for any BClosure but 1, where the dress and blouse lists
                ' fold only for 0. Example: BClosure 2 gives a folded back on a jumpsuit.
                Case "Criss Cross"
                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                Case "Deco"
                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                    AppendBulletItemArrow("blue", "Upper Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                Case "Puzzle"
                    AppendBulletItemArrow("blue", "Top Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Middle Right Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Left Section: Cut 1", sBodyText)
                    AppendBulletItemArrow("blue", "Lower Right Section: Cut 1", sBodyText)

                    Select Case udtStyle.BClosure
                        Case 1
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    End Select


                Case Else
                    Select Case udtStyle.FNeckline
                        Case 20 't-strap front
                            AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                        Case 9, 10, 15,
                             18, 29,
                             40, 43, 45,
                             46, 50, 51,
                             56, 59
                            AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        Case Else
                            ' Jumpsuit fronts fold only for UClosure 0, so 6 cuts two. FDarts is
                            ' not checked here, unlike the blouse and dress lists.
                            Select Case udtStyle.UClosure
                                Case 0 'no closure
                                    AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                Case Else
                                    AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            End Select
                    End Select


                    Select Case udtStyleText.FDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                            End Select

                        Case "Panel Styleline"
                            AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)


                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                    End Select

                    If udtStyle.FYoke Then

                        ' The front yoke fold is also keyed on UClosure 0 only.
                        Select Case udtStyle.UClosure

                            Case 0
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)


                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)

                        End Select

                    End If

                    ' The back neckline codes are the same list as in the blouse and dress lists.
                    ' Outside that list, the back splits only for BClosure 1.
                    Select Case udtStyle.BNeckline
                        Case 28 't-strap back
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                        Case 7, 14, 19, 20, 21,
                             23, 24, 25, 26, 27,
                             30, 31, 32, 33, 35,
                             37, 41, 42
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Case Else
                            Select Case udtStyle.BClosure
                                Case 1
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Case Else
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                            End Select
                    End Select

                    Select Case udtStyleText.BDarts
                        Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                        Case "Princess Panel"
                            AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                            AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                    End Select


                    ' Jumpsuit back yokes are cut 2 for BClosure 1 and 1 on fold otherwise.
                    If udtStyle.BYoke Then

                        Select Case udtStyle.BClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

                        End Select
                    End If

            End Select
        End If


        ' As in the dress list, there is no Peplum case here, only straps and ties.
        Select Case udtStyleText.UStyle

            Case "Shoulder Cut Out"
                AppendBulletItemArrow("blue", "Front Strap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Strap: Cut 2", sBodyText)

            Case "Off Shoulder"
                AppendBulletItemArrow("blue", "Straps (Optional): Cut 2 or Cut 4 for ties", sBodyText)

            Case "Sundress", "Strapped"
                AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)

            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)

        End Select


        Select Case udtStyle.ULength
            Case 2
                Select Case udtStyle.UClosure
                    ' The midriff front follows the 0/6 fold rule like the dress. The back splits
                    ' only for BClosure 1, where the dress splits for 1 to 5. Example: BClosure 3
                    ' gives a split midriff back on a dress but a folded one here.
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Midriff Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Midriff Front: Cut 2", sBodyText)

                End Select

                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Midriff Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Midriff Back: Cut 1 on fold", sBodyText)

                End Select

        End Select

        'no edge template or infinity templates

        CreateBulletList(sBodyText)

        ' ULength 0 lists bodice pieces only; any other value adds the pants list.
        If udtStyle.ULength <> 0 Then
            ' The pants list is written as a separate list between the bodice list and the sleeve
            ' list.
            Call GetJALTELIXJumpsuitPantsNumToCut(sBodyText)
        End If

        'sleeves
        Call GetSleevesNumToCut(sBodyText)

        'collar
        Call GetCollarsNumToCut(sBodyText)

        'pockets
        Call GetPocketsNumToCut(sBodyText)

        'Hemlines
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Pants part of a jumpsuit. It has no waistband or facing lines, unlike GetJALTELIXPantsNumToCut.
    ''' </summary>
    Friend Sub GetJALTELIXJumpsuitPantsNumToCut(ByRef sBodyText As String)
        ' Jumpsuit pants pieces are chosen by the LStyle text alone, with fixed counts. No closure
        ' or waist field is read here; PantGusset is checked only after the style pieces are
        ' listed.
        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        Select Case udtStyleText.LStyle

            ' 12 Gore and Ruched share the six-piece layout of front, back, side and center pairs.
            Case "12 Gore", "Ruched"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)

            Case "Chevron"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)

            ' Tiered and Puzzle always list three tiers here; NumTiers is not read.
            Case "Tiered", "Puzzle"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)

            ' Princess lists four pairs. Contoured below lists three, with a side back but no side
            ' front.
            Case "Princess"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Contoured"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Side Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            ' Bike Pants add front and back padding pairs to the usual front and back.
            Case "Bike Pants"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Padding: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Padding: Cut 2", sBodyText)

            ' Styles handled only in GetJALTELIXPantsNumToCut, such as Jeans, Leggings or Yoked,
            ' fall here and list just the front and back.
            Case Else
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
        End Select

        ' PantGusset adds the gusset on top of whatever pieces the style listed.
        If udtStyle.PantGusset Then
            AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        CreateBulletList(sBodyText)

    End Sub

    ''' <summary>
    ''' Pants list (garment type 6), followed by pockets and hemlines only.
    ''' </summary>
    Friend Sub GetJALTELIXPantsNumToCut(ByRef sBodyText As String)

        Dim i, j As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' Pants pieces are chosen by the LStyle text. Closures play no part in the pieces; they
        ' matter only in GetJALTELIXNotions.
        Select Case udtStyleText.LStyle

            ' Dojo Pants list a crotch gusset, belt loops and a leg gusset of their own, whether
            ' or not PantGusset is set.
            Case "Dojo Pants"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loops: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Leg Gusset: Cut 1", sBodyText)


            ' Jeans add a back yoke pair to the front and back.
            Case "Jeans"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Yoke: Cut 2", sBodyText)

            Case "12 Gore", "Ruched"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)

            Case "Chevron"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)

            ' The pants Puzzle keeps the front and back and adds three fixed tiers, while Tiered
            ' below replaces the front and back with yoke pieces.
            Case "Puzzle"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)

            Case "Tiered"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)

            ' Leggings and No Sideseam each use one combined front-and-back line instead of
            ' separate pieces.
            Case "Leggings"
                AppendBulletItemArrow("blue", "Front and Back: Cut 2", sBodyText)

            ' The pants Stretch Yoke lists its yoke with a fabric note on the same line. The skirt
            ' builder adds its Stretch Yoke yoke in a second pass, without the note.
            Case "Stretch Yoke"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold: in stretch fabric such as rib knit", sBodyText)

            Case "No Sideseam"
                AppendBulletItemArrow("blue", "Front/Back: Cut 2", sBodyText)

            Case "Princess"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Contoured"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Side Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            Case "Bike Pants"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Padding: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Padding: Cut 2", sBodyText)

            ' Yoked pants list four of each yoke with interfacing, so the LWaist 7 check below
            ' adds no facings for this style.
            Case "Yoked"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 4; Cut 2 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 4; Cut 2 interfacing", sBodyText)
            ' Any other LStyle lists just a front and back pair.
            Case Else
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
        End Select

        ' LWaist 2 adds a waistband. LWaist 7 adds facings except for Yoked, whose yoke pieces
        ' already list interfacing.
        Select Case udtStyle.LWaist
            Case 2
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            Case 7

                Select Case udtStyleText.LStyle
                    Case "Yoked"
                    Case Else
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
        End Select

        ' The gusset is added after the waist pieces, so when PantGusset is set it is the last
        ' pants line before the list closes.
        If udtStyle.PantGusset Then
            AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        CreateBulletList(sBodyText)

        'pockets
        Call GetPocketsNumToCut(sBodyText)

        'Hemlines
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Skirt list (garment type 8); the closure decisions here use LClosure.
    ''' </summary>
    Friend Sub GetJALTELIXSkirtsNumToCut(ByRef sBodyText As String)

        Dim i, j As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' This mirrors GetJALTELIXDressSkirtsNumToCut, but every closure test reads LClosure, and
        ' most labels drop the Skirt prefix (Front, Back).
        Select Case udtStyleText.LStyle

            Case "Yoked"

                ' LClosure 1 splits the yoke back, 0 and 6 fold both yokes, and any other closure
                ' splits the front instead.
                Select Case udtStyle.LClosure

                    Case 1 'back zipper
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)


                    Case 0, 6 'no closure and midfront seam closure
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

                    Case Else 'front zipper or button
                        AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

                End Select

                Select Case udtStyleText.LYoke
                    Case "Draped"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Right Back: Cut 1", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Left Back: Cut 1", sBodyText)

                    ' Straight and Gathered yoke skirts fold the front for LClosure 0 or 6 and
                    ' split the back only for LClosure 1.
                    Case "Straight", "Gathered"
                        Select Case udtStyle.LClosure
                            Case 0, 6 'no closure and midfront seam closure
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select

                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select

                    Case "Gored"
                        ' Only NumGores 1 and 2 are handled; other values list no gored yoke
                        ' pieces.
                        Select Case udtStyle.NumGores
                            Case 1
                                Select Case udtStyle.LClosure
                                    Case 0, 6 'no closure and midfront seam closure
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.LClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                            Case 2
                                Select Case udtStyle.LClosure
                                    Case 0, 6 'no closure and midfront seam closure
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.LClosure
                                    Case 1
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                        End Select

                    Case "Handkerchief", "Circle"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & ": Cut 2", sBodyText)
                        'end case yoked
                End Select

            ' Unlike the dress skirt, the Contoured back here checks for TrainStyle 1 when
            ' LClosure is not 1.
            Case "Contoured"
                Select Case udtStyle.LClosure
                    Case 0, 6 'no closure and midfront seam closure
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        'check for train
                        If udtStyle.TrainStyle = 1 Then
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End If
                End Select
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Gored"
                ' Only NumGores 1 and 2 are handled; any other value lists no skirt body pieces.
                Select Case udtStyle.NumGores
                    Case 1
                        Select Case udtStyle.LClosure
                            Case 0, 6 'no closure and midfront seam closure
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                'check for train
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                    Case 2
                        Select Case udtStyle.LClosure
                            Case 0, 6 'no closure and midfront seam closure
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.LClosure
                            Case 1
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                'check for train
                                If udtStyle.TrainStyle = 1 Then
                                    AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                End If
                        End Select
                        AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

                End Select

            ' Ruched has no train check on the back, as in the dress skirt.
            Case "Ruched"
                Select Case udtStyle.LClosure
                    Case 0, 6 'no closure and midfront seam closure
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)


            ' The styles from here to Slash Waist list fixed pieces, with no closure or count
            ' check.
            Case "Side Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

            Case "Eight Panel"
                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            Case "Shirred"
                AppendBulletItemArrow("blue", "Shirred Skirt: Cut 2", sBodyText)

            Case "Circle"
                AppendBulletItemArrow("blue", "Circle Skirt: Cut 2", sBodyText)

            Case "Handkerchief"
                AppendBulletItemArrow("blue", "Handkerchief Skirt: Cut 2", sBodyText)

            Case "Slash Waist"
                AppendBulletItemArrow("blue", "Slash Waist Skirt: Cut 1", sBodyText)

            Case "Tiered"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Tier 2 Back: Cut 2", sBodyText)
                ' Same tier rule as the dress skirt: 4 adds tier 3, 5 adds tiers 3 and 4, and any
                ' other value lists tiers 1 and 2 only.
                Select Case udtStyle.NumTiers
                    Case 4, 5
                        AppendBulletItemArrow("blue", "Tier 3 Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Tier 3 Back: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.NumTiers
                    Case 5
                        AppendBulletItemArrow("blue", "Tier 4 Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Tier 4 Back: Cut 2", sBodyText)
                End Select

            ' The skirt Puzzle lists six sections, each cut in two.
            Case "Puzzle"
                AppendBulletItemArrow("blue", "Section 1: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 2: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 3: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 4: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 5: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Section 6: Cut 2", sBodyText)

            Case "Asymmetrical"
                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 and Cut 1 for Facing", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 and Cut 2 for Facing", sBodyText)

            ' The flounce counts match the dress skirt. Example: 2 tiers of a Petal flounce gives
            ' Flounce: Cut 4.
            Case "Flounced"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Select Case udtStyleText.SkirtFlounce
                    Case "Handkerchief", "Petal"
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers * 2, sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers, sBodyText)
                End Select

            ' Cabana lists a flounce only for Circular or Gathered, as in the dress skirt.
            Case "Cabana"
                AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                Select Case udtStyleText.SkirtFlounce
                    Case "Circular"
                        AppendBulletItemArrow("blue", "Flounce: Cut 1", sBodyText)
                    Case "Gathered"
                        AppendBulletItemArrow("blue", "Flounce: Cut 2", sBodyText)
                End Select

            Case "Sarong"
                AppendBulletItemArrow("blue", "Right Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Left Front: Cut 1; Cut 1 lining", sBodyText)
                AppendBulletItemArrow("blue", "Tie End: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 lining on fold", sBodyText)

            Case "Chevron"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                ' Example: NumTiers 2 gives Front Chevrons: Cut 4 on fold, and with LClosure 1 the
                ' back gives Cut 8.
                AppendBulletItemArrow("blue", "Front Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                        ' Same doubling as the dress skirt chevrons, e.g. 3 tiers gives 10 back
                        ' pieces; keep the parentheses.
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2, sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                End Select

            ' For the fallback, LClosure 0 or 6 folds the front, and only LClosure 1 or TrainStyle
            ' 1 splits the back.
            Case Else
                Select Case udtStyle.LClosure
                    Case 0, 6 'no closure and midfront seam closure
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        'check for train
                        If udtStyle.TrainStyle = 1 Then
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End If
                End Select

        End Select

        ' This is a second pass on LStyle. Stretch Yoke and Inset Hem take the Case Else front and
        ' back above, then add their extra piece here.
        Select Case udtStyleText.LStyle
            Case "Stretch Yoke"
                ' Stretch Yoke skirts get a single folded yoke line with no fabric note, added
                ' after the Case Else front and back.
                AppendBulletItemArrow("blue", "Yoke: Cut 1 on fold", sBodyText)

            Case "Inset Hem"
                Select Case udtStyle.InsetPleats
                    Case 1
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 2", sBodyText)

                    Case 2
                        AppendBulletItemArrow("blue", "Inset Panel: Cut 1", sBodyText)
                End Select
        End Select


        ' LWaist 2 adds the same waistband line as the pants list.
        Select Case udtStyle.LWaist
            Case 2
                AppendBulletItemArrow("blue", "Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            ' Facings follow the same fold rules as the skirt body: the front folds for 0 or 6,
            ' and the back splits only for 1.
            Case 7
                Select Case udtStyle.LClosure
                    Case 0, 6 'no closure and midfront seam closure
                        AppendBulletItemArrow("blue", "Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select

                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                End Select
        End Select


        ' LClosure 16 adds a gusset pair. No other closure code adds a piece here.
        Select Case udtStyle.LClosure
            Case 16
                AppendBulletItemArrow("blue", "Gusset: Cut 2", sBodyText)
        End Select


        'train
        If udtStyle.TrainStyle = 2 Then
            AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)
            AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)
        End If


        CreateBulletList(sBodyText)

        'pockets
        Call GetPocketsNumToCut(sBodyText)

        'Hemlines
        Call GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Accessories have no branch in GetJALTELIXNotions, so only this list is written for them.
    ''' </summary>
    Friend Sub GetJALTELIXAccessoriesNumToCut(ByRef sBodyText As String)

        Dim j As Integer

        SetBulletListCounter(sColSpan, sBodyText)     'From MB_Resources = Cutting_Estimate

        ' Accessories use fixed counts that do not depend on measurements or closures. A style not
        ' listed still gets an empty list between the counter and CreateBulletList.
        Select Case udtStyleText.UStyle

            ' Bath Wrap is the only accessory with an elastic length line. It gives the length
            ' relative to the back width rather than a measured value.
            Case "Bath Wrap"
                AppendBulletItemArrow("blue", "Front: Cut2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Belt: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "3/4 in Elastic: Cut 2 to 3 in shorter than back width", sBodyText)


            Case "Neck Roll"
                AppendBulletItemArrow("blue", "Neck Roll: Cut 3 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 1 or 2, as desired, in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Fiberfill to stuff", sBodyText)
                AppendBulletItemArrow("blue", "", sBodyText)

            Case "Neck Pillow"
                AppendBulletItemArrow("blue", "Neck Pillow: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Fiberfill: enough to stuff pillow", sBodyText)

            Case "Eye Mask"
                ' The Eye Mask lists fabric, lining and interfacing on one line.
                AppendBulletItemArrow("blue", "Mask: Cut 1 in fashion fabric, 1 lining, 1 interfacing", sBodyText)

            Case "Bath Mitt"
                AppendBulletItemArrow("blue", "Bath Mitt: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Lining: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Batting: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Bias Binding", sBodyText)

            Case "Turban"
                AppendBulletItemArrow("blue", "Turban: Cut 2 of fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Small length of Elastic", sBodyText)
                AppendBulletItemArrow("blue", "1 button", sBodyText)

            Case "Evening Gloves"
                AppendBulletItemArrow("blue", "Gloves Base: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Thumb: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Fork: Cut 6", sBodyText)
                AppendBulletItemArrow("blue", "Cuff: Cut 4", sBodyText)

            Case "Thumbed Mitts"
                AppendBulletItemArrow("blue", "Mitt: Cut 4", sBodyText)

            Case "Chapel Mitts"
                AppendBulletItemArrow("blue", "Mitt: Cut 2 on fold", sBodyText)

            Case "Sun Hat"
                AppendBulletItemArrow("blue", "Crown: Cut 1 in Fashion Fabric; Cut 1 in Lining", sBodyText)
                AppendBulletItemArrow("blue", "Brim: Cut 4 in Fashion Fabric; Cut 2 in Interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Band: Cut 1 in Fashion Fabric; Cut 1 in Lining; Cut 1 in Interfacing", sBodyText)

            Case "Rain Hat"
                AppendBulletItemArrow("blue", "Hood: Cut 1 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Band: Cut 1 in fashion fabric", sBodyText)

            Case "Winter Hat"
                AppendBulletItemArrow("blue", "Hat:Cut 1 in Fashion Fabric with the Center Front on the fold", sBodyText)

            ' Scalloped Clutch and Scalloped Purse share one list of five pieces.
            Case "Scalloped Clutch", "Scalloped Purse"
                AppendBulletItemArrow("blue", "Back and Flap: Cut 1 in fashion fabric; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold in fashion fabric; cut 2 on fold in lining; cut 2 on fold in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Flap Facing: Cut 1 in fashion fabric; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Base: Cut 1 on fold in fashion fabric; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Tab: Cut 2 in fashion fabric; cut 1 in interfacing", sBodyText)

            Case "Gathered Clutch"
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in fashion fabric; cut 2 in lining; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in fashion fabric; cut 1 in lining; cut 1 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Side: Cut 2 in fashion fabric, cut 2 in lining; cut 2 in interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Bag Top Band: Cut 4 in fashion fabric; cut 2 in interfacing", sBodyText)

            Case "Reticule"
                AppendBulletItemArrow("blue", "Barrel Reticule: Cut 4; cut 4 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Ruffle (Optional): Cut 2", sBodyText)

            Case "Hand Warmer"
                AppendBulletItemArrow("blue", "Muff Body: Cut 2; cut 2 in warm lining; cut 2 in batting", sBodyText)
                AppendBulletItemArrow("blue", "Muff Pocket: Cut 1; cut 1 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Muff Flap: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Hanging Strap: cut desired length from cording or ribbon trim", sBodyText)

            ' The Garment Bag lists its zipper and ribbon inside the cut list, because
            ' GetJALTELIXNotions writes nothing for accessories.
            Case "Garment Bag"
                AppendBulletItemArrow("blue", "Garment Bag Lower Front and Back: Cut 2 on fold of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Upper Front and Back: Cut 4 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Top: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Garment Bag Side: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Long Zipper", sBodyText)
                AppendBulletItemArrow("blue", "Short piece of Ribbon, if desired", sBodyText)

            Case "Bottle Carrier"
                AppendBulletItemArrow("blue", "Bottle Carrier Bag: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)

            Case "Locker Caddy"
                AppendBulletItemArrow("blue", "Locker Caddy: Cut 2 fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Locker Caddy Short Pocket: Cut 3 fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Locker Caddy Tall Pocket: Cut 1 fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Ribbon for hangers", sBodyText)

            Case "Chair Caddy"
                AppendBulletItemArrow("blue", "Caddy: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Large, Medium, and Small Pockets: Cut 2 each of fabric, 1 each of interfacing", sBodyText)

            ' The Laptop Case lists the webbing and zipper with no lengths. The text refers to the
            ' pattern piece and the bag size instead.
            Case "Laptop Case"
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in Lining, if desired", sBodyText)
                AppendBulletItemArrow("blue", "Shoulder Strap: Cut webbing for straps to the dimension printed on the pattern piece", sBodyText)
                AppendBulletItemArrow("blue", "Heavy Duty Zipper: length depends on finished length and width of bag", sBodyText)

            Case "Laptop Sleeve"
                AppendBulletItemArrow("blue", "Laptop Sleeve: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Right and Left Pockets: Cut 4 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Hook and Loop tape", sBodyText)

            Case "Gadget Case"
                AppendBulletItemArrow("blue", "Case Body: Cut 2 of fabric", sBodyText)
                AppendBulletItemArrow("blue", "Case Flap: Cut 2 of fabric, one of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Strap: Cut 4 of fabric, 2 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Small piece of Hook and Loop tape", sBodyText)

            Case "Phone/MP3 Case"
                AppendBulletItemArrow("blue", "MP3 Case: Cut 2 of fabric, 1 of interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loop: Cut 2 of fabric, 1 of interfacing", sBodyText)

            Case "Armband Case"
                AppendBulletItemArrow("blue", "Armband Case: Cut 2 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Facing: Cut 1; Cut 1 interfacing", sBodyText)
                AppendBulletItemArrow("blue", "Armband: Cut 2", sBodyText)

            Case "Laundry Bag"
                AppendBulletItemArrow("blue", "Bag Body: Cut 2 in Fashion Fabric; Cut 2 in lining", sBodyText)
                AppendBulletItemArrow("blue", "Drawstring: Cut 2 in Fashion Fabric; or can be purchased cord", sBodyText)

            Case "Yoga Mat Bag"
                AppendBulletItemArrow("blue", "Yoga Mat Bag: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Bottom: Cut 1 in Fashion Fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bag Straps: Cut 1 in Fashion Fabric", sBodyText)

        End Select

        CreateBulletList(sBodyText)

    End Sub

End Module
