''' <summary>
''' Builds the neckline section of a guide sheet by choosing image files for staystitching,
''' interfacing, facing construction, trimming and finishing, and placing them in rows in the order
''' of the calls. NecklinePics dispatches on the style text, the front neckline code and the back
''' closure code to the specialised routines, or walks the standard facing sequence itself;
''' StyleNecklinePics handles named bodice styles by adding a style word to each file name. The
''' routines share the module-level name parts and path fields, filling the parts they read from the
''' GS getters or fixed literals before concatenating them under udtImagePath.GuideSheets. Output
''' order is exactly the order of the Place and InsertImageDivider calls, so moving a call moves
''' that image on the sheet.
''' </summary>
Module modGSNecklineImages
    'USE FOR Guide Sheets
    Private sImageName As String = ""
    ''' <summary>
    ''' sImageName1 to sImageName3 are the left-to-right slots of a two- or three-image row; a
    ''' two-image call reads only the first two, so a third slot left over from an earlier row is
    ''' not read.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    '
    Private sFStyle As String = ""
    Private sBStyle As String = ""
    ''' <summary>
    ''' Closure abbreviations from the GS getters; branches compare them with "SNG", "ZIP", "SIDE"
    ''' and "NC", and each abbreviation appears twice in a path, once as the folder and once as the
    ''' file-name prefix, as in FRONT\ZIP\ZIP….
    ''' </summary>
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    ''' <summary>
    ''' Neck abbreviations used for facing, trim and finish files; style branches may override or
    ''' clear them, and a cleared part simply drops out of the concatenated name.
    ''' </summary>
    Private sFNeck As String = ""
    Private sBNeck As String = ""
    ''' <summary>
    ''' Hem shape parts used at the end of INT names and to pick the FacingHem image that covers the
    ''' hem of a single-piece facing.
    ''' </summary>
    Private sFHemShape As String = ""
    Private sBHemShape As String = ""
    ''' <summary>
    ''' Neck names used only for INT files, so interfacing and facing images can name different
    ''' necks; for example Strapped sets the INT neck to Scoop while sFNeck keeps the getter value.
    ''' </summary>
    Private sFNeckINT As String = ""
    Private sBNeckINT As String = ""

    'Order of importance for neckline images
    '** Need to show front and back neckline construction
    '1 - Staystitching on armhole and traditional neck edge line
    '2 - Need to determine if garment neckline or the collar is of chief importance
    '  - Need to Cut the garment pieces - need to show setup for cutting facing pieces
    '  - Determine closure type, need to attach, then show progression to closure

    'CALLS LOCAL METHODS
    ' KnitFacingNecklinePics
    ' CowlNecklinePics
    ' CutOnCollarNecklinePics
    ' LapelNeckPics
    ' StraplessFacingPics
    ' BackOverlapFacingPics
    ' BackGussetFacingPics
    ' BandNecklinePics

    '-----------------------
    Friend Sub NecklinePics()    'Calls PlaceImagesWithoutCaptions
        'Put all necklines images here because the image could be different for each style or collar.
        'The same image is used for all lengths

        'FACING NECKLINES
        'Strapless styles facing functions go here and only here
        Select Case udtStyleText.UStyle
            ' Strapless styles are handled first and leave through Exit Sub, so the neckline-code
            ' dispatch below never runs for them, even when their front neckline code would match
            ' a case.
            Case Is = "Strapless", "Sari Blouse Strapless"
                Call StraplessFacingPics()
                Exit Sub
        End Select


        'STANDARD BODICE NECKLINES
        Select Case udtStyle.FNeckline
            'Cut On Collar
            Case 34, 35, 42
                ' Front neckline codes 34, 35 and 42 go to the cut-on collar routine, 11 to the
                ' lapel routine and 12 or 14 to the band routine; each routine places its whole
                ' sequence, and nothing else runs afterwards because the remaining code sits
                ' inside Case Else.
                Call CutOnCollarNecklinePics()

            'Lapel rever only tailored neckline
            Case 11
                Call LapelNeckPics()

            'BIAS BAND NECKLINEs
            Case 12, 14
                Call BandNecklinePics()

            ' All other front necklines take a facing path. Back closure code 4 hands over to the
            ' overlap routine and code 2 to the gusset routine, both of which use fixed back
            ' images; any other back closure builds front and back here.
            Case Else
                'Begin BACK classification.
                If udtStyle.BClosure = 4 Then
                    Call BackOverlapFacingPics()

                ElseIf udtStyle.BClosure = 2 Then
                    'GUSSET back
                    Call BackGussetFacingPics()

                Else
                    '<<<<<<<<<<<<<<<< GET PROPER INT INFORMATION >>>>>>>>>>>>>>>>>
                    sFClosure = GetGSFrontClosureAbbr()
                    ' All eight name parts are refreshed before any path is built, because the
                    ' module fields may still hold values left by whichever routine ran last.
                    sBClosure = GetGSBackClosureAbbr()
                    sFNeck = GetGSFNeckAbbr()
                    sBNeck = GetGSBNeckAbbr()
                    sFHemShape = GetGSFHemShape()
                    sBHemShape = GetGSBHemShape()

                    'For LINEN LINED STYLE - KeyHole
                    sFNeckINT = GetGSFNeckINTAbbr()
                    sBNeckINT = GetGSBNeckINTAbbr()

                    'Robe
                    If udtStyleText.UStyle = "Robe" Then
                        ' A robe forces a single-piece front with a fixed Robe neck and Hem shape,
                        ' so the front INT path becomes NECKLINES\INT\FRONT\SNG\SNGRobeHemINT.png
                        ' whatever the getters returned, while the back parts keep their getter
                        ' values.
                        sFNeck = "Robe"
                        sFNeckINT = "Robe"
                        sFClosure = "SNG"
                        sFHemShape = "Hem"
                    End If

                    ' Staystitching is placed only for collar styles 0 and 28; any other collar
                    ' style goes straight to the interfacing images.
                    If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 28 Then
                        Call PlaceStaystitching()
                    End If

                    Select Case udtStyle.FNeckline
                        ' Front neckline 60 places the front and back INT pair and then the
                        ' make-facing image on its own row, with no divider, so the facing-pieces
                        ' row below follows directly.
                        Case 60
                            'Keyhole
                            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeckINT & sFHemShape & "INT.png"
                            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBNeckINT & sBHemShape & "INT.png"
                            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                            sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
                            Call PlaceImageWithCaptionAbove(sImageName, "")

                        Case Else
                            Select Case udtStyle.HemShape
                                ' Hem shape 100 adds a third INT image from a fixed round-side
                                ' file, then a divider and a second make-facing row captioned
                                ' Shoulder and Hem; both make-facing files come from the front
                                ' closure folder.
                                Case 100
                                    'Round side hem - places 2 sets of INT pieces
                                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeckINT & sFHemShape & "INT.png"
                                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBNeckINT & sBHemShape & "INT.png"
                                    sImageName3 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\NC\NCRoundSideINT.png"
                                    Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "Hem")

                                    Call InsertImageDivider()

                                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
                                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "MakeRoundSideFacing.png"
                                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Shoulder", "Hem")

                                Case Else
                                    ' For every other hem shape the front INT, back INT and front
                                    ' make-facing images share one three-image row with no third
                                    ' caption.
                                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeckINT & sFHemShape & "INT.png"
                                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBNeckINT & sBHemShape & "INT.png"
                                    sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
                                    Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

                            End Select

                            ' This divider follows either hem branch; the keyhole case never
                            ' reaches it.
                            Call InsertImageDivider()

                    End Select

                    '--------------------------------------------------------------------
                    'Facing pieces to be cut
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
                    ' Facing pieces are named from sFNeck and sBNeck rather than the INT names;
                    ' for a ZIP front with a Jewel neck the front file is
                    ' NECKLINES\FRONT\ZIP\ZIPJewelFacing.png.
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Facing.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                    '------------------------------------------------------------------

                    Call InsertImageDivider()

                    'Need to check if we need to have a hem facing here.
                    'Most styles do not use any sort of hem facing with the facing pieces
                    Select Case udtStyle.HemlineTreatment
                        ' A hem facing is considered only for hemline treatments 0 and 6, and only
                        ' outside jumpsuits, Bodysuit, Jeans and waistband peplums; when all those
                        ' tests pass, at least one side must still be SNG.
                        Case 0, 6
                            If giGarmentType <> gtJumpsuit And udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Jeans" And udtStyleText.PeplumStyle <> "Waistband" Then
                                ' When both sides are SNG the back hem shape decides the file;
                                ' with a ZIP front and SNG back the back shape is also used, and
                                ' with an SNG front and ZIP back the front shape is used.
                                If sFClosure = "SNG" Or sBClosure = "SNG" Then

                                    'SNG
                                    'Need to add small hemline facing to the top to allow for covering the hem.
                                    If sBClosure = "SNG" Then
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sBHemShape & "FacingHem.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "")
                                    Else
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "")
                                    End If

                                    ' The divider is added only when a hem-facing image was
                                    ' placed, so styles without one get no empty band here.
                                    Call InsertImageDivider()

                                End If
                            End If

                    End Select

                    'Default settings for closure
                    'May not use same closure for front and back
                    If sFClosure = "ZIP" And sBClosure = "ZIP" Then
                        ' Both sides zipped: a trim row of front, back and understitch images, a
                        ' divider, then both finished necklines side by side.
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "FacingTrim.png"
                        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                        Call InsertImageDivider()

                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"

                        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                    ElseIf sFClosure = "ZIP" Then
                        ' Front zipped with an unzipped back always starts with the same trim and
                        ' understitch row; what follows depends on the back neckline and back
                        ' closure codes.
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "FacingTrim.png"
                        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                        Call InsertImageDivider()

                        Select Case udtStyle.BNeckline
                            ' For back necklines in this list, back closure codes 0 and 1 show
                            ' both finished sides; any other back closure code shows only the
                            ' front finish, as the back is the underlapping piece.
                            Case 7, 14, 20, 21, 23, 24, 25, 27, 31, 32, 33, 37, 41, 42
                                Select Case udtStyle.BClosure
                                    Case 0, 1
                                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                                    Case Else
                                        'Back is underlapping piece with shoulder closure
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "Front")

                                End Select

                            ' Back necklines outside the list show only the front finish.
                            Case Else
                                'SNG or CNB
                                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                Call PlaceImageWithCaptionAbove(sImageName, "Front")

                        End Select

                    ElseIf sBClosure = "ZIP" Then
                        ' Back zipped with an unzipped front places the same trim row, then picks
                        ' finishes from the front neckline code and the overall closure code.
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "FacingTrim.png"
                        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
                        Call InsertImageDivider()

                        Select Case udtStyle.FNeckline
                            ' For front necklines in this list, overall closure codes 0 and 2 show
                            ' both finishes; any other code, and any front neckline outside the
                            ' list, shows only the back finish.
                            Case 9, 10, 18, 45, 46, 50, 51, 56, 59

                                Select Case udtStyle.UClosure
                                    Case 0, 2
                                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

                                    Case Else
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "Back")

                                End Select

                            Case Else
                                sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                Call PlaceImageWithCaptionAbove(sImageName, "Back")

                        End Select

                    Else
                        'SIDE OPENING
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
                        ' Reached for any pair in which neither side is ZIP, including SNG or NC
                        ' on either side; only the trim row is common, and the two Selects below
                        ' decide the finish images between them.
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "FacingTrim.png"
                        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

                        'Need to hide the front facing when the back is trimmed back without an understitch
                        Select Case udtStyle.FNeckline
                            ' Only front necklines in this list place anything in this first
                            ' Select; for any other front neckline the second Select alone
                            ' decides.
                            Case 9, 10, 18, 45, 46, 50, 51, 56, 59
                                Select Case udtStyle.BNeckline
                                    ' With both necklines in their lists the SNG tests choose; for
                                    ' example a SIDE front with an SNG back shows only the front
                                    ' finish, and two SNG sides show nothing.
                                    Case 7, 14, 20, 21, 23, 24, 25, 27, 31, 32, 33, 37, 41, 42
                                        'SIDE
                                        'Check every piece
                                        If sFClosure = "SNG" And sBClosure = "SNG" Then

                                        ElseIf sFClosure = "SNG" And sBClosure <> "SNG" Then
                                            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                            Call PlaceImageWithCaptionAbove(sImageName, "Back")

                                        ElseIf sFClosure <> "SNG" And sBClosure = "SNG" Then
                                            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                            Call PlaceImageWithCaptionAbove(sImageName, "Front")

                                        Else
                                            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                                        End If

                                    ' A listed front neckline paired with an unlisted back
                                    ' neckline shows the front finish alone.
                                    Case Else
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "Front")

                                End Select

                        End Select

                        ' This second Select fills the case the first one leaves open: a listed
                        ' back neckline with an unlisted front neckline gets the back finish,
                        ' while a listed pair shows nothing here, so no back finish is placed
                        ' twice.
                        Select Case udtStyle.BNeckline
                            Case 7, 14, 20, 21, 23, 24, 25, 27, 31, 32, 33, 37, 41, 42
                                Select Case udtStyle.FNeckline
                                    Case 9, 10, 18, 45, 46, 50, 51, 56, 59
                                        'Show none here
                                    Case Else
                                        'Display for all necklines using this finish
                                        'If a back finish is used to cover the back opening, so is the front finish needed to cover the front opening
                                        sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBNeck & "Finish.png"
                                        Call PlaceImageWithCaptionAbove(sImageName, "Back")
                                End Select

                            ' These back necklines, and any code in neither list (there is no Case
                            ' Else), add no finish image.
                            Case 22, 26, 28, 29, 30, 34, 35, 36, 38, 39, 40
                                'Show no images

                        End Select

                    End If



                    'FINISHED PIECE
                    Select Case udtStyle.FNeckline
                        ' Keyhole necklines always end with the fixed tunic finish from the NC
                        ' front folder, after whatever closure images were placed.
                        Case 60
                            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCTunicFinish.png"
                            Call PlaceImageWithCaptionAbove(sImageName, "")

                    End Select


                    'FINISHED PIECE
                    Select Case udtStyle.BNeckline
                        ' Back necklines 28 to 30 end with an NC finish named from sBNeck, so a
                        ' back neck abbreviation X gives NECKLINES\BACK\NC\NCXFinish.png
                        ' regardless of the real back closure.
                        Case 28, 29, 30
                            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NC" & sBNeck & "Finish.png"
                            Call PlaceImageWithCaptionAbove(sImageName, "")

                    End Select

                End If
            'BODICE GARMENT NECKLINES
        End Select
    End Sub


    'USE FOR Guide Sheets
    '-----------------------
    Friend Sub StyleNecklinePics()    'Calls PlaceImagesWIthoutCaptions
        'Put all necklines images here because the image could be different for each style or collar.
        'This section has been completed to the degree of the styles that have been created so far.
        '-----------------------------------------------

        sFStyle = Replace(udtStyleText.UStyle, " ", "")
        ' Both style words start as the style text with spaces removed, so "Off Shoulder" becomes
        ' "OffShoulder"; without the Select below "Sari Blouse Halter" would become
        ' "SariBlouseHalter" and look for files of its own.
        sBStyle = Replace(udtStyleText.UStyle, " ", "")

        Select Case udtStyleText.UStyle
            ' Each sari or kaftan variant is mapped onto its base style word so it reuses the base
            ' style's images.
            Case Is = "Sari Blouse Halter"
                sFStyle = "Halter"
                sBStyle = "Halter"

            Case Is = "Sari Blouse Sundress"
                sFStyle = "Sundress"
                sBStyle = "Sundress"

            Case Is = "Sari Blouse Strapless"
                sFStyle = "Strapless"
                sBStyle = "Strapless"

            Case Is = "Sari Blouse Off Shoulder"
                sFStyle = "OffShoulder"
                sBStyle = "OffShoulder"

            Case Is = "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                sFStyle = "OneShoulder"
                sBStyle = "OneShoulder"

        End Select

        ' The getters run after the style-word mapping, and the Select that follows overrides
        ' parts by the original style text, which is why it lists both the base and the sari or
        ' kaftan names.
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        sFNeck = GetGSFNeckAbbr()
        sBNeck = GetGSBNeckAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        'For LINEN LINED STYLE - KeyHole
        sFNeckINT = GetGSFNeckINTAbbr()
        sBNeckINT = GetGSBNeckINTAbbr()

        'Handle all the changes for string variable names with this Select case
        Select Case udtStyleText.UStyle
            ' Criss Cross clears the back style word so back files are named by the Jewel neck
            ' alone; the front neck becomes NoDart when front dart code is 0 and Dart for any
            ' other code.
            Case "Criss Cross"
                sBStyle = ""
                'Handle back with Front Darts
                Select Case udtStyle.FDarts
                    Case 0
                        sFNeck = "NoDart"
                        sFNeckINT = "NoDart"
                        sBNeck = "Jewel"
                        sBNeckINT = "Jewel"
                    Case Else
                        sFNeckINT = "Dart"
                        sFNeck = "Dart"
                        sBNeck = "Jewel"
                        sBNeckINT = "Jewel"
                End Select

            ' Halters use fixed StraightVee front and Straight back necks; a SIDE front forces a
            ' SIDE back so both halves read from SIDE folders.
            Case "Halter", "Sari Blouse Halter"
                sFNeckINT = "StraightVee"
                sBNeckINT = "Straight"
                sFNeck = "StraightVee"
                sBNeck = "Straight"

                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"    'Back align on SIDE
                End If

            ' Off-shoulder styles keep their getter necks and only align the back closure with a
            ' SIDE front.
            Case "Off Shoulder", "Sari Blouse Off Shoulder"
                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"
                End If

            Case "One Shoulder", "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                ' Program flag 5 forces the front to NC before the SIDE test, so with that flag
                ' the back is never switched to SIDE; all neck parts are cleared, leaving names of
                ' closure, style word and hem shape.
                If udtGlobal.ProgramFlag = 5 Then
                    sFClosure = "NC"
                End If
                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"
                End If
                sFNeck = ""
                sBNeck = ""
                sFNeckINT = ""
                sBNeckINT = ""

            ' With gbComboFacing set these styles switch to the Combination style word and clear
            ' the neck parts; without it they keep their stripped style names and getter necks.
            Case "Sleeveless", "Jumper", "Tank"
                'COMBINATION UNFACED ALTA VEE AND SPAGHETTI STRAP COMBINATION necklines
                If gbComboFacing Then
                    sFStyle = "Combination"
                    sBStyle = "Combination"
                    If sFClosure = "SIDE" Then
                        sBClosure = "SIDE"
                    End If
                    sFNeck = ""
                    sBNeck = ""
                    sFNeckINT = ""
                    sBNeckINT = ""
                End If


            ' Strapped changes only the INT necks to Scoop; facing and finish files still use the
            ' getter necks.
            Case "Strapped"
                sFNeckINT = "Scoop"
                sBNeckINT = "Scoop"

                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"
                End If

            ' Infant sundresses get a Straight front; every sundress gets a Straight back,
            ' matching the comment that the back is straight when the front is a VV.
            Case "Sundress", "Sari Blouse Sundress"
                If giGarmentType = gtInfants Then
                    sFNeckINT = "Straight"
                    sFNeck = "Straight"
                End If

                'This part of the INT is a pure STRAIGHT FOR BACK when the front is a VV
                sBNeckINT = "Straight"
                sBNeck = "Straight"

                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"  'Back align on SIDE
                End If

            ' Tie Front clears the front neck, back style word, front INT neck and both hem
            ' shapes, but keeps the back neck and back INT neck from the getters.
            Case "Tie Front"
                sFNeck = ""
                sBStyle = ""
                sFNeckINT = ""
                sFHemShape = ""
                sBHemShape = ""

            ' Tie Top clears all four neck parts and aligns a SIDE back with a SIDE front, like
            ' the halter.
            Case "Tie Top"
                sFNeck = ""
                sBNeck = ""
                sFNeckINT = ""
                sBNeckINT = ""
                If sFClosure = "SIDE" Then
                    sBClosure = "SIDE"  'Back align on SIDE
                End If

        End Select

        ' Only collar style 0 gets staystitching here, whereas NecklinePics also staystitches for
        ' collar style 28.
        If udtStyle.CollarStyle = 0 Then
            Call PlaceStaystitching()
        End If


        '2 - Needed for all facings as they are front or back specific
        Select Case sFStyle
            ' Halter, Sundress and Strapped build the same three-image row of front INT, back INT
            ' and front make-facing that the default case builds.
            Case "Halter", "Sundress", "Strapped"
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeckINT & sFHemShape & "INT.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeckINT & sBHemShape & "INT.png"
                sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFStyle & sFNeck & "Facing.png"
                Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

            ' One-shoulder styles place no back INT; the front INT and front make-facing share a
            ' two-image row with blank captions.
            Case "OneShoulder"
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeckINT & sFHemShape & "INT.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFStyle & sFNeck & "Facing.png"
                'Behaves as 1 SNG type piece for FRONT, so use empty captions
                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            Case Else
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeckINT & sFHemShape & "INT.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeckINT & sBHemShape & "INT.png"
                sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFStyle & sFNeck & "Facing.png"
                Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
        End Select


        'STRAPS
        Select Case udtStyle.FNeckline
            ' Front neckline 22 adds a straps image for every style except sundresses; the file is
            ' named from sFNeck after the style overrides, so a halter would look for
            ' StraightVeeStraps.png.
            Case 22
                Select Case udtStyleText.UStyle
                    Case "Sundress", "Sari Blouse Sundress"

                    Case Else
                        Call InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "GENERAL\" & sFNeck & "Straps.png"
                        Call PlaceImageWithCaptionAbove(sImageName, "")

                End Select

        End Select


        'Display of Neckline Facing pieces to be cut
        Call InsertImageDivider()

        ' Facing pieces carry the style word between closure and neck; for Criss Cross the empty
        ' back style and Jewel neck give a back file ending in JewelFacing.png under the back
        ' closure folder.
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "Facing.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "Facing.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        'Need to check if we need to have a hem facing here.
        'Most styles do not use any sort of hem facing with the facing pieces
        If sFClosure = "SNG" Or sBClosure = "SNG" Then
            'SNG
            'Need to add small hemline facing to the top to allow for covering the hem.
            If sBClosure = "SNG" Then
                ' Unlike NecklinePics there is no hemline-treatment filter here: any SNG side adds
                ' a hem facing, with the back hem shape winning when the back is SNG.
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sBHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            Else
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            End If

            Call InsertImageDivider()

        End If

        '1 - Still need to check closure types of both front and back
        If sFClosure = "ZIP" And sBClosure = "ZIP" Then
            ' Both sides zipped: trim and understitch row, divider, both finished sides, then any
            ' off-shoulder and combination extras.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "Finish.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "Finish.png"

            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")


            'OFF SHOULDER ONLY
            Select Case sFStyle
                ' Sari off-shoulder styles arrive here as "OffShoulder" because the style word was
                ' mapped earlier, so both share the same shoulder facing finish.
                Case "OffShoulder", "SariBlouseOffShoulder"
                    Call InsertImageDivider()
                    sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFStyle & "FacingFinish.png"
                    Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")

            End Select

            ' Combination facings add a shared shoulder finish image after the closure images.
            If gbComboFacing Then
                'NECKLINE STYLES======================================================================
                Call InsertImageDivider()

                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\CombinationShoulderFacingFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")

            End If

        ElseIf sFClosure = "ZIP" Or sFClosure = "SIDE" Then
            'FRONTONLY
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "FacingTrim.png"
            ' This branch takes a ZIP front with any unzipped back, and also a SIDE front with any
            ' back, ZIP included, because it is tested before the back-only branch.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

            'OFF SHOULDER ONLY
            Select Case sFStyle
                Case "OffShoulder", "SariBlouseOffShoulder"
                    'Place finished front together with the shoulder facing finish
                    Call InsertImageDivider()
                    ' Off-shoulder pairs the front finish with the shoulder finish, captioned with
                    ' the closure abbreviation, then jumps past the standalone front finish so the
                    ' front finish is not placed twice.
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "Finish.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFStyle & "FacingFinish.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, sFClosure, "Shoulder")
                    GoTo SkipoVER
            End Select
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Front")
' Both the off-shoulder jump and the plain front finish rejoin here for the combination shoulder
' finish.
SkipoVER:
            If gbComboFacing Then
                'NECKLINE STYLES======================================================================
                Call InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\CombinationShoulderFacingFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")
            End If

        ElseIf sBClosure = "ZIP" Then
            'BACKONLY
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "FacingTrim.png"
            ' Back zipped with a front that is neither ZIP nor SIDE; the finish shown is the back
            ' one.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

            'OFF SHOULDER ONLY
            Select Case sFStyle
                Case "OffShoulder", "SariBlouseOffShoulder"
                    Call InsertImageDivider()

                    ' Mirrors the front-only off-shoulder case: the back finish and the shoulder
                    ' finish share a row, and the jump skips the standalone back finish.
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "Finish.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFStyle & "FacingFinish.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back", "Shoulder")

                    GoTo SkipThis
            End Select
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Back")
' Rejoin point for the combination shoulder finish after either back-finish path.
SkipThis:
            If gbComboFacing Then
                'NECKLINE STYLES======================================================================
                Call InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\CombinationShoulderFacingFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")
            End If
        Else
            'NO CLOSURE
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFNeck & "FacingTrim.png"
            ' No ZIP on either side and no SIDE front: only the trim row is placed, and the
            ' combination finish comes before the off-shoulder finish, the reverse of the other
            ' branches.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

            If gbComboFacing Then
                'NECKLINE STYLES======================================================================
                Call InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\CombinationShoulderFacingFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")

            End If

            'OFF SHOULDER ONLY
            Select Case sFStyle
                ' Off-shoulder styles still get the shoulder facing finish when neither side has
                ' an opening.
                Case "OffShoulder", "SariBlouseOffShoulder"
                    Call InsertImageDivider()
                    sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFStyle & "FacingFinish.png"
                    Call PlaceImageWithCaptionAbove(sImageName, "Shoulder")
            End Select

        End If
    End Sub


    '-----------------------
    Friend Sub KnitFacingNecklinePics()    'Calls PlaceImagesWIthoutCaptions
        'Put all necklines images here because the image could be different for each style or collar.
        'KEYHOLE OR KEYHOLE DRESS NO SHOULDER CLOSURES
        '-----------------------------------------------

        sFStyle = Replace(udtStyleText.UStyle, " ", "")
        ' The style word doubles as the neck name for knit facings, so no neck abbreviations are
        ' read and front and back share one style word.
        sBStyle = sFStyle

        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        sFNeckINT = ""
        sFNeckINT = ""

        ' Staystitching follows the same collar styles 0 and 28 as NecklinePics.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 28 Then
            Call PlaceStaystitching()
        End If

        '2 - Needed for all facings as they are front or back specific
        'So far both front and back INTs can use the same image for all necks on KNT
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & sFHemShape & "INT.png"
        ' INT names omit any neck part, closure then style word then hem shape, so every neckline
        ' of a knit style shares one INT image per side.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBStyle & sBHemShape & "INT.png"
        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFStyle & "Facing.png"
        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

        Call InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "Facing.png"
        ' The back facing is named with sFStyle, which equals sBStyle here, so it matches the
        ' other back files.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sFStyle & "Facing.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        'Need to check if we need to have a hem facing here.
        'Most styles do not use any sort of hem facing with the facing pieces
        If sFClosure = "SNG" Or sBClosure = "SNG" Then
            ' Back SNG decides the hem shape when both sides are SNG; the divider only appears if
            ' a hem facing was placed.
            If sBClosure = "SNG" Then
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sBHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            Else
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            End If
            Call InsertImageDivider()
        End If

        ' Both zipped: trim and understitch row, divider, then both finishes.
        If sFClosure = "ZIP" And sBClosure = "ZIP" Then
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "Finish.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "Finish.png"

            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

        ElseIf sFClosure = "ZIP" Then
            'FRONTONLY
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "FacingTrim.png"
            ' Front zipped only: after the trim row only the front finish is shown.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "Finish.png"

            Call PlaceImageWithCaptionAbove(sImageName, "Front")

        ElseIf sBClosure = "ZIP" Then
            'BACKONLY
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "FacingTrim.png"
            ' Back zipped only: after the trim row only the back finish is shown.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Back")
        Else
            'NO CLOSURE
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "FacingTrim.png"
            ' With no ZIP on either side the trim row is followed directly, without a divider, by
            ' the front finish.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & sBStyle & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFStyle & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Front")
        End If
    End Sub


    Friend Sub BandNecklinePics()    'Calls PlaceImagesWIthoutCaptions
        'NOTE:  there are front and back necklines which makeup two types of constructions:
        '1 - joined at the shoulder or CF (if the same closure)
        '2 - identical with one opening making the join at the CB
        '    differing closures require different constructions
        'Images required:
        '1 - front facing if a shoulder or CF closure is present
        '2 - back facing if a shoulder closure is present
        '3 - front facing to create the tube for the collar.
        sFClosure = GetGSFrontClosureAbbr()
        ' Band necklines read every abbreviation but place no finish image; the sequence ends at
        ' trim and understitch.
        sBClosure = GetGSBackClosureAbbr()
        sFNeck = GetGSFNeckAbbr()
        sBNeck = GetGSBNeckAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        '****************
        'STAYSTICH Collars
        Call PlaceStaystitching()

        ' Staystitching is unconditional for bands; the centre-back neck image is named from the
        ' front neck abbreviation.
        sImageName1 = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFNeck & "CBNeck.png"
        ' SNG and ZIP backs get the ZIP shoulder centre-back seam image; every other back closure
        ' gets the NC one.
        Select Case sBClosure
            Case "SNG", "ZIP"
                'Need to stitch the center back seam together when the closure is not CB.
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & "ZIPShouldersCBSeam.png"
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\SHOULDER\NCShouldersCBSeam.png"
        End Select

        'no captions
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
        Call InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & sFHemShape & "INT.png"
        ' The second INT image uses the back closure prefix, back neck and back hem shape in the
        ' file name.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sBClosure & sBNeck & sBHemShape & "INT.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        'no captions
        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
        ' The front make-facing image sits alone on its row with no caption.
        Call PlaceImageWithCaptionAbove(sImageName, "")

        Call InsertImageDivider()

        '1 - Common Facing to all images
        If sFClosure = "SNG" Then
            ' A single-piece front pairs its facing with the hem facing for the front hem shape;
            ' ZIP and other fronts show the facing alone.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
            Call InsertImageDivider()
        Else
            'Zip or FS closure
            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
            ' Every non-SNG front takes this single-image facing row.
            Call PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()
        End If

        'Needed for both cases
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
        ' Both front-closure branches end with the same front trim and understitch pair.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"

        'No captions
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub


    Friend Sub CowlNecklinePics()    'Calls PlaceImagesWIthoutCaptions
        'ONLY BACK
        sBClosure = GetGSBackClosureAbbr()
        ' Cowl images depend on the back closure only; no front closure or neck abbreviation is
        ' read, and no dividers are placed.
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        sFNeckINT = GetGSFNeckINTAbbr()
        sBNeckINT = GetGSBNeckINTAbbr()

        '****************
        'STAYSTICH - Jewel
        '****************
        Select Case udtStyle.BClosure
            ' Staystitching is chosen by the back closure code, 0 for the NC file and any other
            ' code for the ZIP file, not by the back closure abbreviation.
            Case 0
                'NO CLOSURE
                sImageName = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\NC\NCJewelStaystitch.png"
            Case Else
                'ZIP
                sImageName = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\ZIP\ZIPJewelStaystitch.png"
        End Select

        Call PlaceImageWithCaptionAbove(sImageName, "")

        'Placing Neck Images
        If sBClosure = "SNG" Then
            'COWL FACING PICS
            sImageName = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\SNG\" & sBClosure & "Cowl" & sBHemShape & "INT.png"
            ' A single-piece back gets its INT on its own row, then the cowl facing paired with
            ' the hem facing for the back hem shape.
            Call PlaceImageWithCaptionAbove(sImageName, "")

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\BACK\SNG\" & sBClosure & "CowlFacing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sBHemShape & "FacingHem.png"

            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        Else
            'ZIP, NC or SIDE
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & "Cowl" & sBHemShape & "INT.png"
            ' ZIP, NC or SIDE backs show the INT and cowl facing together on one row, with no hem
            ' facing.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CowlFacing.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
        End If

        ' Every back closure gets the cowl trim and understitch pair.
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CowlFacingTrim.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        If sBClosure = "ZIP" Then
            ' Only a zipped back adds a back finish image.
            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CowlFinish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "")

        End If

        Select Case udtStyle.FNeckline
            ' Front neckline 33 ends with the pleated cowl finish; every other front neckline ends
            ' with the open cowl finish.
            Case 33
                'Pleated Cowl Front finish
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCPleatedCowlFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")

            Case Else
                'Open Cowl Front finish
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCCowlFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")

        End Select

    End Sub


    Friend Sub CutOnCollarNecklinePics()    'Calls PlaceImagesWIthoutCaptions
        'no facing
        '1 - Determine closure of front and back - refer to BandNecklinePics
        sFClosure = GetGSFrontClosureAbbr()
        ' Cut-on collars use no separate back neck facing; the back facing is the CutOn file in
        ' the back closure folder.
        sBClosure = GetGSBackClosureAbbr()
        sFNeck = GetGSFNeckAbbr()
        sBNeck = GetGSBNeckAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        '****************
        'STAYSTICH Collars
        'PlaceStaystitching() returns the Neckline Staystitching of the garment regardless of the seam type.
        '****************
        Call PlaceStaystitching()

        '1 - Needs to know if collar or facing should be matched.
        Select Case sBClosure
            ' SNG and ZIP backs show the ZIP shoulder seam image alone; any other back closure
            ' shows the front-neck centre-back image beside the NC shoulder seam.
            Case "SNG", "ZIP"
                'May need to bias match the shoulders because the collar gets folded over at this edge first
                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\ZIPShouldersCBSeam.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")

            Case Else
                'Stitch the center back.
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFNeck & "CBNeck.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\SHOULDER\NCShouldersCBSeam.png"

                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        End Select

        Call InsertImageDivider()

        'INTERFACINGS
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & sFHemShape & "INT.png"
        ' Front and back interfacing are captioned and built from closure, neck and hem shape for
        ' each side.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & sBNeck & sBHemShape & "INT.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

        Call InsertImageDivider()

        Select Case sBClosure
            ' SNG and ZIP backs start with the back make-cut-on-facing image; any SNG side then
            ' adds the hem facing, always named from the front hem shape.
            Case "SNG", "ZIP"
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\BACK\" & sBClosure & "\" & sBClosure & "MakeCutOnFacing.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")

                Call InsertImageDivider()

                If sFClosure = "SNG" Or sBClosure = "SNG" Then
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacing.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")    '2 - Pairs of Images WITH CAPTION

                    Call InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                    Call PlaceImageWithCaptionAbove(sImageName, "")

                Else
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacing.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")    '2 - Pairs of Images WITH CAPTION

                    Call InsertImageDivider()

                End If

            Case Else
                ' Other backs start with the front make-facing image; an SNG front pairs its
                ' facing with the hem facing, otherwise front and cut-on back facings share a row.
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
                Call InsertImageDivider()

                If sFClosure = "SNG" Then
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")    '2 - Pairs of Images
                Else
                    'ZIP, NC, FS
                    sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
                    sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacing.png"
                    Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")    '2 - Pairs of Images WITH CAPTION

                End If

                Call InsertImageDivider()

        End Select

        '2 - Zippers only
        If sFClosure = "ZIP" And sBClosure = "ZIP" Then

            ' Both zipped: trim row, divider, then understitch beside the front finish; no back
            ' finish is shown.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacingTrim.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")   '2 - Pairs of Images WITH CAPTION

            Call InsertImageDivider()

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "Front")   '2 - Pairs of Images WITH CAPTION

        ElseIf sFClosure = "ZIP" Then
            'FRONTONLY

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            ' Front zipped only: same layout as both zipped, ending with the front finish.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacingTrim.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")   '2 - Pairs of Images WITH CAPTION

            Call InsertImageDivider()

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "Front")   '2 - Pairs of Images WITH CAPTION

        ElseIf sBClosure = "ZIP" Then
            'BACKONLY

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            ' Back zipped only: the second row ends with the back cut-on finish instead of the
            ' front finish.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacingTrim.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")   '2 - Pairs of Images WITH CAPTION

            Call InsertImageDivider()

            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFinish.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "Back")    '2 - Pairs of Images WITH CAPTION

        Else

            '3 - IDENTICAL NECK EDGES OF BOTH FRONT AND BACK JOIN AT CB
            'Front and Back
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            ' No ZIP on either side: front trim, back cut-on trim and understitch share one row
            ' and no finish image follows.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "CutOnFacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

        End If

        '--------------------------------
    End Sub


    Friend Sub LapelNeckPics()    'Calls PlaceImagesWIthoutCaptions
        'True LAPEL - Shirt/Button Down, Fashion all detailed with rever
        'Use traditional BAND/BLOUSE instructions for shirt type lapel.  Shirt lapel must have collar stand and
        'different means of notation and construction.
        'JACKET WITH LAPELS
        sFStyle = Replace(udtStyleText.UStyle, " ", "")
        ' The style words, back neck and INT necks are filled here but the lapel paths below build
        ' names only from closure and front hem shape.
        sBStyle = Replace(udtStyleText.UStyle, " ", "")
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        sFNeck = GetGSFNeckAbbr()
        sBNeck = GetGSBNeckAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        sFNeckINT = GetGSFNeckINTAbbr()
        sBNeckINT = GetGSBNeckINTAbbr()

        '****************
        'STAYSTICH
        '****************
        Call PlaceStaystitching()

        '1 - INT for lapel front, back facing and make lapel facing
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & "Lapel" & sFHemShape & "INT.png"
        ' The back INT is a fixed NC lapel file, the same whatever the back closure; captions are
        ' blank because the file names identify the pieces.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\NC\NCLapelBackFacingINT.png"
        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "MakeLapelFacing.png"

        'blank captions work for these name files.
        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")

        Call InsertImageDivider()

        ' A general lapel collar image follows on its own row for every closure.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\LapelCollars.png"
        Call PlaceImageWithCaptionAbove(sImageName, "")

        Call InsertImageDivider()

        'Facing
        Select Case sFClosure
            Case "SNG"
                ' A single-piece front pairs the lapel facing with the hem facing for the front
                ' hem shape; other closures show the lapel facing alone.
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "LapelFacing.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
            Case Else
                'This should work for all STRAPLESS & LAPEL shoulder closure garments
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "LapelFacing.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
        End Select

        '3 - Additional FACING Notation components determine if the bottom of the facing should be trimmed.

        Call InsertImageDivider()

        Select Case sFClosure
            Case "ZIP"
                ' Zipped fronts end with two finish images, the closure-specific lapel finish and
                ' the general make lapel finish.
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "LapelFacingTrim.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                Call InsertImageDivider()

                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "LapelFinish.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\LapelFinish.png"
                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            Case Else
                ' Every other front closure ends with the combined front-and-back lapel finish
                ' only.
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "LapelFacingTrim.png"
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
                Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                Call InsertImageDivider()

                'Combined image - finished front and back
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\LapelFinish.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")

        End Select

    End Sub


    Friend Sub StraplessFacingPics()
        'Strapless facing pics - facing shows with no front neckline

        Dim stStyle As String = ""

        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        '1 - Strapless styles facing functions go here and only here
        'The following STRAPLESS styles belong here - using a general NC name
        stStyle = "Strapless"
        ' Strapless necklines use the fixed word Strapless and a Straight neck on both sides, so
        ' only closures and hem shapes vary between files.
        sFNeck = "Straight"
        sBNeck = "Straight"
        sFNeckINT = "Straight"
        sBNeckINT = "Straight"

        'Staystitch front and back
        Select Case udtStyle.UClosure
            ' Front staystitching uses the NC file for overall closure codes 0 and 6 and the ZIP
            ' file otherwise; the back uses NC only for back closure code 0.
            Case 0, 6
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\FRONT\NC\NC" & stStyle & sFNeck & "Staystitch.png"

            Case Else
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\FRONT\ZIP\ZIP" & stStyle & sFNeck & "Staystitch.png"
        End Select

        Select Case udtStyle.BClosure
            Case 0
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\NC\NC" & stStyle & sBNeck & "Staystitch.png"
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\ZIP\ZIP" & stStyle & sFNeck & "Staystitch.png"
        End Select
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        'Separate set of actual layered INT pieces to be cut.
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeckINT & sFHemShape & "INT.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeckINT & sBHemShape & "INT.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        'Notation for MAKING THE FACING
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Stitch" & stStyle & sFNeck & "Facing.png"
        ' The make-facing row shows front and back stitch images, then a make-facing image from
        ' the back closure when the back is SNG, otherwise from the front closure.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\MAKE\BACK\" & sBClosure & "Stitch" & stStyle & sBNeck & "Facing.png"

        If sFClosure = "SNG" Or sBClosure = "SNG" Then
            If sBClosure = "SNG" Then
                sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sBClosure & "\" & sBClosure & "Make" & stStyle & sBNeck & "Facing.png"
            Else
                sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & stStyle & sFNeck & "Facing.png"
            End If
        Else
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & stStyle & sFNeck & "Facing.png"
        End If

        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
        Call InsertImageDivider()

        'SIDE Closures
        If sFClosure = "SIDE" Then
            ' A SIDE front shows front and back facings from the SIDE folders and skips the SNG
            ' hem facing test, because the two tests are an If and ElseIf.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\SIDE\" & sFClosure & stStyle & sFNeck & "Facing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\SIDE\SIDE" & stStyle & sBNeck & "Facing.png"

            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Call InsertImageDivider()

        ElseIf sFClosure = "SNG" Or sBClosure = "SNG" Then
            ' Without a SIDE front, any SNG side shows both facings and then the hem facing, using
            ' the back hem shape when the back is SNG.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "Facing.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "Facing.png"

            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Call InsertImageDivider()
            'SNG HEM Facings to be cut out
            If sBClosure = "SNG" Then
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sBHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            Else
                sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
                Call PlaceImageWithCaptionAbove(sImageName, "")
            End If
            Call InsertImageDivider()
        End If

        'NORMAL PROCESS - FRONT CLOSURE ON SHOULDER OR CENTER BACK.
        ' NO INTERNAL IMAGES EVER IN THIS ITEM SECTION
        If sFClosure = "SIDE" Then
            ' SIDE is tested before ZIP, so a SIDE front uses the SIDE trim row and back SIDE
            ' finish even when the back is zipped.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\SIDE\SIDE" & stStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\SIDE\SIDE" & stStyle & sBNeck & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "")

        ElseIf sFClosure = "ZIP" And sBClosure = "ZIP" Then
            '1 - STRAPLESS ZIP FRONT
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "FacingTrim.png"
            ' Both zipped: trim row, divider, then both finishes, with only the back one
            ' captioned.
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "Finish.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "Finish.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "Back")

        ElseIf sFClosure = "ZIP" Then
            ' Front zipped only: trim row, divider, front finish.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Front")

        ElseIf sBClosure = "ZIP" Then
            ' Back zipped only: trim row, divider, then a back finish named from the closure
            ' alone.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Back")
        Else
            ' Neither side zipped nor SIDE: only the trim and understitch row is placed.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & stStyle & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & stStyle & sBNeck & "FacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
        End If

    End Sub


    Friend Sub BackOverlapFacingPics()
        'Handles the facings for a back overlap closure.
        'Warning:  this method works for a closure at the front to align.  If the Back is a shoulder closure, potential
        ' conflict exists depending on the neckline selection or the closure selection offered for both front and back closures.

        sFClosure = GetGSFrontClosureAbbr()
        ' Called for back closure code 4; only the front closure, front neck and both hem shapes
        ' are read, since every back image comes from the NC overlap set.
        sFNeck = GetGSFNeckAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        '****************
        'STAYSTICH
        '****************
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 28 Then
            ' Staystitching follows collar styles 0 and 28, as in NecklinePics.
            Call PlaceStaystitching()
        End If

        '****************
        'NECKLINE
        '****************
        '1 - BACK FACING
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & sFHemShape & "INT.png"
        ' The back INT is the NC overlap file for the back hem shape, used for every back
        ' neckline.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\NC\NCOverlap" & sBHemShape & "INT.png"

        'ALL INTERFACINGS to be used for all back necklines regardless of closure type.
        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "MakeOverlapFacing.png"
        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
        Call InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NCOverlapFacing.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        'this should be the same for each closure type.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
        ' The hem facing is placed for every front closure, named from the front hem shape.
        Call PlaceImageWithCaptionAbove(sImageName, "")

        Call InsertImageDivider()

        ' A zipped front adds a divider and the front finish after the trim row; any other front
        ' ends at the trim row.
        If sFClosure = "ZIP" Then
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NCOverlapFacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"

            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Front")
        Else
            ' Non-ZIP fronts share the same trim row as the zipped case but show no finish image.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NCOverlapFacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"

            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

        End If

    End Sub


    Friend Sub BackGussetFacingPics()    'Calls PlaceImagesWIthoutCaptions
        'FRONT CLOSURE THAT WILL BE THE FOCUS UNLESS THERE IS A SHOULDER CLOSURE CONFLICT
        'Back facing pieces.
        sFClosure = GetGSFrontClosureAbbr()
        ' Called for back closure code 2; the back images are fixed ZIP gusset files, so no back
        ' abbreviations are read.
        sFNeck = GetGSFNeckAbbr()
        sFHemShape = GetGSFHemShape()

        '****************
        'STAYSTICH
        '****************
        If udtStyle.CollarStyle = 0 Then Call PlaceStaystitching()

        'Openings for different appropriate necklines.
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & sFHemShape & "INT.png"
        ' The back INT slot always holds the fixed ZIP jewel INT file, taken from the front INT
        ' folder.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\ZIP\ZIPJewelINT.png"
        ' Front neckline 1 uses the back-opening variant of the make-facing file; any other front
        ' neckline uses the plain one.
        If udtStyle.FNeckline = 1 Then
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "BOpenFacing.png"
        Else
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\" & sFClosure & "\" & sFClosure & "Make" & sFNeck & "Facing.png"
        End If
        Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
        Call InsertImageDivider()

        '****************
        'NECKLINE
        '****************
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Facing.png"
        ' The back facing is always the ZIP gusset facing, paired with the front facing for the
        ' front closure and neck.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\ZIP\ZIPGussetFacing.png"
        Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Call InsertImageDivider()

        ' The hem facing is placed for every front closure, named from the front hem shape.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\" & sFHemShape & "FacingHem.png"
        Call PlaceImageWithCaptionAbove(sImageName, "")
        Call InsertImageDivider()

        'Gusset photos in use here now.
        If sFClosure = "ZIP" Then
            ' A zipped front ends with both finishes on one row.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\ZIP\ZIPGussetFacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "Finish.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\ZIP\ZIPGussetFinish.png"
            Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Else
            ' Any other front ends with the gusset back finish alone, captioned Back.
            sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & sFNeck & "FacingTrim.png"
            sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\ZIP\ZIPGussetFacingTrim.png"
            sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
            Call PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")
            Call InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\ZIP\ZIPGussetFinish.png"
            Call PlaceImageWithCaptionAbove(sImageName, "Back")
        End If

    End Sub


End Module
