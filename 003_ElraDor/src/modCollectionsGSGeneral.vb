''' <summary>
''' Builds three guide-sheet steps for collection garments: shoulder seams, sideseams and Katori
''' seams. Each step adds instruction text and an image to the caller's sBodyText. Every step
''' follows the same order: increment the shared giStepCounter, insert the divider and title, start
''' the list with SetListCounter, append items, close them with CreateNumberedList, then place the
''' selected image. Sideseams may also add a note before the list starts. The wording and the image
''' depend on the shared records udtStyle, udtStyleText and udtSetting, plus giGarmentType and
''' gbShirtSleeve. Image files for collection-specific styles are looked up in a folder named by the
''' sCollection argument.
''' </summary>
Module modCollectionsGSGeneral

    ''' <summary>
    ''' Set at the start of each step and passed straight to InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String
    ''' <summary>
    ''' Keeps its value between calls.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Every SetListCounter call in this module passes this as its span argument, as a string
    ''' rather than a number.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Adds the shoulder-seam step: the pinning and stitching items depend on the sleeve style, and
    ''' the image depends on the kaftan style, the closure, the sleeve, the shoulder placket and the
    ''' garment type. sCollection only matters for the four kaftan styles, whose images sit under
    ''' COLLECTIONS\sCollection.
    ''' </summary>
    Friend Sub SewCollectionsShoulderSeams(ByRef sBodyText As String, ByVal sCollection As String)

        sStepTitle = "Sew Shoulder Seams"

        ' Incremented before the title is inserted, so this step is numbered one past the previous
        ' step.
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        '== SET THE COUNTER FOR THE NUMBER LIST =====================================================
        SetListCounter(True, sColSpan, sBodyText)

        ' Sleeve styles 22 and 23 are sewn from the sleeve hem to the neck, because the shoulder
        ' and sleeve seam run as one line. Every other sleeve style stitches only from the
        ' shoulder edge to the neck.
        Select Case udtStyle.SleeveStyle
            Case 22, 23
                AppendListItem("Pin garment FRONT and BACK with RIGHT sides together matching the shoulder/sleeve seam.", sBodyText)
                AppendListItem("Stitch from sleeve hem edge to neck edge along the seamline.", sBodyText)
            Case Else
                'Place right sides together and sew from the shoulder to the neck points.
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK matching the shoulder seams.", sBodyText)
                AppendListItem("Stitch from shoulder edge to neck edge along the seamline.", sBodyText)

                ' Only reached when the sleeve is not 22 or 23. These two kaftans also close the
                ' RIGHT sideseam here, so the sideseam step only has to finish the remaining side.
                Select Case udtStyleText.UStyle
                    Case "Kaftan Asymmetrical", "Kaftan One Shoulder"
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK matching the RIGHT sideseams.", sBodyText)
                        AppendListItem("Stitch the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                End Select
        End Select

        ' Appended after either branch, so every shoulder-seam list ends with the seam finish
        ' item.
        AppendListItem("Apply desired seam finish and press shoulder seams flat.", sBodyText)

        'Create the numbered list here in case there is a micro message for the shoulderpads.
        CreateNumberedList(sBodyText)

        'Select the appropriate image.
        Select Case udtStyleText.UStyle
            ' The four kaftan styles use images from the collection folder. For example, with
            ' sCollection "A" and style "Kaftan 2", the path becomes GuideSheets &
            ' "COLLECTIONS\A\Kaftan22.png".
            Case "Kaftan Asymmetrical"
                ' Closure 6 selects the INV-prefixed image; any other closure value selects the
                ' NC-prefixed one.
                Select Case udtStyle.UClosure
                    Case 6
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\INVKaftanAsymmetrical.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\NCKaftanAsymmetrical.png"
                End Select
            Case "Kaftan One Shoulder"
                Select Case udtStyle.UClosure
                    Case 6
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\INVKaftanOneShoulder.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\NCKaftanOneShoulder.png"
                End Select
            Case "Kaftan 1"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Kaftan11.png"
            Case "Kaftan 2"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Kaftan22.png"
            Case Else
                ' Non-kaftan styles use the shared Seams folder, and the image is chosen first by
                ' sleeve style. Sleeve 20 gives the Oversized images and sleeves 22 and 23 give
                ' the Dolman images; in both cases a shoulder placket selects the placket variant.
                Select Case udtStyle.SleeveStyle
                    Case 20
                        If udtStyle.ShoulderPlacket Then
                            sImageName = udtImagePath.GuideSheets & "Seams\OversizedShoulderPlacket.png"
                        Else
                            sImageName = udtImagePath.GuideSheets & "Seams\OversizedShoulderSeams.png"
                        End If
                    Case 22, 23
                        If udtStyle.ShoulderPlacket Then
                            sImageName = udtImagePath.GuideSheets & "Seams\DolmanShoulderPlacket.png"
                        Else
                            sImageName = udtImagePath.GuideSheets & "Seams\DolmanShoulderSeams.png"
                        End If
                    Case Else
                        ' When gbShirtSleeve is set, the oversized shoulder seam image is used and
                        ' the placket flag is not checked.
                        If gbShirtSleeve Then
                            sImageName = udtImagePath.GuideSheets & "Seams\OversizedShoulderSeams.png"
                        Else
                            If udtStyle.ShoulderPlacket Then
                                sImageName = udtImagePath.GuideSheets & "Seams\ShoulderPlacket.png"
                            Else
                                Select Case giGarmentType
                                    Case gtJacket
                                        ' Only jackets with BDarts equal to 0 get the Ease image.
                                        ' Jackets with back darts, and all other garment types,
                                        ' fall through to the plain ShoulderSeams.png.
                                        If udtStyle.BDarts = 0 Then
                                            sImageName = udtImagePath.GuideSheets & "Seams\ShoulderSeamsEase.png"
                                        Else
                                            sImageName = udtImagePath.GuideSheets & "Seams\ShoulderSeams.png"
                                        End If
                                    Case Else
                                        sImageName = udtImagePath.GuideSheets & "Seams\ShoulderSeams.png"
                                End Select
                            End If
                        End If
                End Select
        End Select

        'Insert the image and caption.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Adds the sideseam step. Kaftan Asymmetrical and Kaftan One Shoulder sew only the LEFT
    ''' sideseam here, because the shoulder-seam step already closed their RIGHT one. Other styles
    ''' split on closure 6 and on udtSetting.ZipperType, deciding which side is stitched, basted or
    ''' left open to the zipper marking.
    ''' </summary>
    Friend Sub SewCollectionsSheathSideseams(ByRef sBodyText As String, sCollection As String)

        'Set the side closure abbreviation.
        Dim sClosure As String = GetGSUpperSideClosureAbbr()

        sStepTitle = "Sew Sideseams"

        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical", "Kaftan One Shoulder"
                ' The note is inserted before SetListCounter, so it sits above the numbered list
                ' rather than inside it. It appears only for the two asymmetric kaftans with
                ' closure 6 and zipper type 0 or 1.
                If udtStyle.UClosure = 6 And (udtSetting.ZipperType = 0 Or udtSetting.ZipperType = 1) Then
                    InsertNote("Make the LEFT sideseam as described and insert the zipper prior to sewing the RIGHT sideseam.", sBodyText)
                End If
        End Select

        'Set the counter used for the number list.
        SetListCounter(True, sColSpan, sBodyText)

        ' "Kaftan 2" has no case here. Its only list item is added later, during image selection.
        Select Case udtStyleText.UStyle
            Case "Kaftan 1"
                AppendListItem("With WRONG sides together, topstitch along the sideseams as shown.", sBodyText)
            Case "Kaftan Asymmetrical", "Kaftan One Shoulder"
                Select Case udtStyle.UClosure
                    Case 6
                        ' For these kaftans, zipper types 2 and 3 baste the whole LEFT seam. Any
                        ' other type stitches up to the zipper marking and then bastes to the
                        ' armhole.
                        Select Case udtSetting.ZipperType
                            Case 2, 3  'Zipper Side Left InSeam, Zipper Side Left Exposed
                                AppendListItem("With RIGHT sides together, BASTE the front to the back along the LEFT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish that allows the seam to be pressed open.", sBodyText)
                                AppendListItem("Press the sideseam open.", sBodyText)
                            Case Else  'Zipper Side Left OutSeam
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the hemline to the zipper marking.", sBodyText)
                                AppendListItem("Baste the LEFT sideseam from the zipper marking to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish that allows the seam to be pressed open.", sBodyText)
                                AppendListItem("Press the sideseam open.", sBodyText)
                        End Select
                    Case Else
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the LEFT sideseam matching marking symbols and hiplines.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hemline to the armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseam.", sBodyText)
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 6
                        ' With closure 6 the RIGHT seam is always stitched in full. Type 2 leaves
                        ' the LEFT seam unsewn in this step, type 3 bastes all of it, and other
                        ' types stitch it to the zipper marking and baste the rest.
                        Select Case udtSetting.ZipperType
                            Case 2  'Zipper Side Left InSeam
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                            Case 3  'Zipper Side Left Exposed
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("With RIGHT sides together, BASTE the front to the back along the LEFT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                            Case Else  'Zipper Side Left OutSeam
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the hemline to the zipper marking.", sBodyText)
                                AppendListItem("Baste the LEFT sideseam from the zipper marking to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                        End Select
                    Case Else
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the sideseams matching marking symbols and hiplines.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hemline to the armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press sideseams.", sBodyText)
                End Select
        End Select

        'Select the appropriate image.
        Select Case udtStyleText.UStyle
            Case "Kaftan Asymmetrical"
                ' sClosure from GetGSUpperSideClosureAbbr is used as the file name prefix. If it
                ' returned "X" with sCollection "A", the path would end in
                ' COLLECTIONS\A\XKaftanAsymmetrical.png.
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\" & sClosure & "KaftanAsymmetrical.png"
            Case "Kaftan One Shoulder"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\" & sClosure & "KaftanOneShoulder.png"
            Case "Kaftan 1"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Kaftan12.png"
            Case "Kaftan 2"
                ' This item is added after the image choice but still before CreateNumberedList
                ' below. Any item must be appended before that call to appear in the list.
                AppendListItem("Finish sleeve hem, as desired.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\Kaftan23.png"
            Case Else
                ' Styles without a collection image get an empty name before
                ' PlaceImageWithCaptionAbove is called.
                sImageName = ""
        End Select

        'Insert entire numbered list.
        CreateNumberedList(sBodyText)

        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Adds a fixed three-item Katori seam step and picks its image by Katori blouse style. Double
    ''' blouses are further split by FDarts.
    ''' </summary>
    Friend Sub SewKatoriSeams(ByRef sBodyText As String, ByVal sCollection As String)

        sStepTitle = "Sew Katori Seams"

        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Set the nummber list counter.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the Katori style lines as shown.", sBodyText)
        AppendListItem("Clip curves where needed.", sBodyText)
        AppendListItem("Apply desired seam finishes and press seams.", sBodyText)

        CreateNumberedList(sBodyText)

        'Select the appropriate image.
        Select Case udtStyleText.UStyle
            Case "Katori Blouse Single"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\KatoriSingle.png"
            Case "Katori Blouse Double"
                ' FDarts value 50 selects the center image; any other value selects the waist
                ' image.
                Select Case udtStyle.FDarts
                    Case 50
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\KatoriDoubleCenter.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\KatoriDoubleWaist.png"
                End Select
            Case "Katori Blouse Center"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\" & sCollection & "\KatoriCenter.png"
        End Select

        'Insert the image and caption.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


End Module
