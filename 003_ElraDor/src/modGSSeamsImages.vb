''' <summary>
''' Builds the seam pages of the guide sheets by putting together image file paths under
''' udtImagePath.GuideSheets from the current style (udtStyle, udtStyleText, giGarmentType and
''' global flags), then passing them to PlaceImageWithCaptionAbove, PlaceImagesTwoWithCaption,
''' PlaceImagesThreeWithCaption and InsertImageDivider. Each Friend Sub covers one seam area: side,
''' center, shoulder, waistline, midriff, peplum, yoke, leotard, swimwear or pant side. The path
''' pieces live in module-level strings that all the Subs share, so each Sub first resets or
''' re-reads the pieces it relies on. A piece it does not touch keeps whatever the last Sub left
''' there. PeplumStylePics hands off to one of four belt variants, and WaistlineSeamPics hands
''' jumpsuits and bodysuits to JumpsuitWaistlineSeamPics. File names are built by plain
''' concatenation, so an empty piece simply drops out of the name.
''' </summary>
Friend Module modGSSeamsImages
    ''' <summary>
    ''' Path of the single picture being placed. sImageName1 to sImageName3 hold the paths for a row
    ''' of two or three pictures. Every Sub overwrites them before use, so they carry nothing useful
    ''' from one call to the next.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Name pieces shared by all Subs: style, closure, neck, fit, garment, bodice length, sleeve
    ''' finish, leg, princess and skirt abbreviations. They are concatenated straight into folder
    ''' and file names, so their exact text, including case and spaces, must match the image files
    ''' on disk.
    ''' </summary>
    Private sFStyle As String = ""
    Private sBStyle As String = ""
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    Private sSideClosure As String = ""
    Private sFNeck As String = ""
    Private sBNeck As String = ""
    Private sWaistFit As String = ""
    Private sGarment As String = ""
    Private sBodiceLength As String = ""
    Private sSleeveHem As String = ""
    Private sLegStyle As String = ""
    Private sPrincess As String = ""
    Private sSkirt As String = ""
    Private sStyle As String = ""

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit, Sheath)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                              [UpperSideSeamPics]
    '-----------------------------------------------------------------------------------
    Friend Sub UpperSideseamPics()
        ' Folder prefix ending in a backslash. The non-sari branches append closure, style and
        ' neck pieces to it to form the file name.
        Dim sName As String = ""

        'set
        sFNeck = ""
        ' These shared pieces are cleared first because most styles never assign them below. For
        ' example, sFNeck only gets a value for the listed strapped and strapless front styles.
        ' Without the reset, a neck or bodice length left by an earlier Sub would end up in this
        ' file name.
        sBNeck = ""
        sBodiceLength = ""

        ' The front style and garment folder come from the getters, but the UStyle switch below
        ' may still override them: Peasant turns the style into Raglan, and a length 0 dress
        ' becomes Sheath.
        sFStyle = GetGSSideseamStyle()
        sGarment = GetGSSideseamsGarmentType()

        'IMPORTANT----------------------------------------------------------------------------------------------------------------------------------------------
        'must use FBodiceLength for jumpsuits
        '-------------------------------------------------------------------------------------------------------------------------------------------------------
        sSideClosure = GetGSUpperSideClosureAbbr()
        ' The waist-fit folder name. It is used only in the non-sari paths; the sari and Katori
        ' blouses below always use the Fitted folder.
        sWaistFit = GetGSWaistFit()

        ' ULength maps to the bodice-length folder: 1 Waist, 2 Midriff, 3 Empire, 4 Drop. For 0, a
        ' dress is switched to the Sheath garment, whose path has no bodice-length folder, and any
        ' other garment uses NoWaistline. Any other ULength value leaves sBodiceLength empty.
        ' Peasant and Combination skip this mapping: Combination is forced to NoWaistline, and
        ' Peasant keeps the empty value set above.
        Select Case udtStyleText.UStyle
            Case "Peasant"
                sFStyle = "Raglan"
            Case "Combination"
                sBodiceLength = "NoWaistline"
            Case Else
                Select Case udtStyle.ULength
                    Case 0
                        If giGarmentType = gtDress Then
                            sGarment = "Sheath"
                        Else
                            sBodiceLength = "NoWaistline"
                        End If
                    Case 1
                        sBodiceLength = "Waist"
                    Case 2
                        sBodiceLength = "Midriff"
                    Case 3
                        sBodiceLength = "Empire"
                    Case 4
                        sBodiceLength = "Drop"
                End Select
        End Select

        ' The front-neck abbreviation is only added for these strapped, strapless and bodysuit
        ' style abbreviations. Raglan, set above for Peasant, is not in the list, so a Peasant
        ' file name never carries a neck piece.
        Select Case sFStyle
            Case "Halter", "OffShoulder", "Strapless", "Strapped", "Sundress", "Bodysuit", "Leotard", "SariOffShoulder", "SariHalter", "SariSundress"
                sFNeck = GetGSFNeckAbbr()
        End Select

        're-set
        'IMPORTANT---------------------------------------------------------------------------------------------------------------
        'for Flapper Side Drape the fnecks are built into the images
        'use FStyle = ONLSSDraped1, 2
        '------------------------------------------------------------------------------------------------------------------------
        If udtStyleText.UStyle = "Flapper" And udtStyleText.LStyle = "Side Drape" Then
            ' Flapper with a Side Drape skirt uses one fixed picture whose necks are drawn in. It
            ' returns before the box-pleat test, so it wins even when a sideseam box pleat is set.
            sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\SHEATH\UNFITTED\FlapperSideDrape.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Return
        End If

        'bounce back out
        If udtStyle.SsBoxPleat = True Then
            ' With a sideseam box pleat, only the pleat vent picture is shown. No garment, fit or
            ' closure path is built, and the Sub returns at once.
            sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\TopSideVent.png"
            PlaceImageWithCaptionAbove(sImageName, "Sideseam Pleat")
            Return
        End If

        '------------------------------------------------------------------------------------------------------
        'FNeck --short names
        'DartedFNeckStraight
        'DartedFNeckCurved
        'DartedFNeckVee
        'PointedFNeckStraight
        'PointedFNeckCurved
        'PointedFNeckVee
        'SSFNeckStraight
        'SSFNeckCurved
        'SSFNeckVee

        'Dress
        Select Case udtStyleText.UStyle
            ' Sari and Katori blouse styles always take their picture from the Dress\Waist\Fitted
            ' folder, whatever the garment, bodice length or waist fit. Only the side closure,
            ' front style and front neck pieces change the file name, in that order.
            Case "Sari Blouse Classic", "Sari Blouse Overlapped", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse One Shoulder", "Sari Blouse Off Shoulder", "Sari Blouse Strapless", "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\DRESS\WAIST\FITTED\" & sSideClosure & sFStyle & sFNeck & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                Select Case sGarment
                    ' Dress and Jumpsuit paths include the bodice-length folder. For example, with
                    ' garment Dress, bodice length Empire and waist fit F, the prefix is
                    ' GuideSheets & "SEAMS\SIDE\Dress\Empire\" & F & "\". The garment text is used
                    ' as returned, so its case must match the folder.
                    Case "Dress", "Jumpsuit" 'Dress
                        'sGarment = Dress, Jumpsuit etc
                        sName = udtImagePath.GuideSheets & "SEAMS\SIDE\" & sGarment & "\" & sBodiceLength & "\" & sWaistFit & "\"
                    ' Every other garment, including a length 0 dress switched to Sheath above,
                    ' leaves out the bodice-length folder and goes straight from garment to waist
                    ' fit.
                    Case Else
                        'Shirt, Sheath
                        sName = udtImagePath.GuideSheets & "SEAMS\SIDE\" & sGarment & "\" & sWaistFit & "\"
                End Select

                ' Toddler and infant sundresses use fixed straight or flared pictures from the
                ' Sheath Unfitted folder and exit. This test comes after the prefix is built but
                ' before the front-style switch, so it overrides RibbingInset, CrissCross, Dolman
                ' and all other front styles.
                If giGarmentType = gtToddlers And udtStyleText.UStyle = "Sundress" Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\SHEATH\UNFITTED\NCToddlerStraightSundress.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    Exit Sub
                ElseIf giGarmentType = gtInfants And udtStyleText.UStyle = "Sundress" Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\SHEATH\UNFITTED\NCToddlerFlaredSundress.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    Exit Sub
                End If

                ' The front style decides the file name appended to the prefix. RibbingInset
                ' ignores the prefix and uses a fixed picture. CrissCross and Dolman/Kimono have
                ' their own naming. Every other style uses closure & style & neck.
                Select Case sFStyle
                    Case "RibbingInset"
                        sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\SHEATH\UNFITTED\NCRibbingInset.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case "CrissCross"
                        ' A criss-cross front with at least one front dart takes the Darted
                        ' picture. The side closure abbreviation still leads the file name in both
                        ' cases.
                        If udtStyle.FDarts > 0 Then
                            'WaistFit include
                            sImageName = sName & sSideClosure & "CrissCrossDarted.png"
                        Else
                            'WaistFit include
                            sImageName = sName & sSideClosure & "CrissCross.png"
                        End If
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case "Dolman", "Kimono"
                        ' The sleeve finish defaults to "Seam" and becomes "Hem" for a sleeve
                        ' with no cuff. It is set here each time because the field is shared.
                        sSleeveHem = "Seam"
                        If udtStyle.SleeveCuff = CuffType.ctHem Then sSleeveHem = "Hem"

                        ' Jumpsuits always use the plain closure & "Dolman.png" name and ignore
                        ' the kimono style text and the sleeve finish. Other garments splice both
                        ' into the name.
                        Select Case giGarmentType
                            Case gtJumpsuit
                                If udtStyleText.KimonoStyle = "Squared" Then
                                    ' A squared kimono needs an underarm gusset, so the general
                                    ' InsertGusset picture is placed beside the seam picture with
                                    ' no captions.
                                    sImageName1 = sName & sSideClosure & "Dolman.png"
                                    sImageName2 = udtImagePath.GuideSheets & "GENERAL\InsertGusset.png"

                                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                                Else
                                    ' A non-squared jumpsuit kimono shows only the Dolman seam
                                    ' picture, with no gusset.
                                    sImageName = sName & sSideClosure & "Dolman.png"
                                    PlaceImageWithCaptionAbove(sImageName, "")
                                End If
                            Case Else

                                If udtStyleText.KimonoStyle = "Squared" Then
                                    ' Example: KimonoStyle "Squared" with no cuff gives
                                    ' sName & sSideClosure & "DolmanSquaredHem.png". The
                                    ' KimonoStyle text is used unchanged.
                                    sImageName1 = sName & sSideClosure & "Dolman" & udtStyleText.KimonoStyle & sSleeveHem & ".png"
                                    sImageName2 = udtImagePath.GuideSheets & "GENERAL\InsertGusset.png"

                                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                                Else
                                    ' A non-squared kimono puts its KimonoStyle text and sleeve
                                    ' finish into the name. For a style text K and a cuffed
                                    ' sleeve, the name is prefix & closure & "Dolman" & K &
                                    ' "Seam.png".
                                    sImageName = sName & sSideClosure & "Dolman" & udtStyleText.KimonoStyle & sSleeveHem & ".png"
                                    PlaceImageWithCaptionAbove(sImageName, "")
                                End If
                        End Select

                    Case Else
                        ' Small patterns with a zipper upper closure show two pictures side by
                        ' side. The first is an "SP" variant, built without the closure
                        ' abbreviation and captioned Placket. The second is the normal closure
                        ' picture, captioned Zipper.
                        If gbSmallPatterns Then
                            ' A small pattern without a zipper closure falls back to the same
                            ' single picture that full-size patterns use.
                            If udtStyle.UClosure = ClosureType.ctZipper Then
                                'WaistFit include 
                                sImageName1 = sName & "SP" & sFStyle & sFNeck & ".png"
                                sImageName2 = sName & sSideClosure & sFStyle & sFNeck & ".png"
                                'combine
                                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
                            Else
                                'WaistFit include 
                                sImageName = sName & sSideClosure & sFStyle & sFNeck & ".png"
                                PlaceImageWithCaptionAbove(sImageName, "")
                            End If
                        Else
                            'WaistFit include
                            sImageName = sName & sSideClosure & sFStyle & sFNeck & ".png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If
                End Select

        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Shirt, Sheath)
    '
    '           Short        NC      REG      Long                                 
    'WaistFit
    'Straight
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [UpperCenterSeamsPics]
    '-----------------------------------------------------------------------------------
    Friend Sub UpperCenterSeamsPics()
        Dim sName1 As String = ""
        Dim sName2 As String = ""

        'set
        sFNeck = ""
        ' Both necks are cleared because only some styles below set them. Only Strapless ever gets
        ' a back-neck abbreviation.
        sBNeck = ""

        'text = GSFrontStyle abbr
        sFStyle = GetGSUpperCenterSeamsStyle()
        'text = GSBackStyle abbr
        sBStyle = GetGSBackStyle()
        ' The garment folder comes from the same getter as the sideseam pictures. The bodice
        ' length, however, has its own center-seam getter below.
        sGarment = GetGSSideseamsGarmentType()
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        'if WaistFit = STRAIGHT then change to Straight
        sWaistFit = GetGSWaistFit()

        sBodiceLength = GetGSCenterSeamsBodiceLength()

        ' These cases match full UStyle texts, with spaces such as "Off Shoulder", not the joined
        ' front-style abbreviations used in UpperSideseamPics. Every other style leaves both necks
        ' empty, so they drop out of the CF and CB file names.
        Select Case udtStyleText.UStyle
            Case "Halter", "Off Shoulder", "Strapped", "Sundress", "Bodysuit", "Leotard", "Sari Blouse Off Shoulder"
                sFNeck = GetGSFNeckAbbr()
            Case "Strapless"
                sFNeck = GetGSFNeckAbbr()
                sBNeck = GetGSBNeckAbbr()
        End Select

        '---------------------------------------------------------------------------------------------------
        'Sheath Overlap CenterFront is rare instance
        'for overlap center front, the back closure will be the overlap..... no neck closures needed
        '---------------------------------------------------------------------------------------------------

        If gbGSFCenterSeam = True Then
            ' A center seam on a side forces that side's closure to NC. The ZIP tests below then
            ' fail for that side. For example, a front center seam with a back zipper takes the
            ' back-zip branch, and the front is drawn from the NC folder.
            sFClosure = "NC"
        End If
        If gbGSBCenterSeam = True Then
            sBClosure = "NC"
        End If

        ' A separating zipper changes ZIP into SEP, which also changes the closure folder and file
        ' prefix. After this, the "ZIP" comparisons below no longer match that side, so it follows
        ' the no-zipper branches.
        If sFClosure = "ZIP" And udtSetting.ZipperType = ZipperMountType.eSeparating Then sFClosure = "SEP" 'separating zippers
        If sBClosure = "ZIP" And udtSetting.ZipperType = ZipperMountType.eSeparating Then sBClosure = "SEP" 'separating zippers

        ' Each side gets its own folder path ending in its closure folder, and the file name
        ' repeats the closure as a prefix. For Sheath, waist fit Fitted and front closure NC, the
        ' front name is GuideSheets & "SEAMS\CENTERS\Sheath\Fitted\NC\NC" & style & neck &
        ' "CF.png".
        Select Case sGarment
            Case "Sheath"
                sName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sWaistFit & "\" & sFClosure & "\"
                sName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sWaistFit & "\" & sBClosure & "\"
            ' Non-sheath garments add the bodice-length folder between garment and waist fit,
            ' taken from GetGSCenterSeamsBodiceLength.
            Case Else
                'Dress, Jumpsuit etc
                sName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodiceLength & "\" & sWaistFit & "\" & sFClosure & "\"
                sName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodiceLength & "\" & sWaistFit & "\" & sBClosure & "\"
        End Select

        ' Zippers on both sides show the front and back pictures as a pair. A front or back kick
        ' pleat then adds a divider and one shared zipper kick-pleat picture below them.
        If sFClosure = "ZIP" And sBClosure = "ZIP" Then 'zip both
            sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
            sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

            ' One kick-pleat picture serves both the front and the back pleat flags, and it is
            ' only shown when both sides are zipped.
            If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
                'divider line
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\ZIPSheathKickPleat.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            End If
        ElseIf sFClosure = "ZIP" Then 'front zip
            ' With a front zipper and a back center seam, both sides are shown. TrainStyle 1
            ' replaces the back picture with the fixed cut-on train picture from the Sheath Fitted
            ' NC folder.
            If gbGSBCenterSeam Then
                sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                If udtStyle.TrainStyle = 1 Then
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\SHEATH\FITTED\NC\NCTrainCutOnCB.png"
                Else
                    'WaistFit include
                    sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                End If

                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                ' A front zipper with no back center seam shows a single picture: the CF
                ' kick-pleat picture when a front kick pleat is set, otherwise the captioned front
                ' seam picture.
                If udtStyle.FKickPleat = True Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\ZIPSheathKickPleatCF.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    sImageName = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                    PlaceImageWithCaptionAbove(sImageName, "Center Front Seam")
                End If
            End If
        ElseIf sBClosure = "ZIP" Then 'back zip
            ' A back zipper with a front center seam shows the pair. The front name comes from the
            ' NC folder, because the center-seam flag forced the front closure to NC above.
            If gbGSFCenterSeam Then
                sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                ' A back zipper alone shows either the CB kick-pleat picture or the captioned back
                ' seam picture. Here the train style is not checked.
                If udtStyle.BKickPleat = True Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\ZIPSheathKickPleatCB.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    'WaistFit include
                    sImageName = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                    PlaceImageWithCaptionAbove(sImageName, "Center Back Seam")
                End If
            End If
        Else
            ' Neither side zipped, which includes separating zippers turned into SEP. Both center
            ' seams give a pair, with the same TrainStyle 1 swap for the back as in the front-zip
            ' branch.
            If gbGSFCenterSeam = True And gbGSBCenterSeam = True Then 'both
                sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                If udtStyle.TrainStyle = 1 Then
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\SHEATH\FITTED\NC\NCTrainCutOnCB.png"
                Else
                    'WaistFit include
                    sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                End If
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            ElseIf gbGSFCenterSeam Then 'front
                ' Front center seam only: one captioned front picture. The back is not shown even
                ' if TrainStyle is 1, because this branch is tested first.
                sImageName = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                PlaceImageWithCaptionAbove(sImageName, "Center Front Seam")
            ElseIf gbGSBCenterSeam = True Or udtStyle.TrainStyle = 1 Then 'back
                ' CbBackStyle 2 uses the shaped-top NC picture with the waist-fit text spliced in,
                ' such as "NCTopShaped" & fit & "CB.png". This takes precedence over the program
                ' flag and the train style.
                If udtStyle.CbBackStyle = 2 Then
                    'WaistFit include
                    sImageName = udtImagePath.GuideSheets & "SEAMS\CENTERS\SHEATH\FITTED\NC\NCTopShaped" & sWaistFit & "CB.png"
                Else
                    ' ProgramFlag 4 always shows the keyhole back picture, ignoring train style
                    ' and closure. Other flags show the cut-on train picture when TrainStyle is 1,
                    ' otherwise the normal back seam picture.
                    Select Case udtGlobal.ProgramFlag
                        Case 4
                            sImageName = udtImagePath.GuideSheets & "SEAMS\CENTERS\SHEATH\FITTED\NC\PMVKeyholeCB.png"
                        Case Else
                            If udtStyle.TrainStyle = 1 Then
                                sImageName = udtImagePath.GuideSheets & "SEAMS\CENTERS\SHEATH\FITTED\NC\NCTrainCutOnCB.png"
                            Else
                                'WaistFit include
                                sImageName = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                            End If
                    End Select
                End If
                PlaceImageWithCaptionAbove(sImageName, "Center Back Seam")
            End If
        End If
    End Sub

    '-----------------------------------------------------------------------------------
    '(Jumpsuit)
    '
    'Jumpsuit has a bodice and a leg
    '(Closures)
    '           Short        NC      REG      Long                                 JZIP
    'WaistFit
    'Straight
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                       [JumpsuitUpperCenterSeamsPics]
    '-----------------------------------------------------------------------------------
    Friend Sub JumpsuitUpperCenterSeamsPics()
        ' Local folder prefixes for the front and back. They are built once, below, after all the
        ' name pieces are known.
        Dim sName1 As String = ""
        Dim sName2 As String = ""

        'set
        sFNeck = ""
        sBNeck = ""
        'this is jumpsuit pics only
        sGarment = "Jumpsuit"

        'text = GSFrontStyle abbr
        sFStyle = GetGSUpperCenterSeamsStyle()
        'text = GSBackStyle abbr
        sBStyle = GetGSBackStyle()
        ' Unlike UpperCenterSeamsPics, the closures are not reset for center seams or changed to
        ' SEP here, so the getter's abbreviations are used exactly as returned.
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        'if WaistFit = STRAIGHT then change to Straight
        sWaistFit = GetGSWaistFit()
        'if bodice length = None, set to NoWaistline
        sBodiceLength = GetGSBodiceLength()

        ' Strapless forces both necks to the literal "Straight" instead of asking the neck
        ' getters. The other listed strapped styles take only a front neck, and all remaining
        ' styles leave both necks empty.
        Select Case udtStyleText.UStyle
            Case "Strapless"
                sFNeck = "Straight"
                sBNeck = "Straight"
            Case "Halter", "Off Shoulder", "Strapped", "Sundress"
                sFNeck = GetGSFNeckAbbr()
        End Select

        ' The jumpsuit path always includes the bodice-length folder. For example, bodice length
        ' Waist, fit F and front closure C give GuideSheets & "SEAMS\CENTERS\Jumpsuit\Waist\" & F
        ' & "\" & C & "\".
        sName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodiceLength & "\" & sWaistFit & "\" & sFClosure & "\"
        sName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodiceLength & "\" & sWaistFit & "\" & sBClosure & "\"

        ' A Bodysuit is the only style that can drop the back picture. Every other style,
        ' including leotards, always shows the front and back pair.
        If udtStyleText.UStyle = "Bodysuit" Then
            Select Case udtStyle.BClosure
                Case ClosureType.ctNC, ClosureType.ctLongSeparatingZipper
                    ' A bodysuit whose back closure is NC or a long separating zipper shows only
                    ' its front center-seam picture, with no caption.
                    sImageName = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                ' Any other bodysuit back closure shows both center seams, like the non-bodysuit
                ' branch.
                Case Else
                    sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
                    sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            End Select
        Else
            'leotards too
            sImageName1 = sName1 & sFClosure & sFStyle & sFNeck & "CF.png"
            sImageName2 = sName2 & sBClosure & sBStyle & sBNeck & "CB.png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit, Sheath)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [ShoulderSeamsPics]
    '-----------------------------------------------------------------------------------
    Friend Sub ShoulderSeamsPics()

        ' Every branch sets sImageName and the single placement at the end shows it. A new style
        ' branch only has to assign sImageName, unless it needs extra pictures placed before that
        ' final one.
        sFStyle = GetGSShoulderSeamStyle()

        ' The shoulder style abbreviation is spliced into most names. For a style S, the plain
        ' case gives "SEAMS\SHOULDER\" & S & "ShoulderSeams.png".
        Select Case sFStyle
            Case "CrissCross"
                ' A criss-cross front uses fixed names and chooses the darted picture when there
                ' is at least one front dart.
                If udtStyle.FDarts > 0 Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\CrissCrossDartedShoulderSeams.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\CrissCrossShoulderSeams.png"
                End If
            Case "Dolman"
                ' DolmanSleeveStyle 2 is the squared shape; every other value takes the rounded
                ' pictures. A sleeve with no cuff adds "Hem" to the name.
                Select Case udtStyle.DolmanSleeveStyle
                    Case 2
                        'Square
                        Select Case udtStyle.SleeveCuff
                            Case CuffType.ctHem
                                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamSquaredHem.png"
                            Case Else
                                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamSquared.png"
                        End Select
                    Case Else
                        'Rounded
                        Select Case udtStyle.SleeveCuff
                            Case CuffType.ctHem
                                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamRoundedHem.png"
                            Case Else
                                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamRounded.png"
                        End Select
                End Select
            ' The lapped shoulder places its first picture and a divider here. The second picture
            ' is left in sImageName for the common placement at the end, so the two appear in that
            ' order.
            Case "LappedShoulder"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\LappedShoulder1.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                'divider line
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\LappedShoulder2.png"
            ' A shirt sleeve always takes the plain shoulder-seam picture. Otherwise the choice
            ' goes by priority: shoulder ease, then gathers, then a shoulder placket, then plain.
            ' Only the first flag that is set counts.
            Case Else
                'shoulderseams
                If gbShirtSleeve Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeams.png"
                Else
                    If gbShoulderEase Then
                        sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamsEase.png"
                    ElseIf gbShoulderGathers Then
                        sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeamsGathered.png"
                    ElseIf udtStyle.ShoulderPlacket Then
                        sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderPlacket.png"
                    Else
                        sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\" & sFStyle & "ShoulderSeams.png"
                    End If
                End If
        End Select
        ' Shared placement for every branch above. For LappedShoulder this places the second of
        ' its two pictures.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit, Shirt, Sheath)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [ShoulderPlacketPics]
    '-----------------------------------------------------------------------------------
    Friend Sub ShoulderPlacketPics()
        'ShoulderPlacket pics are FBodiceLength

        Select Case udtStyle.SleeveStyle
            ' The sleeve style picks the placket picture. Oversized cap and dolman sleeves have
            ' their own pictures, and for every other sleeve the shirt-sleeve flag decides.
            Case SleeveType.OversizedCap
                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\OversizedShoulderPlacket.png"
            Case SleeveType.Dolman
                sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\DolmanShoulderPlacket.png"

            Case Else 'shoulder placket

                ' A shirt sleeve reuses the oversized shoulder placket picture; all other sleeves
                ' use the plain ShoulderPlacket picture.
                If gbShirtSleeve Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\OversizedShoulderPlacket.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\ShoulderPlacket.png"
                End If
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [WaistlineSeamPics]
    '-----------------------------------------------------------------------------------
    Friend Sub WaistlineSeamPics()
        ' The back-view skirt name. It differs from sSkirt only for Wrap, whose back is drawn as
        ' Classic.
        Dim sSkirtStyle As String = ""

        ' Cleared because the shared field may still hold Ballerina or Crossover from an earlier
        ' call. An empty value sends the switch below to the skirt front and back pair.
        sStyle = ""

        ' Jumpsuits and bodysuits take the jumpsuit waistline pictures. This redirect happens
        ' before any name piece is set here, so none of the dress pieces below apply to them.
        If giGarmentType = gtJumpsuit Or udtStyleText.UStyle = "Bodysuit" Then
            JumpsuitWaistlineSeamPics()
            Exit Sub
        End If

        ' Ballerina is recognized from either the UStyle or the bodice style text, while Crossover
        ' is recognized only from UStyle. Both replace the skirt pictures with one combined
        ' picture.
        If udtStyleText.UStyle = "Ballerina" Or udtStyleText.BodiceStyle = "Ballerina" Then
            sStyle = "Ballerina"
        ElseIf udtStyleText.UStyle = "Crossover" Then
            sStyle = "Crossover"
        End If

        ' The waist fit gives the folder and the waistline bodice length gives the file-name
        ' prefix. For example, fit F, length B and a Gathered skirt give "SEAMS\WAISTLINE\DRESS\"
        ' & F & "\" & B & "GatheredFront.png".
        sWaistFit = GetGSWaistFit()
        sBodiceLength = GetGSWaistlineBodiceLength()

        ' The skirt text is mapped onto the file-name skirt pieces, with the front and back pieces
        ' kept separate.
        Select Case udtStyleText.LStyle
            ' A wrap skirt uses the Wrap picture for the front and the Classic picture for the
            ' back. For bodice length B, this gives B & "WrapFront.png" and B & "ClassicBack.png"
            ' in the same fit folder.
            Case "Wrap"
                sSkirt = "Wrap"
                sSkirtStyle = "Classic"
            ' These skirt texts are used unchanged for both views, so they must match the file
            ' names exactly.
            Case "Circle", "Classic", "Gathered", "Gored", "Handkerchief", "Pleated"
                sSkirt = udtStyleText.LStyle
                sSkirtStyle = sSkirt
            ' Knife Pleats has a space and its own text, but it reuses the Pleated pictures.
            Case "Knife Pleats"
                sSkirt = "Pleated"
                sSkirtStyle = sSkirt
            ' Any other skirt style falls back to the Classic front and back pictures.
            Case Else
                sSkirt = "Classic"
                sSkirtStyle = sSkirt
        End Select

        'WaistFit include
        Select Case sStyle
            ' Ballerina and Crossover show one picture named bodice length & style, with no skirt
            ' piece and no caption.
            Case "Ballerina", "Crossover"
                sImageName = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\DRESS\" & sWaistFit & "\" & sBodiceLength & sStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' The front name uses sSkirt and the back name uses sSkirtStyle; they only differ
                ' for a wrap skirt.
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\DRESS\" & sWaistFit & "\" & sBodiceLength & sSkirt & "Front.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\DRESS\" & sWaistFit & "\" & sBodiceLength & sSkirtStyle & "Back.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '(Jumpsuit)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                       [JumpsuitWaistlineSeamPics]
    '-----------------------------------------------------------------------------------
    Friend Sub JumpsuitWaistlineSeamPics()
        'High-Waisted and Regular-Waisted normally come from tgSBodyStyle(0)
        Dim sJumpsuitBodiceStyle As String = ""
        ' Stays empty unless the lower style is Gathered, so straight legs add nothing to the file
        ' name.
        Dim sPantStyle As String = ""

        'use FBodiceLength
        'WaistFit still needed for jumpsuits

        sJumpsuitBodiceStyle = GetGSJumpsuitStyle()

        'get pants style to get Gathered or Straight and it normally comes from tgSBodyStyle(1)
        'Jumpsuit pant style to determine gathered
        '  See lrcSeams_DblClick
        'jumpsuit leg style
        'see frmSilhouettes pnFrontPants_Click

        sWaistFit = GetGSWaistFit()
        ' The same fit and waistline bodice-length getters as the dress pictures, but the folder
        ' here is JUMPSUIT.
        sBodiceLength = GetGSWaistlineBodiceLength()

        ' Only the exact text "Gathered" marks gathered legs; every other leg style uses the plain
        ' picture.
        If udtStyleText.LStyle = "Gathered" Then sPantStyle = "Gathered"

        'WaistFit include
        sImageName1 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\JUMPSUIT\" & sWaistFit & "\" & sBodiceLength & sJumpsuitBodiceStyle & sPantStyle & "Front.png"
        ' File name order is bodice length, jumpsuit bodice style, pant style, then view. For
        ' example, bodice length B, bodice style J and gathered legs give B & J &
        ' "GatheredBack.png" in the fit folder.
        sImageName2 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\JUMPSUIT\" & sWaistFit & "\" & sBodiceLength & sJumpsuitBodiceStyle & sPantStyle & "Back.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [PeplumStylePics]
    '-----------------------------------------------------------------------------------
    Friend Sub PeplumStylePics()
        ' The peplum name piece handed to whichever belt variant is chosen below.
        Dim sPeplumStyle As String = ""

        'PeplumStyle can be Scarf Hem
        'need abbr Handkerchief
        'or can be 
        'Flounce, Graduated, Petal, Gathered, Split, Pleated, Shirred, Handkerchief

        Select Case udtStyleText.PeplumStyle
            ' Scarf Hem reuses the Handkerchief pictures. Every other peplum text is used
            ' unchanged, spaces included, so it must match the peplum file names.
            Case "Scarf Hem"
                sPeplumStyle = "Handkerchief"
            Case Else
                sPeplumStyle = udtStyleText.PeplumStyle
        End Select

        ' The front and back belt flags choose one of four layouts: no belt, both belted, front
        ' only, or back only. The belted variants splice the midriff style into the belt picture
        ' names.
        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False Then
            ' see confirm point 3

            'if ever the user uses the box cut option then the skirt (peplum) will matter

            PeplumStylePicsNoBelt(sPeplumStyle)

        Else
            ' When both sides are belted, both the front and back views use Belt pictures.
            If udtStyle.BeltedFront = True And udtStyle.BeltedBack = True Then

                PeplumStyleBeltFrontAndBackPics(sPeplumStyle)

            Else
                ' When only the front is belted, the front view is a Belt picture and the back
                ' view is a plain Peplum picture.
                If udtStyle.BeltedFront = True And udtStyle.BeltedBack = False Then

                    'WaistFit include
                    PeplumStylePicsBeltFrontOnly(sPeplumStyle)

                Else
                    ' When only the back is belted, the front view is a plain Peplum picture and
                    ' the back view is a Belt picture.
                    If udtStyle.BeltedFront = False And udtStyle.BeltedBack = True Then

                        'WaistFit include
                        PeplumStyleBeltBackOnlyPics(sPeplumStyle)
                    Else
                    End If
                End If
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [PeplumStylePicsBeltFrontOnly]
    '-----------------------------------------------------------------------------------
    Friend Sub PeplumStylePicsBeltFrontOnly(sPeplumStyle As String)

        ' The midriff style text picks the layout and is also spliced into the belt names.
        ' Gathered gets belt-making steps, Cummerbund and Pleated share a make-belt row, and any
        ' other midriff skips the make-belt picture.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"

                ' With a gathered midriff, these peplum groups decide whether a separate
                ' make-peplum picture is shown and whether a hem picture follows the seams
                ' picture.
                Select Case sPeplumStyle
                    ' Shirred, Flounce and Handkerchief peplums first show the make-belt and
                    ' make-peplum pictures, then the belted front beside the plain back, then the
                    ' belt seams picture, with dividers between the rows.
                    Case "Shirred", "Flounce", "Handkerchief"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Make Belt", "Make Peplum")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Graduated, Petal and Split put make belt, front and back in one
                    ' three-picture row, then seams beside hem. For example, with a Gathered
                    ' midriff and a Petal peplum the names are MakeBeltGathered,
                    ' BeltGatheredPetalFront, PeplumPetalBack, then BeltGatheredPetalSeams and
                    ' BeltGatheredPetalHem.
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    ' Any other peplum with a gathered midriff uses the three-picture row followed
                    ' by the belt seams picture, with no hem picture.
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            ' Cummerbund and Pleated midriffs always start with the make-belt, belted front and
            ' plain back row. The peplum switch below only adds rows after it.
            Case "Cummerbund", "Pleated"
                'combine
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")

                ' These follow-up rows come after the shared row. Only Gathered adds a make-peplum
                ' row, and only Graduated, Petal and Split get a hem picture.
                Select Case sPeplumStyle
                    ' A gathered peplum adds a make-peplum row with a blank first caption, then
                    ' the peplum seams picture. Its front view in this second row is the plain
                    ' Peplum front.
                    Case "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "Front", "Back")

                        'divider line
                        InsertImageDivider()

                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' These peplums add a divider, then the belt seams and hem pictures side by
                    ' side.
                    Case "Graduated", "Petal", "Split"
                        'divider line
                        InsertImageDivider()

                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else

                        'divider line
                        InsertImageDivider()

                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            ' Any other midriff style has no make-belt picture. The peplum group decides whether a
            ' make-peplum picture leads the front/back row and whether a hem picture follows.
            Case Else
                Select Case sPeplumStyle
                    ' These peplums are made first, so the make-peplum picture is the first of
                    ' three, captioned Make Peplum, followed by the belt seams picture.
                    Case "Shirred", "Flounce", "Handkerchief", "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Peplum", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' These peplums show the front/back pair, then seams beside hem.
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [PeplumStyleBeltBackOnlyPics]
    '-----------------------------------------------------------------------------------
    Friend Sub PeplumStyleBeltBackOnlyPics(sPeplumStyle As String)


        ' Mirrors the front-only layout with the sides swapped: the front view is the plain Peplum
        ' picture and the back view is the Belt picture. The seams and hem pictures here are
        ' always the Peplum versions, not the Belt versions.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                ' Same peplum grouping as the front-only layout: make-peplum pictures for the
                ' first group, a hem picture for Graduated, Petal and Split, and the seams picture
                ' alone otherwise.
                Select Case sPeplumStyle
                    ' For example, a Gathered midriff and a Flounce peplum show MakeBeltGathered
                    ' beside MakeFlouncePeplum, then PeplumFlounceFront beside
                    ' BeltGatheredFlounceBack, then PeplumFlounceSeams.
                    Case "Shirred", "Flounce", "Handkerchief"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Make Belt", "Make Peplum")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' The make belt, plain front and belted back pictures share one row, followed
                    ' by the peplum seams and hem pictures.
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            ' A fixed first row of make belt, plain peplum front and belted back, always shown for
            ' these two midriffs before the peplum-specific rows.
            Case "Cummerbund", "Pleated"
                'combine
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")

                ' Only a Gathered peplum adds a make-peplum row. Graduated, Petal and Split end
                ' with seams and hem; all others end with the seams picture.
                Select Case sPeplumStyle
                    Case "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Graduated", "Petal", "Split"
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            ' With no make-belt step, the front is the plain Peplum picture and the back is the
            ' Belt picture, as in the other back-only branches.
            Case Else
                Select Case sPeplumStyle
                    Case "Shirred", "Flounce", "Handkerchief", "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Peplum", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [PeplumStyleBeltFrontAndBackPics]
    '-----------------------------------------------------------------------------------
    Friend Sub PeplumStyleBeltFrontAndBackPics(sPeplumStyle As String)

        ' Both views use Belt pictures, built as "Belt" & midriff & peplum & view. For example, a
        ' Gathered midriff and a Split peplum give BeltGatheredSplitFront.png and
        ' BeltGatheredSplitBack.png.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                ' The peplum groups match the single-side layouts: make pictures for Shirred,
                ' Flounce and Handkerchief, and a hem picture for Graduated, Petal and Split.
                Select Case sPeplumStyle
                    Case "Shirred", "Flounce", "Handkerchief"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Make Belt", "Make Peplum")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Belt", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            ' Cummerbund and Pleated midriffs always open with the make-belt and make-peplum pair
            ' and a divider, whatever the peplum. The peplum switch below adds the remaining rows.
            Case "Cummerbund", "Pleated"
                'combine
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Make Belt", "Make Peplum")
                'divider line
                InsertImageDivider()
                ' After the opening pair, Gathered shows the belted front/back pair and the peplum
                ' seams picture. Graduated, Petal and Split show seams and hem, and all others
                ' only the belt seams picture.
                Select Case sPeplumStyle
                    Case "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
            ' With any other midriff, the first peplum group gets a make-peplum picture before the
            ' belted pair. The other groups start directly with the belted front/back pair.
            Case Else
                Select Case sPeplumStyle
                    Case "Shirred", "Flounce", "Handkerchief", "Gathered"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Make Peplum", "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Graduated", "Petal", "Split"
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Hem.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        'combine
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Front.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Back.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                        'divider line
                        InsertImageDivider()

                        'combine
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Belt" & udtStyleText.MidriffStyle & sPeplumStyle & "Seams.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [PeplumStylePicsNoBelt]
    '-----------------------------------------------------------------------------------
    Friend Sub PeplumStylePicsNoBelt(sPeplumStyle As String)

        ' Without a belt, every name uses the Peplum prefix and the midriff style is never read.
        Select Case sPeplumStyle
            ' Unlike the belted layouts, Pleated is in this group, so a pleated peplum gets a
            ' make-peplum picture here. The make picture leads a three-picture row with a blank
            ' first caption, then the seams picture follows.
            Case "Shirred", "Flounce", "Handkerchief", "Gathered", "Pleated"
                'combine
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Make" & sPeplumStyle & "Peplum.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "Front", "Back")
                'divider line
                InsertImageDivider()
                'combine
                sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            ' These peplums show the front/back pair, then the seams and hem pictures side by
            ' side.
            Case "Graduated", "Petal", "Split"
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                'divider line
                InsertImageDivider()
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Hem.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
            ' Any other peplum, including one whose text is not in the lists above, shows the
            ' front/back pair and then the seams picture.
            Case Else
                'combine
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Front.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Back.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
                'divider line
                InsertImageDivider()
                'combine
                sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\Peplum" & sPeplumStyle & "Seams.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                       [MidriffStylePics]
    '-----------------------------------------------------------------------------------
    Friend Sub MidriffStylePics()
        ' The file-name midriff piece. It starts as the midriff style text and is forced to
        ' Straight for jumpsuits.
        Dim sMidriffStyleAbbr As String = ""

        'straights can live with front back for ths wide belt

        sMidriffStyleAbbr = udtStyleText.MidriffStyle '(Straight, Gathered, Cummerbund, Pleated, Wrap)

        ' The midriff style name and the waist fit both go into the file names, in the folder
        ' SEAMS\WAISTLINE\garment\fit.
        sFStyle = GetGSMidriffStyleName()
        sWaistFit = GetGSWaistFit()

        ' Only dresses, jackets and jumpsuits set the garment folder here; jackets use the Dress
        ' pictures.
        Select Case giGarmentType
            Case gtDress, gtJacket
                sGarment = "Dress"
            Case gtJumpsuit
                sGarment = "Jumpsuit"
                ' Jumpsuits always use the Straight midriff pictures. The switch below still tests
                ' the original midriff text, so a gathered jumpsuit midriff shows MakeBeltGathered
                ' beside Straight front and back pictures.
                sMidriffStyleAbbr = "Straight"
        End Select

        'for this special occasion only front and back images for all midriff styles
        Select Case udtStyleText.MidriffStyle
            ' A gathered midriff puts the make-belt picture before front and back, in one
            ' uncaptioned row. For a dress with fit F, style name N and a Gathered midriff, the
            ' front is "SEAMS\WAISTLINE\Dress\" & F & "\Midriff" & N & "GatheredFront.png".
            Case "Gathered"
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                'WaistFit include
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Front.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Back.png"
                'combine 3 images
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
            ' Cummerbund and Pleated midriffs use the same three-picture layout as Gathered, with
            ' their own make-belt picture.
            Case "Cummerbund", "Pleated"
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\MakeBelt" & udtStyleText.MidriffStyle & ".png"
                'WaistFit include
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Front.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Back.png"
                'combine 3 images
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
            ' All other midriff styles show only the front and back pictures, captioned Front and
            ' Back, with no make-belt step.
            Case Else
                'WaistFit include
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Front.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\WAISTLINE\" & sGarment & "\" & sWaistFit & "\Midriff" & sFStyle & sMidriffStyleAbbr & "Back.png"
                'combine 2 images
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit, Shirt, Sheath)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [YokeSeamPics]
    '-----------------------------------------------------------------------------------
    Friend Sub YokeSeamPics()
        'HERE we are talking about Center/Sideseams  with Yoke
        'this is GSQuickRef

        'Yoke seams can exist for Front or Back or Both
        'Yoke line can have Fullness of Straight

        'There is also a command button btnCBack for Shirts

        'Yoke images are now FBodiceGarmentType

        Select Case giGarmentType
            ' Jeanskirts choose between the gathered and straight armscye yoke pictures by the
            ' lower style text alone.
            Case GarmentTypes.Jeanskirt
                If udtStyleText.LStyle = "Gathered" Then
                    sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeGathers.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeStraight.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
            ' Skirts always show the gathered yoke picture, without looking at any yoke setting.
            Case GarmentTypes.Skirt
                sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeGathers.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' For other garments, a Dress Shirt is handled first and always captioned Back
                ' Yoke. All other styles go through the gathers, ease and yoke-seam checks below.
                Select Case udtStyleText.UStyle
                    Case "Dress Shirt"
                        'example center pleat yoke
                        If udtStyle.CbBoxPleat Then
                            ' A dress shirt with a center-back box pleat shows the center-pleat
                            ' yoke; otherwise it shows the straight armscye yoke.
                            sImageName = udtImagePath.GuideSheets & "YOKES\CenterPleatYoke.png"
                        Else
                            sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeStraight.png"
                        End If
                        PlaceImageWithCaptionAbove(sImageName, "Back Yoke")
                    Case Else

                        ' Any yoke gathers take precedence over the yoke seam type, the darts and
                        ' the box pleats, and show only the gathered picture.
                        If udtSetting.YokeGathers > 0 Then
                            sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeGathers.png"
                            PlaceImageWithCaptionAbove(sImageName, "")

                        ElseIf udtStyle.YokeSeam = YokeType.yskExposedArmEase And udtStyle.FDarts = 1 Then
                            'inserts can be for BOTH

                            'if fyoke is true, the back is where the extra fullness goes
                            If udtStyle.FYoke Then
                                ' With exposed arm ease and exactly one front dart, the front yoke
                                ' takes the darted picture. The back picture is chosen by yoke
                                ' style, and a divider is inserted before it even when no front
                                ' picture was placed.
                                sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeDarted.png"
                                PlaceImageWithCaptionAbove(sImageName, "Front Yoke")
                            End If
                            If udtStyle.BYoke Then
                                'divider line
                                InsertImageDivider()
                                ' The yoke style picks the back shape: 2 is curved, 3 is vee, and
                                ' any other value is straight. The same mapping is used in the
                                ' yoke-seam branches below.
                                Select Case udtStyle.YokeStyle
                                    Case 2
                                        sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeCurved.png"
                                    Case 3
                                        sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeVee.png"
                                    Case Else
                                        sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeStraight.png"
                                End Select
                                PlaceImageWithCaptionAbove(sImageName, "Back Yoke")
                            End If

                        Else 'yoke seam

                            ' A front or back center box pleat replaces every yoke seam picture
                            ' with the center-pleat yoke.
                            If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
                                sImageName = udtImagePath.GuideSheets & "YOKES\CenterPleatYoke.png"
                                PlaceImageWithCaptionAbove(sImageName, "")
                            Else
                                ' The yoke seam type picks the picture family. A yoke seam value
                                ' not listed here places nothing.
                                Select Case udtStyle.YokeSeam
                                    Case YokeType.yskExposedArmEase

                                        'inserts can be for front and back
                                        Select Case udtStyle.YokeStyle
                                            Case 2
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeCurved.png"
                                            Case 3
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeVee.png"
                                            Case Else
                                                ' ProgramFlag 6 swaps the straight armscye yoke for
                                                ' the straight tuxedo yoke. Curved and vee yokes are
                                                ' not affected by the flag.
                                                Select Case udtGlobal.ProgramFlag
                                                    Case 6
                                                        sImageName = udtImagePath.GuideSheets & "YOKES\TuxedoYokeStraight.png"
                                                    Case Else
                                                        sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeStraight.png"
                                                End Select
                                        End Select

                                        PlaceImageWithCaptionAbove(sImageName, "")
                                    ' The chest yoke follows the same shape mapping: 2 curved, 3
                                    ' vee, otherwise straight.
                                    Case YokeType.yskEaseAtChestYoke
                                        'inserts can be for front and back
                                        Select Case udtStyle.YokeStyle
                                            Case 2
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ChestYokeCurved.png"
                                            Case 3
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ChestYokeVee.png"
                                            Case Else
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ChestYokeStraight.png"
                                        End Select
                                        PlaceImageWithCaptionAbove(sImageName, "")
                                    ' The tuxedo yoke always shows a front picture captioned Front
                                    ' Yoke. When a back yoke is also set, a divider and a matching
                                    ' armscye back picture follow, using the same shape mapping.
                                    Case YokeType.yskTuxedo

                                        Select Case udtStyle.YokeStyle
                                            Case 2
                                                sImageName = udtImagePath.GuideSheets & "YOKES\TuxedoYokeCurved.png"
                                            Case 3
                                                sImageName = udtImagePath.GuideSheets & "YOKES\TuxedoYokeVee.png"
                                            Case Else
                                                sImageName = udtImagePath.GuideSheets & "YOKES\TuxedoYokeStraight.png"
                                        End Select
                                        PlaceImageWithCaptionAbove(sImageName, "Front Yoke")
                                        If udtStyle.BYoke Then
                                            'divider line
                                            InsertImageDivider()
                                            Select Case udtStyle.YokeStyle
                                                Case 2
                                                    sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeCurved.png"
                                                Case 3
                                                    sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeVee.png"
                                                Case Else
                                                    sImageName = udtImagePath.GuideSheets & "YOKES\ArmscyeYokeStraight.png"
                                            End Select
                                            PlaceImageWithCaptionAbove(sImageName, "Back Yoke")
                                        End If

                                    ' A neckline yoke has a single picture whatever the yoke
                                    ' style.
                                    Case YokeType.yskEaseAtNeck
                                        sImageName = udtImagePath.GuideSheets & "YOKES\NecklineYoke.png"
                                        PlaceImageWithCaptionAbove(sImageName, "")

                                    ' The V-shaped ease yoke is curved only for style 2; every
                                    ' other style, including straight, gets the vee picture.
                                    Case YokeType.yskVShapedEase
                                        Select Case udtStyle.YokeStyle
                                            Case 2
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ShoulderYokeCurved.png"
                                            Case Else
                                                sImageName = udtImagePath.GuideSheets & "YOKES\ShoulderYokeVee.png"
                                        End Select
                                        PlaceImageWithCaptionAbove(sImageName, "")
                                End Select
                            End If
                        End If
                End Select
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [LeotardPrincessPics]
    '-----------------------------------------------------------------------------------
    Friend Sub LeotardPrincessPics()
        ' Only the abbreviation variable feeds the file names below; the module-level sFStyle is
        ' set from the same getter but is not read here.
        Dim sFStyleAbbr As String = ""
        Dim sFDarts As String = ""
        Dim sBDarts As String = ""

        ' The leg and bodice-length pieces are cleared next because they are shared and only set
        ' under some conditions below.
        sFStyleAbbr = GetGSFrontStyle()
        sLegStyle = ""
        sBodiceLength = ""

        'make sure no space is between the bodicelength- legs
        'example Straight With Panel  (text) should be StraightWithPanel (abbr)
        'example Straight Without Panel  (text) should be StraightWithoutPanel (abbr)

        sFStyle = GetGSFrontStyle()
        ' The dart text is added only when there are darts on that side; otherwise the piece stays
        ' empty and drops out of the name.
        If udtStyle.FDarts > 0 Then sFDarts = Replace(udtStyleText.FDarts, " ", "")
        If udtStyle.BDarts > 0 Then sBDarts = Replace(udtStyleText.BDarts, " ", "")

        ' Only a crotch panel adds a leg piece here; a LittleBoy leg style is not checked in this
        ' Sub.
        If udtStyle.CrotchPanel = True Then sLegStyle = "Panel"
        ' Only ULength 1 and 3 add their length text to the name; every other length leaves it
        ' out.
        Select Case udtStyle.ULength
            Case 1, 3
                sBodiceLength = udtStyleText.ULength
        End Select
        ' Darts on both sides give a front/back pair. Darts on one side give a single captioned
        ' picture, and no darts place nothing. For example, front darts with text D, ULength 1
        ' with text L and a crotch panel give "LEOTARDS\PRINCESS\FRONT\" & style & D & L &
        ' "Panel.png".
        If udtStyle.FDarts > 0 And udtStyle.BDarts > 0 Then
            sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\PRINCESS\FRONT\" & sFStyleAbbr & sFDarts & sBodiceLength & sLegStyle & ".png"
            sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\PRINCESS\BACK\" & sFStyleAbbr & sBDarts & sBodiceLength & sLegStyle & ".png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        ElseIf udtStyle.FDarts > 0 Then
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\PRINCESS\FRONT\" & sFStyleAbbr & sFDarts & sBodiceLength & sLegStyle & ".png"
            PlaceImageWithCaptionAbove(sImageName, "Front")
        ElseIf udtStyle.BDarts > 0 Then
            sImageName = udtImagePath.GuideSheets & "LEOTARDS\PRINCESS\BACK\" & sFStyleAbbr & sBDarts & sBodiceLength & sLegStyle & ".png"
            PlaceImageWithCaptionAbove(sImageName, "Back")
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '(Dress, Jumpsuit, Shirt, Sheath)
    '
    '(Closures)
    '           Short        NC      REG      Long                                 JZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [LeotardCenterSeamsPics]
    '-----------------------------------------------------------------------------------
    Friend Sub LeotardCenterSeamsPics()
        Dim sFClosureAbbr As String = ""
        Dim sBClosureAbbr As String = ""
        Dim sFDarts As String = ""
        Dim sBDarts As String = ""
        'the variable FIsNC is used to find out if the back neck is a nc mock turtle neck which has a true back closure in addition to the nc neck which is also all of the front closure
        Dim bFIsNC As Boolean = False
        Dim bBIsNC As Boolean = False
        ' A local that shadows the module-level sFStyle, so this Sub never changes the shared
        ' front style.
        Dim sFStyle As String = GetGSFrontStyle()

        ' The shared leg and length pieces are reset because they are only set under some
        ' conditions below.
        sLegStyle = ""
        sBodiceLength = ""

        sFClosureAbbr = GetGSFrontClosureAbbr()
        sBClosureAbbr = GetGSBackClosureAbbr()
        'IMPORTANT------------------------------------------------------------------------------------------------------------------
        'may not need this check all closures must have their own cases
        'just incase use unitcloser making closure to be sure
        '---------------------------------------------------------------------------------------------------------------------------
        If udtStyle.FDarts > 0 Then sFDarts = Replace(udtStyleText.FDarts, " ", "")
        If udtStyle.BDarts > 0 Then sBDarts = Replace(udtStyleText.BDarts, " ", "")

        If udtStyle.CrotchPanel = True Then sLegStyle = "Panel"
        ' This check runs after the crotch-panel check, so a LittleBoy leg style replaces Panel in
        ' the name when both are set.
        If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then sLegStyle = "LittleBoy"
        ' As in the other leotard Subs, only ULength 1 and 3 put their length text into the name.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then sBodiceLength = udtStyleText.ULength

        ' Both NC flags are set together, only for the LittleBoy leg style, so they are always
        ' equal here. A LittleBoy leotard shows both sides, taking the NC folder for whichever
        ' side has no zipper.
        If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then bFIsNC = True
        If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then bBIsNC = True

        ' The closure folder and the file prefix repeat the closure abbreviation. For example,
        ' zippers on both sides with front style S and no darts, length or leg pieces give
        ' "LEOTARDS\FRONT\ZIP\ZIPS.png" and "LEOTARDS\BACK\ZIP\ZIPS.png".
        If sFClosureAbbr = "ZIP" And sBClosureAbbr = "ZIP" Then
            sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\FRONT\ZIP\ZIP" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
            sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\BACK\ZIP\ZIP" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        ElseIf sFClosureAbbr = "ZIP" Then
            'front zip
            If bBIsNC = True Then
                ' The front zipper is paired with the NC back picture, which uses the back darts.
                sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\FRONT\ZIP\ZIP" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
                sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\BACK\NC\NC" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\FRONT\ZIP\ZIP" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "Front")
            End If
        ElseIf sBClosureAbbr = "ZIP" Then
            'back zip
            If bFIsNC = True Then
                ' The back zipper is paired with the NC front picture, which uses the front darts.
                sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\FRONT\NC\NC" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
                sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\BACK\ZIP\ZIP" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Else
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\BACK\ZIP\ZIP" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "Back")
            End If
        ElseIf bFIsNC = True And bBIsNC = True Then
            ' With no zipper on either side and the LittleBoy leg style, both NC pictures are
            ' shown as a pair. Without the LittleBoy style, none of the branches that follow
            ' places a picture.
            sImageName1 = udtImagePath.GuideSheets & "LEOTARDS\FRONT\NC\NC" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
            sImageName2 = udtImagePath.GuideSheets & "LEOTARDS\BACK\NC\NC" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        Else
            'front NC
            If bFIsNC = True Then
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\FRONT\NC\NC" & sFStyle & sFDarts & sBodiceLength & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "Back")
            Else
                'back NC
                If bBIsNC = True Then
                    If udtStyle.BClosure = 2 Then
                        sImageName = udtImagePath.GuideSheets & "CLOSURES\GussetNeck.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Else
                        sImageName = udtImagePath.GuideSheets & "LEOTARDS\BACK\NC\NC" & sFStyle & sBDarts & sBodiceLength & sLegStyle & ".png"
                        PlaceImageWithCaptionAbove(sImageName, "Back")
                    End If
                End If
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [ActivewearPrincessPics]
    '-----------------------------------------------------------------------------------
    Friend Sub ActivewearPrincessPics(bMakePrincess As Boolean, bBMakePrincess As Boolean)
        ' The princess flags come from the caller. This Sub only reads the front style and the
        ' upper length to build names.
        Dim sFStyleAbbr As String = ""

        sFStyleAbbr = GetGSFrontStyle()
        sGarment = "Sheath"

        ' By default the picture comes from the Sheath folder with no length piece. ULength 1 or 3
        ' switches to the Dress folder with the fixed text Waist, not the length text the leotard
        ' Subs use.
        sBodiceLength = ""
        Select Case udtStyle.ULength
            Case 1, 3
                sBodiceLength = "Waist"
                sGarment = "Dress"
        End Select

        ' For example, front style S with ULength 3 and both flags gives
        ' "DARTS\Dress\FRONT\SPrincessWaist.png" beside "DARTS\Dress\BACK\SPrincessWaist.png".
        ' With neither flag set, nothing is placed.
        If bMakePrincess = True And bBMakePrincess = True Then
            sImageName1 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\" & sFStyleAbbr & "Princess" & sBodiceLength & ".png"
            sImageName2 = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\" & sFStyleAbbr & "Princess" & sBodiceLength & ".png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        ElseIf bMakePrincess = True Then
            sImageName = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\" & sFStyleAbbr & "Princess" & sBodiceLength & ".png"
            PlaceImageWithCaptionAbove(sImageName, "Front")
        ElseIf bBMakePrincess = True Then
            sImageName = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\BACK\" & sFStyleAbbr & "Princess" & sBodiceLength & ".png"
            PlaceImageWithCaptionAbove(sImageName, "Back")
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    '(Swimwear)
    '
    '(Closures)
    '           Short        NC    REG      Long                    JZIP    LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [SwimwearPics]
    '-----------------------------------------------------------------------------------
    Friend Sub SwimwearPics()
        Dim sFStyleAbbr As String = ""

        sFStyleAbbr = GetGSFrontStyle()
        ' The shared princess, length and leg pieces are cleared because each is only set under
        ' some conditions below.
        sPrincess = ""
        sBodiceLength = ""
        sLegStyle = ""

        sSkirt = ""
        ' Only ULength 1 and 3 add their length text. The Tankini No Skirt case clears it again
        ' further down.
        Select Case udtStyle.ULength
            Case 1, 3
                sBodiceLength = udtStyleText.ULength
        End Select

        ' As in the leotard Subs, the LittleBoy check runs second and so overrides Panel.
        If udtStyle.CrotchPanel = True Then sLegStyle = "Panel"
        If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then sLegStyle = "LittleBoy"

        ' Any front darts add the Princess piece to the swimwear names; the back darts are not
        ' checked.
        If udtStyle.FDarts > 0 Then sPrincess = "Princess"

        ' The skirt piece is only filled for Tankini, so Maillot and Bikini names never include
        ' it.
        If udtStyleText.UStyle = "Tankini" Then
            Select Case udtStyleText.LStyle
                ' No Skirt also drops the length piece, so the final tankini name is just the
                ' front style and princess pieces.
                Case "No Skirt"
                    'no itg for skirt
                    sSkirt = ""
                    sBodiceLength = ""
                ' Slash Waist and Scarf Hem both map to the Handkerchief pictures. Every other
                ' skirt text is used unchanged.
                Case "Slash Waist", "Scarf Hem"
                    sSkirt = "Handkerchief"
                Case Else
                    sSkirt = udtStyleText.LStyle
            End Select


        End If

        Select Case udtStyleText.UStyle
            ' Maillot pictures live in a folder named by the style text and start with that text
            ' again. The cut-out bodice uses its own three-step sequence, with the leg piece in
            ' the second and third pictures.
            Case "Maillot"

                'maillot BODICE STYLE cut out
                If udtStyleText.BodiceStyle = "Cut Out" Then
                    'first item then divider then leg style
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\Maillot\MaillotCutOut.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    'divider line
                    InsertImageDivider()
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\Maillot\MaillotCutOut" & sLegStyle & "1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    'divider line
                    InsertImageDivider()
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\Maillot\MaillotCutOut" & sLegStyle & "2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    ' A LittleBoy leg with ULength 1 or 3 is shown as two numbered pictures with a
                    ' divider. Other lengths use one picture whose leg piece is LittleBoy.
                    If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then
                        If udtStyle.ULength = 1 Or udtStyle.ULength = 3 Then
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & sPrincess & sBodiceLength & "LittleBoy1.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            'divider line
                            InsertImageDivider()
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & sPrincess & sBodiceLength & "LittleBoy2.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        Else
                            'Peasant, Circle, Unpleated, Pleated
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & sPrincess & sBodiceLength & sLegStyle & ".png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If
                    Else
                        ' A Ballerina bodice adds its numbered first picture and a divider before
                        ' the usual maillot picture.
                        If udtStyleText.BodiceStyle = "Ballerina" Then
                            'first item then divider then bottom style
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & sPrincess & sBodiceLength & "1.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            'divider line
                            InsertImageDivider()
                        End If

                        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & sPrincess & sBodiceLength & sLegStyle & ".png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    End If
                End If
            ' A Ballerina tankini shows its bodice picture first. Then an optional skirt picture,
            ' and finally the tankini picture built from front style, princess, length and skirt
            ' pieces.
            Case "Tankini"
                If udtStyleText.BodiceStyle = "Ballerina" Then
                    'first item then divider then bottom style
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\TANKINI\Tankini" & sFStyleAbbr & sPrincess & sBodiceLength & "1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    'divider line
                    InsertImageDivider()
                End If

                ' Only a non-zero lower style with the text Gored or Gathered adds a separate
                ' skirt picture and divider. Only the gored one includes the length piece.
                If udtStyle.LStyle > 0 Then
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\TANKINI\TankiniSkirtGored" & sBodiceLength & ".png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            'divider line
                            InsertImageDivider()
                        Case "Gathered"
                            sImageName = udtImagePath.GuideSheets & "SWIMWEAR\TANKINI\TankiniSkirtGathered.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            'divider line
                            InsertImageDivider()
                    End Select
                End If


                ' For example, front style S with darts, ULength text L and a Scarf Hem skirt give
                ' "SWIMWEAR\TANKINI\TankiniSPrincessL" & "Handkerchief.png".
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\TANKINI\Tankini" & sFStyleAbbr & sPrincess & sBodiceLength & sSkirt & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            ' Any other upper style is treated as a bikini. The top picture is built from front
            ' style and princess pieces only.
            Case Else
                'Bikini
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\Bikini\Bikini" & sFStyleAbbr & sPrincess & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

                ' The bottom comes from the PANTIES folder, named by panty style text, princess
                ' and leg pieces, and follows the top without a divider.
                sImageName = udtImagePath.GuideSheets & "PANTIES\" & udtStyleText.PantyStyle & sPrincess & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select

    End Sub

    '-----------------------------------------------------------------------------------
    '                           [SwimwearPrincessPics]
    '-----------------------------------------------------------------------------------
    Friend Sub SwimwearPrincessPics()
        Dim sFStyleAbbr As String = ""

        sFStyleAbbr = GetGSFrontStyle()
        sLegStyle = ""
        sBodiceLength = ""
        ' The field is set, but the file name below uses the literal Princess text instead.
        sPrincess = "Princess"

        If udtStyle.CrotchPanel = True Then sLegStyle = "Panel"
        If udtStyle.LeotardLegStyle = LegLeotardStyle.llsLittleBoy Then sLegStyle = "LittleBoy"

        ' Lengths 1 and 3 add their length text and clear the leg piece, so panel and LittleBoy
        ' legs only show up in the name for other lengths.
        Select Case udtStyle.ULength
            Case 1, 3
                sBodiceLength = udtStyleText.ULength
                sLegStyle = ""
        End Select

        ' For example, UStyle Maillot, front style S, ULength 2 and a crotch panel give
        ' "SWIMWEAR\Maillot\MaillotSPrincess1Panel.png". With ULength 1 and text L the name is
        ' "MaillotSPrincessL1.png".
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\" & udtStyleText.UStyle & "\" & udtStyleText.UStyle & sFStyleAbbr & "Princess" & sBodiceLength & "1" & sLegStyle & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-----------------------------------------------------------------------------------
    '(Pants, Shorts)
    '
    '(Closures)
    '               Short        REG      Long                  JZIP   LRZIP
    'WaistFit
    'Unfitted
    'Semifitted
    'Fitted
    '-----------------------------------------------------------------------------------
    '                           [PantSideseamPics]
    '-----------------------------------------------------------------------------------
    Friend Sub PantSideseamPics()
        Dim sFClosureAbbr As String = ""
        Dim sFStyleAbbr As String = ""

        ' The closure and style abbreviations are only used in the last branch. The first two
        ' branches rebuild the style from the lower style text and always use NC or a gusset
        ' picture.
        sFClosureAbbr = GetGSLowerSideClosureAbbr()
        sFStyleAbbr = GetGSPantsSideseamStyle()

        ' The lower style text decides whether there is an active sideseam at all.
        Select Case udtStyleText.LStyle
            ' The style text with its spaces removed becomes NoSideseam. A pant gusset shows the
            ' NCNoSideseamSs picture beside the crotch gusset; otherwise NCNoSideseam.png is shown
            ' alone.
            Case "No Sideseam"
                'this means no sideseams
                'no Ss does not require a closure
                sFStyleAbbr = Replace(udtStyleText.LStyle, " ", "")

                If udtStyle.PantGusset = True Then
                    sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NC" & sFStyleAbbr & "Ss.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\CrotchGusset.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                Else
                    'no Ss does not require a closure
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NC" & sFStyleAbbr & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
            ' These styles also have no active sideseam, but a pant gusset here shows only the
            ' crotch gusset picture, with no sideseam picture beside it.
            Case "No Ss Boyfriend", "Panel", "Side Panel"
                'Here the sideseam is not active
                sFStyleAbbr = Replace(udtStyleText.LStyle, " ", "")

                ' Without a gusset, the name is NC plus the style text without spaces, such as
                ' NCSidePanel.png for Side Panel.
                If udtStyle.PantGusset = True Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\CrotchGusset.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    'no Ss does not require a closure
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NC" & sFStyleAbbr & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
            ' With an active sideseam, LPocket 3 overrides closure and gusset and shows the
            ' classic inseam pocket picture. It is named with the raw WaistFit text, not
            ' GetGSWaistFit.
            Case Else
                'The closure comes into play for caboyscout, jodhpurs, BritchesNoZip
                If udtStyle.LPocket = 3 Then
                    'ClassicInseam has no opening for LZIP, All others do
                    'only JustAnotherGusset comes with a zipper
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\ClassicInseamPkt" & udtStyleText.WaistFit & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    ' ctLongRightZipper3 shows the side gusset picture, a divider, then the
                    ' classic inseam picture named with the raw WaistFit text.
                    If udtStyle.LClosure = ClosureType.ctLongRightZipper3 Then
                        'has 2 sideseams
                        sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\SideGusset.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        'divider line
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\ClassicInseam" & udtStyleText.WaistFit & ".png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Else
                        ' Otherwise the name is closure & style. A pant gusset adds an "Ss" suffix
                        ' to the sideseam name and places the crotch gusset beside it.
                        If udtStyle.PantGusset Then
                            sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\" & sFClosureAbbr & sFStyleAbbr & "Ss.png"
                            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\CrotchGusset.png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                        Else
                            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\" & sFClosureAbbr & sFStyleAbbr & ".png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If
                    End If
                End If
        End Select

    End Sub

End Module
