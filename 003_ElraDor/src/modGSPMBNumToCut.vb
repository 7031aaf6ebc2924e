' Chooses, from the current garment type and, for garment type 14, the style's collection name,
' which routines write the guide-sheet steps and the cutting and notions sections into the body
' text passed by reference. FillGSPMBArrays handles the steps, and GetPMBNumToCut handles the
' patterns-to-cut section followed by a notions section. These routines read module-level state
' such as giGarmentType, udtStyle, udtStyleText, udtMeas, udtSetting and udtGlobal rather than
' parameters. GetPMBNotions turns style codes into front and back closure codes and zipper
' lengths, then writes one bulleted list per side.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraRichEdit

Partial Module modGSPMBNumToCut
    ''' <summary>
    ''' Column-span argument handed to SetBulletListCounter before each notions list in this module.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Dispatches on giGarmentType; a garment type with no case writes nothing. In each paired case
    ''' the Fill call always runs before its matching GuideSheetSteps call.
    ''' </summary>
    Friend Sub FillGSPMBArrays(ByRef sBodyText As String)

        Select Case giGarmentType

            Case gtSloper
                PMBFitGarmentGuide(sBodyText)

            Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                FillTopStepsArray()
                SheathGuideSheetSteps(sBodyText)

            Case gtPants
                FillPantsStepsArray()
                PantGuideSheetSteps(sBodyText)

            Case gtSkirt
                FillSkirtsStepsArray()
                SkirtGuideSheetSteps(sBodyText)

            Case gtAccessories
                PMBAccessoriesGarmentGuide(sBodyText)

            ' For garment type 14 the collection name picks a historic filler. A name outside the
            ' four listed skips the filler, yet HistoricGuideSheetSteps below still runs.
            Case 14
                Select Case udtStyle.CollectionName
                    Case "PMB01-B"
                        FillHistoricPMB01StepsArray(sBodyText)

                    Case "PMB02-B"
                        FillHistoricPMB02StepsArray(sBodyText)

                    Case "PMB03-B"
                        FillHistoricPMB03StepsArray(sBodyText)

                    Case "PMB04-B"
                        FillHistoricPMB04StepsArray(sBodyText)
                End Select

                HistoricGuideSheetSteps(sBodyText)

            Case gtPMB05
                FillPMB05Arrays()
                PMB05GuideSheetSteps(sBodyText)

            Case gtPMB06
                FillPMB06Arrays()
                PMB06GuideSheetSteps(sBodyText)

            Case gtPMB07
                FillPMB07Arrays()
                PMB07GuideSheetSteps(sBodyText)

            Case gtPMB08
                FillPMB08Arrays()
                PMB08GuideSheetSteps(sBodyText)

        End Select

    End Sub
    ''' <summary>
    ''' Writes the cutting and notions sections only when ProgramFlag equals 1; any other value
    ''' returns with sBodyText untouched. PMB05 through PMB08 each use a single routine of their own
    ''' and never reach GetPMBNotions from here.
    ''' </summary>
    Friend Sub GetPMBNumToCut(ByRef sBodyText As String)

        If udtGlobal.ProgramFlag <> 1 Then Exit Sub

        Select Case giGarmentType

            Case gtPMB05
                GetPMB05NumToCut(sBodyText)

            Case gtPMB06
                GetPMB06NumToCut(sBodyText)

            Case gtPMB07
                GetPMB07NumToCut(sBodyText)

            Case gtPMB08
                GetPMB08NumToCut(sBodyText)

            ' Garment type 14 picks a per-collection cutting routine, then always writes notions
            ' through HistoricGetNotions, even when the collection name matches none of the four.
            Case 14
                Select Case udtStyle.CollectionName
                    Case "PMB01-B"
                        HistoricGetPMB01NumToCut(sBodyText)
                    Case "PMB02-B"
                        HistoricGetPMB02NumToCut(sBodyText)
                    Case "PMB03-B"
                        HistoricGetPMB03NumToCut(sBodyText)
                    Case "PMB04-B"
                        HistoricGetPMB04NumToCut(sBodyText)
                End Select
                HistoricGetNotions(sBodyText)
            ' Every other garment type, including slopers, tops, pants, skirts and accessories,
            ' gets the shared cutting section followed by GetPMBNotions.
            Case Else

                GetNumToCut(sBodyText)
                GetPMBNotions(sBodyText)

        End Select

    End Sub

    ''' <summary>
    ''' Writes the divider and the Patterns to Cut heading before dispatching, so a garment type
    ''' with no matching case still gets the heading with nothing under it.
    ''' </summary>
    Private Sub GetNumToCut(ByRef sBodyText As String)

        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)

        Select Case giGarmentType

            Case gtSloper
                GetPMBSlopersNumToCut(sBodyText)

            Case gtDress
                GetPMBDressesNumToCut(sBodyText)

            Case gtTop
                GetPMBBlousesNumToCut(sBodyText)

            Case gtJacket
                GetPMBJacketsNumToCut(sBodyText)

            Case gtSheath
                GetPMBSheathsNumToCut(sBodyText)

            Case gtJumpsuit
                GetPMBJumpsuitsNumToCut(sBodyText)

            Case gtPants
                GetPMBPantsNumToCut(sBodyText)

            Case gtSkirt
                GetPMBSkirtsNumToCut(sBodyText)

            Case gtAccessories
                GetPMBAccessoriesNumToCut(sBodyText)

        End Select

    End Sub
    ''' <summary>
    ''' Works in two passes. First the style codes set iFrontClosure (1 zipper, 2 buttons, 3
    ''' separating zipper or lacing, 4 peasant neckline elastic), iBackClosure (1 zipper, 2
    ''' buttons), bWaist and the zipper lengths. Then each side with a nonzero code gets a heading
    ''' and a bullet list. Each length is multiplied by dUnits before CInt rounds it, so HipDepth 8
    ''' less CfDrop 1 with dUnits 2.54 gives CInt(17.78) = 18.
    ''' </summary>
    Friend Sub GetPMBNotions(ByRef sBodyText As String)

        Dim iZipHT As Integer, iFrontClosure As Integer, iBackClosure As Integer
        Dim bWaist As Boolean
        Dim sngWaistElastic As Double
        Dim iFZipHT As Integer, iBZipHT As Integer

        Select Case giGarmentType
            ' Slopers always take the back-closure path, and the front list is skipped because
            ' iFrontClosure stays 0. Bodice and dress slopers size a back zipper from Cb plus
            ' HipDepth, pants and skirt slopers size iZipHT, and any other sloper style leaves
            ' both lengths at zero.
            Case gtSloper
                Select Case udtStyleText.UStyle
                    Case "Fitting Dress", "Bodice Sloper", "Strapless Bodice", "Strapless Fitting Dress"
                        iBZipHT = CInt((udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits)
                    Case "Fitting Pants", "Fitting Skirt"
                        iZipHT = CInt((udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits)
                End Select

                iBackClosure = 1

            Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                Select Case udtStyleText.UStyle
                    ' Bustier and Victorian skip both closure lookups, so they get code 3 in front
                    ' and no back notions.
                    Case "Bustier", "Victorian"
                        iFrontClosure = 3
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 2
                                iFZipHT = CInt((udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits)
                                iFrontClosure = 1
                            Case 3, 4, 5, 8
                                iFrontClosure = 2
                            Case Else
                                iFrontClosure = 0
                        End Select

                        Select Case udtStyle.BClosure
                            Case 1
                                iBZipHT = CInt((udtMeas.Cb - udtSetting.BNeckDepth + udtSetting.HipDepth) * udtGlobal.dUnits)
                                iBackClosure = 1
                            Case 3
                                iBackClosure = 2
                        End Select

                End Select

                ' This override runs after the closure lookups, so a peasant style replaces any
                ' front closure code with 4, while a back closure set from BClosure stays.
                Select Case udtStyleText.UStyle
                    Case "Peasant", "Empire Peasant"
                        iFrontClosure = 4
                End Select

            Case gtPants
                ' Each zipper length runs from the chosen drop (front, side or back) down to
                ' HipDepth. All three zipper codes set iFrontClosure to 1, so even a back-drop
                ' zipper is listed under the front Notions heading.
                Select Case udtStyle.LClosure
                    Case 2, 9
                        iZipHT = CInt((udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits)
                        iFrontClosure = 1
                    Case 6
                        iZipHT = CInt((udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits)
                        iFrontClosure = 1
                    Case 1
                        iZipHT = CInt((udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits)
                        iFrontClosure = 1
                    Case Else
                        ' Sailor pants with no zipper code take the buttons branch. A Sailor style
                        ' that does have a zipper code instead gets a buttons line appended after
                        ' its zipper lines.
                        If udtStyleText.LStyle = "Sailor" Then
                            iFrontClosure = 2
                        Else
                            iFrontClosure = 0
                        End If

                End Select

                ' Waist elastic is listed for these waist codes, except on Dojo Pants.
                Select Case udtStyle.LWaist
                    Case 1, 10, 12, 13, 15
                        If udtStyleText.LStyle <> "Dojo Pants" Then bWaist = True
                    Case Else
                        bWaist = False
                End Select

            ' Sarong and Paper Bag styles drop the zipper for closure codes 1 and 2 and end with
            ' no front closure.
            Case gtSkirt, gtPMB06
                Select Case udtStyle.LClosure
                    Case 3
                        iFrontClosure = 2
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iFrontClosure = 0
                            Case Else
                                iZipHT = CInt((udtSetting.HipDepth - udtSetting.CfDrop) * udtGlobal.dUnits)
                                iFrontClosure = 1

                        End Select
                    Case 6
                        iZipHT = CInt((udtSetting.HipDepth - udtSetting.SsDrop) * udtGlobal.dUnits)
                        iFrontClosure = 1
                    Case 1
                        Select Case udtStyleText.LStyle
                            Case "Sarong", "Paper Bag"
                                iFrontClosure = 0
                            Case Else
                                iZipHT = CInt((udtSetting.HipDepth - udtSetting.CbDrop) * udtGlobal.dUnits)
                                iFrontClosure = 1

                        End Select
                    Case Else
                        iFrontClosure = 0

                End Select

                Select Case udtStyle.LWaist
                    Case 1, 10, 12, 13, 15
                        bWaist = True
                    Case Else
                        bWaist = False
                End Select

        End Select

        ' The front-notions heading and list appear only when a front closure or waist elastic
        ' was chosen. SetBulletListCounter and CreateBulletList must stay paired.
        If iFrontClosure > 0 OrElse bWaist Then

            InsertImageDivider()
            InsertGSHeading("Notions", sBodyText)
            SetBulletListCounter(sColSpan, sBodyText)

            Select Case iFrontClosure
                Case 1
                    ' Zipper type 3 prints a measure-the-seam note instead of computed lengths,
                    ' and pants and skirts omit the hip-depth advice. Otherwise each nonzero
                    ' length gets its own line, so a top with front and back zippers lists the
                    ' back length here as well as under Back Notions.
                    If udtSetting.ZipperType = 3 Then
                        AppendBulletItemArrow("gold", "Zipper Length: measure seam for zipper length", sBodyText)
                        Select Case giGarmentType
                            Case gtPants, gtSkirt

                            Case Else
                                AppendBulletItemArrow("gold", "For garments longer than hip depth, zipper should extend past the fullest part of the body", sBodyText)
                        End Select

                    Else
                        If iZipHT <> 0 Then
                            AppendBulletItemArrow("gold", "Zipper Length:  " & (iZipHT & " " & udtGlobal.sUnits.ToLower), sBodyText)
                        End If
                        If iFZipHT <> 0 Then
                            AppendBulletItemArrow("gold", "Front Zipper Length:  " & (iFZipHT & " " & udtGlobal.sUnits.ToLower), sBodyText)
                        End If
                        If iBZipHT <> 0 Then
                            AppendBulletItemArrow("gold", "Back Zipper Length:  " & (iBZipHT & " " & udtGlobal.sUnits.ToLower), sBodyText)
                        End If
                    End If


                    ' Convertible overwrites iZipHT with the sum of the front and back hemlines
                    ' scaled by dUnits, and that value is printed as the separating-zipper length.
                    Select Case udtStyleText.LStyle
                        Case "Convertible"
                            iZipHT = CInt((gdFHemline + gdBHemline) * udtGlobal.dUnits)
                            AppendBulletItemArrow("gold", "Two separating zippers: Length:  " & iZipHT & " " & udtGlobal.sUnits.ToLower, sBodyText)
                        Case "Sailor"
                            AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)

                    End Select

                ' Overalls get buttons, their size and strap fasteners. Sailor styles get only the
                ' generic buttons line, with no size.
                Case 2
                    Select Case udtStyleText.UStyle
                        Case "Overalls"
                            AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)
                            AppendBulletItemArrow("gold", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)
                            AppendBulletItemArrow("gold", "2 Bar fasteners or hook and loop tape for straps", sBodyText)
                        Case Else
                            If udtStyleText.LStyle = "Sailor" Then
                                AppendBulletItemArrow("gold", "Buttons or snaps, as desired", sBodyText)
                            Else
                                AppendBulletItemArrow("gold", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)

                            End If
                    End Select

                Case 3
                    AppendBulletItemArrow("gold", "Separating zipper or hook and eye tape or grommets and cording for lacing", sBodyText)

                Case 4
                    AppendBulletItemArrow("gold", "Single fold bias tape (purchased or cut from fashion fabric) or grosgrain ribbon for elastic casing", sBodyText)
                    AppendBulletItemArrow("gold", "Elastic for peasant neckline", sBodyText)
            End Select

            ' The elastic line is listed whether or not a front closure was chosen.
            If bWaist = True Then

                ' Unit code 0 turns the waist circumference into yards by dividing by 12 and then
                ' by 3, so 36 becomes 1 yd, and prints the band width as stored. Code 1 scales
                ' both values by dUnits and rounds them. Any other unit code adds no elastic line.
                Select Case udtGlobal.iUnits
                    Case 0
                        sngWaistElastic = Math.Round(udtMeas.WaistCir / 12 / 3, udtGlobal.RoundUnits)
                        AppendBulletItemArrow("gold", "Elastic:  " & sngWaistElastic & " yds" & " of " & udtSetting.WaistbandWidth & " ins wide elastic ", sBodyText)

                    Case 1
                        sngWaistElastic = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        AppendBulletItemArrow("gold", "Elastic:  " & sngWaistElastic & " cms" & " of " & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " cms wide elastic ", sBodyText)

                End Select
            End If

            ' Closes the front list opened by SetBulletListCounter above.
            CreateBulletList(sBodyText)

        End If   'front notions

        ' The back section has no image divider before its heading. With code 1 it lists iZipHT as
        ' well as iBZipHT, which is how pants and skirt slopers show their zipper. If both are
        ' zero, the heading and an empty list are still written.
        If iBackClosure > 0 Then

            InsertGSHeading("Back Notions", sBodyText)
            SetBulletListCounter(sColSpan, sBodyText)

            Select Case iBackClosure
                Case 1
                    If iZipHT <> 0 Then
                        AppendBulletItemArrow("gold", "Zipper Length:  " & iZipHT & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If


                    If iBZipHT <> 0 Then
                        AppendBulletItemArrow("gold", "Back Zipper Length:  " & iBZipHT & " " & udtGlobal.sUnits.ToLower, sBodyText)
                    End If

                Case 2
                    AppendBulletItemArrow("gold", "Button Size:  " & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnits.ToLower, sBodyText)

                Case 3
                    AppendBulletItemArrow("gold", "Separating zipper or hook and eye tape or grommets and cording for lacing", sBodyText)

            End Select

            ' Closes the back list; this runs for every back code, even when no bullet was
            ' appended.
            CreateBulletList(sBodyText)

        End If

    End Sub

End Module
