''' <summary>
''' Builds the dart, princess-seam, center-pleat and lower-dart illustrations for the guide sheet
''' from the current style selections. Each sub reads the shared style records (udtStyle,
''' udtStyleText, giGarmentType, udtGlobal) and builds PNG paths under udtImagePath.GuideSheets: a
''' garment folder from a GetGS helper, a FRONT or BACK subfolder, and a file name taken from style
''' text or fixed per style. It then passes the paths to PlaceImageWithCaptionAbove,
''' PlaceImagesTwoWithCaption or PlaceImagesThreeWithCaption, which lay out one, two or three images
''' with captions. The module-level strings are scratch storage shared by every sub. Each path takes
''' them in order: assign, then read within the same call. InsertImageDivider separates front and
''' back groups, and begins the dress lower-dart section.
''' </summary>
Module modGSDartsImages
    ''' <summary>
    ''' Scratch paths: sImageName is for single-image layouts, and 1 to 3 are for two- and
    ''' three-image layouts. Each is overwritten before every placement call.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Front and back dart file-name fragments, usually the dart style text with spaces removed.
    ''' </summary>
    Private sFDart As String = ""
    Private sBDart As String = ""
    Private sGarment As String = ""
    ''' <summary>
    ''' Suffix "Dart" or "Pleats", appended last to the upper-dart file name.
    ''' </summary>
    Private sFDartType As String = ""
    Private sBDartType As String = ""
    ''' <summary>
    ''' Location fragments, inserted between the dart name and the type suffix.
    ''' </summary>
    Private sFDartLocation As String = ""
    Private sBDartLocation As String = ""
    ''' <summary>
    ''' Relative folder "DARTS\&lt;garment&gt;\" used by the lower-dart subs; GuideSheets is
    ''' prepended to it.
    ''' </summary>
    Private sImagePath As String = ""

    ''' <summary>
    ''' The file name is dart name + location + type, so front text "Side Waist" with FWaistPleats
    ''' set gives "SideWaist" &amp; sFDartLocation &amp; "Pleats.png" under
    ''' DARTS\&lt;garment&gt;\FRONT. The flags decide which sides are drawn: both give a captioned
    ''' pair, one gives a single image, and neither gives nothing.
    ''' </summary>
    Friend Sub UpperDartPics(bMakeDarts As Boolean, bBMakeDarts As Boolean)
        ' Removing spaces turns display text into a file-name fragment, for example "Side Waist"
        ' becomes "SideWaist".
        sFDart = Replace(udtStyleText.FDarts, " ", "")
        sBDart = Replace(udtStyleText.BDarts, " ", "")

        ' Front code 100 replaces the text-derived name: "Side" for activewear, "SideWaist" for
        ' all other garments. Code 100 is not in the NoDarts list below, so this value stays.
        If giGarmentType = gtActivewear Then
            If udtStyle.FDarts = 100 Then sFDart = "Side"
        Else
            If udtStyle.FDarts = 100 Then sFDart = "SideWaist"
        End If
        sGarment = GetGSGarmentTypeForUpperDarts()
        sFDartLocation = GetGSFrontDartLocation()
        sBDartLocation = GetGSBackDartLocation()
        sFDartType = "Dart"
        sBDartType = "Dart"
        ' Pleat flags switch only the suffix; the dart name and location stay, so pleated and
        ' darted images sit side by side in the same folder.
        If udtStyle.FWaistPleats Then sFDartType = "Pleats"
        If udtStyle.BWaistPleats Then sBDartType = "Pleats"
        ' These front codes force "NoDarts", but the location and type suffix are still appended,
        ' for example "NoDarts" & location & "Dart.png".
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13, 50
                sFDart = "NoDarts"
        End Select
        ' Back codes 1 through 4 inclusive force "NoDarts" in the same way.
        Select Case udtStyle.BDarts
            Case 1 To 4
                sBDart = "NoDarts"
        End Select
        ' This style always gets one fixed front image and ignores both flags, so it is drawn even
        ' when neither side was requested.
        Select Case udtStyleText.UStyle
            Case "19th Mid Gown 1"
                sImageName = udtImagePath.GuideSheets & "DARTS\DRESS\FRONT\NoDartsWaistDart.png"
                PlaceImageWithCaptionAbove(sImageName, "Front")
            Case Else
                ' Back codes 10 and 11 suppress the back image. The parameter is ByVal, so only
                ' this local copy changes and the caller's value does not.
                If (udtStyle.BDarts = 11 Or udtStyle.BDarts = 10) Then bBMakeDarts = False
                If bMakeDarts = True And bBMakeDarts = True Then
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\" & sFDart & sFDartLocation & sFDartType & ".png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\" & sBDart & sBDartLocation & sBDartType & ".png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                ElseIf bMakeDarts = True Then
                    sImageName = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\" & sFDart & sFDartLocation & sFDartType & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "Front")
                ElseIf bBMakeDarts = True Then
                    sImageName = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\" & sBDart & sBDartLocation & sBDartType & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "Back")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Draws a reinforcement diagram paired with a seam diagram for each side. Only the Halter and
    ''' Sundress variants and the generic branch (non-Strapless, ProgramFlag not 2) look at the
    ''' flags. Every other named style draws its fixed images regardless of them.
    ''' </summary>
    Friend Sub PrincessSeamsPics(bMakePrincess As Boolean, bBMakePrincess As Boolean)
        sGarment = GetGSGarmentTypeForUpperDarts()

        sFDart = Replace(udtStyleText.FDarts, " ", "")
        sBDart = Replace(udtStyleText.BDarts, " ", "")

        ' Panel styles and front code 10 share the "PanelStyleline" file name. This value matters
        ' only in the generic branch, because the named cases use fixed names.
        If udtStyleText.UStyle = "Panel" Or udtStyle.FDarts = 10 Or udtStyleText.UStyle = "Panel Shirt" Then sFDart = "PanelStyleline"
        Select Case udtStyleText.UStyle
            Case "Halter", "Sari Blouse Halter"
                If bMakePrincess Then
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\HalterPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")
                End If
                If bBMakePrincess Then
                    ' The divider is inserted whenever the back pair is drawn, even if the front
                    ' pair was skipped because bMakePrincess was False.
                    InsertImageDivider()
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceBStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\HalterPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")

                End If
            Case "Sundress", "Sari Blouse Sundress"
                If bMakePrincess Then
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\SundressPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")

                End If
                If bBMakePrincess Then
                    InsertImageDivider()
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceBStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\SundressPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")
                End If
            ' The strapless sari blouse gets a front/back seam pair with no reinforcement
            ' diagrams, whatever the flags are.
            Case "Sari Blouse Strapless"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\BandeauPrincessWaist.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\BandeauPrincessWaist.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

            ' Front and back pairs are both drawn, split by a divider, whatever the flags are.
            Case "15th Kirtle"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce15thKirtle.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\15thKirtle.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")
                InsertImageDivider()
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceB15thKirtle.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\15thKirtle.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")

            ' Only the front pair exists for this style.
            Case "16th Mid Gown"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce16thMidGown.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\16thMidGown.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")

            Case "16th Late Gown"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce16thLateGown.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\16thLateGown.png"
                ' Empty captions leave both images unlabelled.
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            ' This style draws only a back pair, and it uses the fixed SHEATH folder instead of
            ' sGarment.
            Case "17th Early Gown 2"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceB17thEarlyGown2.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\SHEATH\BACK\17thEarlyGown2.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")

            ' This style uses the fixed DRESS folder instead of sGarment, and the captions are
            ' blank.
            Case "17th Mid Gown"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce17thMidGown.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\DRESS\FRONT\17thMidGown.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")


            ' This style's back armscye princess pair complements the fixed front image
            ' UpperDartPics draws for the same style.
            Case "19th Mid Gown 1"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceBArmscyePrincess.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\DRESS\BACK\ArmscyePrincess.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            Case "19th Mid Gown 2"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce19thMidGown2.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\DRESS\FRONT\19thMidGown2.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")

            ' Front and back pairs come from the fixed SHEATH folder, split by a divider.
            Case "19th Late Gown"
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce19thLateGown.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\SHEATH\FRONT\19thLateGown.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")
                InsertImageDivider()
                sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceB19thLateGown.png"
                sImageName2 = udtImagePath.GuideSheets & "DARTS\SHEATH\BACK\19thLateGown.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")


            Case Else
                ' "Strapless" is tested here rather than as its own Case. It always draws both
                ' front and back pairs and ignores the flags.
                If udtStyleText.UStyle = "Strapless" Then
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\StraplessPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")

                    InsertImageDivider()
                    sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceBStraplessPrincess.png"
                    sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\StraplessPrincess.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")

                Else
                    ' When ProgramFlag is 2, one shoulder-princess front/back pair is drawn with
                    ' no reinforcement diagrams, and the flags are ignored.
                    If udtGlobal.ProgramFlag = 2 Then
                        sImageName1 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\ShoulderPrincess.png"
                        sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\ShoulderPrincess.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                    Else
                        If bMakePrincess Then
                            ' Both names come from sFDart: text "Shoulder Princess" gives
                            ' "ReinforceShoulderPrincess.png" and
                            ' "<garment>\FRONT\ShoulderPrincess.png", and a panel style gives
                            ' "ReinforcePanelStyleline.png".
                            sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce" & sFDart & ".png"
                            sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\" & sFDart & ".png"
                            ' For panel styles, one seam image serves both sides, so it is
                            ' captioned "Front/Back" and the reinforcement image gets no caption.
                            If udtStyle.FDarts = 10 Or udtStyleText.UStyle = "Panel" Or udtStyleText.UStyle = "Panel Shirt" Then
                                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "Front/Back")
                            Else
                                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Front")
                            End If
                        End If
                        If bBMakePrincess Then
                            InsertImageDivider()
                            ' Back reinforcement files use the "ReinforceB" prefix, which
                            ' separates them from front files with the same dart name.
                            sImageName1 = udtImagePath.GuideSheets & "DARTS\REINFORCE\ReinforceB" & sBDart & ".png"
                            sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\" & sBDart & ".png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Back")
                        End If
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shows center-front and center-back box pleat images. Pants, skirts and PMB06 use the skirt
    ''' set; dresses use the bodice set followed by the skirt set; all other garments use the bodice
    ''' set only. Within a set, both pleats give three images: front, back, and an uncaptioned
    ''' combined diagram. One pleat gives that pleat plus the combined diagram, both uncaptioned,
    ''' and no pleats gives nothing.
    ''' </summary>
    Friend Sub CenterPleatsPics()
        Dim sLowerDartsGarment As String = GetGSLowerDartsGarmentType()
        Dim sSkirtDirectory As String = ""

        Select Case giGarmentType
            Case gtPants, gtSkirt, gtPMB06
                sSkirtDirectory = "\DARTS\SKIRT\"
                ' And on Boolean fields evaluates both sides, and this branch needs both flags
                ' set. A single flag falls through to the ElseIf branches.
                If udtStyle.CFBoxPleat And udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CBPleat.png"
                    sImageName3 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                ElseIf udtStyle.CFBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                ElseIf udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CBPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If

            Case gtDress
                ' The dress bodice set is placed first. The skirt set follows directly below it
                ' with no divider.
                If udtStyle.CFBoxPleat And udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
                    sImageName3 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                ElseIf udtStyle.CFBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                ElseIf udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
                    ' The combined bodice diagram is stored under FRONT, and it is reused even
                    ' when only the back pleat is present.
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If
                sSkirtDirectory = "\DARTS\SKIRT\"
                If udtStyle.CFBoxPleat And udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CBPleat.png"
                    sImageName3 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                ElseIf udtStyle.CFBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                ElseIf udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & sSkirtDirectory & "CBPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & sSkirtDirectory & "CenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If

            ' Any other garment shows only the bodice pleat set.
            Case Else
                If udtStyle.CFBoxPleat And udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
                    sImageName3 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                ElseIf udtStyle.CFBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCFPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                ElseIf udtStyle.CbBoxPleat Then
                    sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
                    sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Lower-dart images sit directly in DARTS\&lt;garment&gt;\, with front and back told apart by
    ''' file name, not by subfolder. When both flags are set, the image depends on LStyle and
    ''' LWaist. When only one flag is set, one uncaptioned image is drawn. When neither is set,
    ''' nothing is drawn.
    ''' </summary>
    Friend Sub LowerDartPics(bMakeLowerDarts As Boolean, bBMakeLowerDarts As Boolean)
        sGarment = GetGSLowerDartsGarmentType()
        sImagePath = "DARTS\" & sGarment & "\"

        If bMakeLowerDarts And bBMakeLowerDarts Then
            Select Case udtStyleText.LStyle
                ' A style with no side seam uses one combined image instead of a front/back pair.
                Case "No Sideseam"
                    sImageName = udtImagePath.GuideSheets & sImagePath & "NoSideseamDarts.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Case Else
                    ' LWaist 5 uses one combined high-waist image. This check is made only when
                    ' both sides are requested, so single-side requests still get the ordinary
                    ' Front or Back image.
                    If udtStyle.LWaist = 5 Then
                        sImageName = udtImagePath.GuideSheets & sImagePath & "HighWaistDarts.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Else
                        sImageName1 = udtImagePath.GuideSheets & sImagePath & "FrontDarts.png"
                        sImageName2 = udtImagePath.GuideSheets & sImagePath & "BackDarts.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                    End If
            End Select

        ElseIf bMakeLowerDarts And Not bBMakeLowerDarts Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    ' The no-side-seam front-only and back-only cases have their own files,
                    ' separate from the combined NoSideseamDarts image.
                    sImageName = udtImagePath.GuideSheets & sImagePath & "NoSideseamFrontDarts.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Case Else
                    sImageName = udtImagePath.GuideSheets & sImagePath & "FrontDarts.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select
        ElseIf Not bMakeLowerDarts And bBMakeLowerDarts Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    sImageName = udtImagePath.GuideSheets & sImagePath & "NoSideseamBackDarts.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Case Else
                    sImageName = udtImagePath.GuideSheets & sImagePath & "BackDarts.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Dress skirt darts and pleats use FRONT and BACK subfolders under the lower-dart garment
    ''' folder. The divider is inserted first and unconditionally, which separates this section from
    ''' the bodice images even when nothing follows it.
    ''' </summary>
    Friend Sub DressLowerDartPics(bMakeLowerDarts As Boolean, bBMakeLowerDarts As Boolean)
        sGarment = GetGSLowerDartsGarmentType()
        sImagePath = "DARTS\" & sGarment & "\"
        InsertImageDivider()

        ' ULength 3 always gets an empire pair. It is the pleated version only when LStyle is
        ' "Pleated" and both flags are set; otherwise it is the darted version, drawn even when
        ' both flags are False.
        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyleText.LStyle
                    Case "Pleated"
                        If bMakeLowerDarts And bBMakeLowerDarts Then
                            sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\EmpirePleats.png"
                            sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\EmpirePleats.png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                        Else
                            sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\EmpireDarts.png"
                            sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\EmpireDarts.png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        End If
                    Case Else
                        sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\EmpireDarts.png"
                        sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\EmpireDarts.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                End Select
            Case Else
                If bMakeLowerDarts And bBMakeLowerDarts Then
                    ' With both sides requested, the pleat flags choose from four layouts: both
                    ' pleated gives the single FRONT\Pleats image, one pleated gives a mixed pair,
                    ' and none gives the plain dart pair.
                    If udtStyle.FWaistPleats And udtStyle.BWaistPleats Then
                        sImageName = udtImagePath.GuideSheets & sImagePath & "FRONT\Pleats.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ElseIf udtStyle.FWaistPleats And Not udtStyle.BWaistPleats Then
                        sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\Pleats.png"
                        sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\BackDarts.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                    ElseIf Not udtStyle.FWaistPleats And udtStyle.BWaistPleats Then
                        sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\FrontDarts.png"
                        sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\Pleats.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                    Else
                        sImageName1 = udtImagePath.GuideSheets & sImagePath & "FRONT\FrontDarts.png"
                        sImageName2 = udtImagePath.GuideSheets & sImagePath & "BACK\BackDarts.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                    End If
                ElseIf bMakeLowerDarts And Not bBMakeLowerDarts Then
                    ' A single requested side shows pleats or darts for that side only, with no
                    ' caption.
                    If udtStyle.FWaistPleats Then
                        sImageName = udtImagePath.GuideSheets & sImagePath & "FRONT\Pleats.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Else
                        sImageName = udtImagePath.GuideSheets & sImagePath & "FRONT\FrontDarts.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    End If
                ElseIf Not bMakeLowerDarts And bBMakeLowerDarts Then
                    If udtStyle.BWaistPleats Then
                        sImageName = udtImagePath.GuideSheets & sImagePath & "BACK\Pleats.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Else
                        sImageName = udtImagePath.GuideSheets & sImagePath & "BACK\BackDarts.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    End If
                End If
        End Select

    End Sub

End Module
