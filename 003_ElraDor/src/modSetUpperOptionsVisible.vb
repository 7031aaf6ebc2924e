''' <summary>
''' Adjusts the ribbon style galleries to match the current garment choices. Each routine reads
''' numeric codes from modStructures.udtStyle and names from modStructures.udtStyleText, then works
''' on the first group of one gallery from modControlArrays. It hides items, enables or disables
''' them, and sometimes rewrites dependent style values, udtCount flags and item images. Several
''' routines end by looking up the stored value's item and checking it. The module fields GalleryGrp
''' and iIndex are shared scratch state: every routine reassigns GalleryGrp before using it. In
''' SetYokeStylesEnabled a value may be rewritten before a later step reads it.
''' </summary>
Module modSetUpperOptionsVisible
    ''' <summary>
    ''' Holds the gallery item position found just before an item is checked; each routine
    ''' overwrites it, so no value carries over between calls.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Working gallery group shared by every routine; each one reassigns it to Groups(0) of a
    ''' gallery before touching items, so the instance created here is replaced on first use.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Always False, and every SetGalleryItemVisible call in this module passes False, so these
    ''' routines only ever hide items. Two routines declare a local bVisible, also False, that
    ''' shadows this field.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False

    ''' <summary>
    ''' Hides hem shape items 2 and 4 for every style, then hides more by LStyle and checks the item
    ''' for the stored HemShape. For example, LStyle 17 with LYoke 3 hides 2, 4, 6 and 8, and with
    ''' any other LYoke it hides 2, 4 and 8. There is no Try here, so a failing lookup or index
    ''' raises to the caller.
    ''' </summary>
    Friend Sub SetDressSkirtHemShapeVisible()
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        Select Case modStructures.udtStyle.LStyle
            Case 17 'Dirndl
                If modStructures.udtStyle.LYoke = 3 Then modDesignerDB.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            Case 2, 4 'A , Asymmetrical
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            Case 5 'Trumpet
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            ' Circle hides nothing beyond the items 2 and 4 already hidden above; any LStyle not
            ' listed behaves the same way.
            Case 3 'Circle
        End Select
        ' The selection is re-checked after the hiding, so the gallery shows the saved HemShape;
        ' its position comes from GetGalleryItemIndex, not from HemShape used directly as an
        ' index.
        iIndex = modDesignerDB.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.HemShape)
        GalleryGrp.Items.Item(iIndex).Checked = True

    End Sub
    ''' <summary>
    ''' Sets udtCount.HemlineTreatment to True only for "Straight" and "Gathered" and to False for
    ''' the seven other listed names; any other PeplumStyle text, including an empty one, leaves the
    ''' flag as it was. The galleryOptions2 group is only changed in the Waistband case.
    ''' </summary>
    Friend Sub SetPeplumStylesEnabled()
        GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)
        Select Case modStructures.udtStyleText.PeplumStyle
            Case "Straight"
                modStructures.udtCount.HemlineTreatment = True
            Case "Gathered"
                modStructures.udtCount.HemlineTreatment = True
            Case "Graduated"
                modStructures.udtCount.HemlineTreatment = False
            Case "Handkerchief"
                modStructures.udtCount.HemlineTreatment = False
            Case "Pleated"
                modStructures.udtCount.HemlineTreatment = False
            Case "Flounce"
                modStructures.udtCount.HemlineTreatment = False
            Case "Petal"
                modStructures.udtCount.HemlineTreatment = False
            Case "Split"
                modStructures.udtCount.HemlineTreatment = False
            Case "Waistband"
                modStructures.udtCount.HemlineTreatment = False
                ' A waistband peplum disables items 1 and 2 of galleryOptions2 and clears both
                ' belt flags. Those same two items then get their captions changed, after the
                ' flags are already False.
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, False)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, False)
                modStructures.udtStyle.BeltedFront = False
                modStructures.udtStyle.BeltedBack = False
                modDesignerDB.ChangeBeltsCaptions(GalleryGrp, 1)
                modDesignerDB.ChangeBeltsCaptions(GalleryGrp, 2)
        End Select


    End Sub

    ''' <summary>
    ''' Hides items 2 through 10, nine in all, leaving item 0, item 1 and anything above 10 as they
    ''' were.
    ''' </summary>
    Friend Sub SetGatheredSkirtHemTreatmentsVisible()
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 9, bVisible)
        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 10, bVisible)

        ' Any stored treatment above 1 is reset to 0 with its text "None", so both fields stay in
        ' step. For example, HemlineTreatment 4 becomes 0, while 0 or 1 is kept; the check below
        ' then uses the possibly reset value.
        If modStructures.udtStyle.HemlineTreatment > 1 Then
            modStructures.udtStyle.HemlineTreatment = 0
            modStructures.udtStyleText.HemlineTreatment = "None"
        End If

        iIndex = modDesignerDB.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.HemlineTreatment)
        GalleryGrp.Items.Item(iIndex).Checked = True


    End Sub


    ''' <summary>
    ''' Runs three independent Select blocks whose hiding adds up; nothing is checked or reset here.
    ''' For example, FNeckline 8 together with BClosure 3 hides items 3, 4, 6 and 7, and a "Side
    ''' Placket" style also hides item 2.
    ''' </summary>
    Friend Sub SetUpperHemShapeVisible()
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
        '***Sine Wave
        '*** Scallop = 4
        '*** ZigZag = 5
        '*** Notch = 6
        '*** Straight = 7
        Select Case modStructures.udtStyleText.UStyle
            Case "Side Placket"
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        End Select
        Select Case modStructures.udtStyle.BClosure
            Case 3, 4 'Wrap, Cross Over
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
        End Select
        Select Case modStructures.udtStyle.FNeckline
            Case 8 'Square
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            Case 11, 13, 14 'Front V, High Front V, High Front V
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        End Select


    End Sub

    ''' <summary>
    ''' Works in two stages. With no front yoke, seam item 5 in galleryOptions1 is hidden, and a
    ''' seam of 5 is moved to 1 "Chest" and checked there. The routine then switches to
    ''' galleryOptions2, where the seam value sets which yoke style items are enabled, which dart
    ''' and neck count flags are on, and which images items 1 to 3 show. Both necklines are always
    ''' reset afterwards.
    ''' </summary>
    Friend Sub SetYokeStylesEnabled()
        Dim sImage As String = ""
        If modStructures.udtStyle.FYoke = False Then
            GalleryGrp = modControlArrays.galleryOptions1.Gallery.Groups(0)
            modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, False)
            ' This reset runs before the Select below reads YokeSeam, so a seam of 5 without a
            ' front yoke takes the Chest branch, not the Tuxedo one.
            If modStructures.udtStyle.YokeSeam = 5 Then
                modStructures.udtStyle.YokeSeam = 1
                modStructures.udtStyleText.YokeSeam = "Chest"
                iIndex = modDesignerDB.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.YokeSeam)
                GalleryGrp.Items.Item(iIndex).Checked = True
            End If
        End If
        ' From here GalleryGrp is the galleryOptions2 group, so the final check uses YokeStyle in
        ' this group, not the seam group.
        GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)
        Select Case modStructures.udtStyle.YokeSeam
            Case 5 'Tuxedo
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 4, False)
                ' Inside this If FYoke is True, so Not FYoke always makes the front darts count
                ' flag False.
                If modStructures.udtStyle.FYoke = True Then
                    modStructures.udtStyle.FDarts = 0
                    modStructures.udtStyleText.FDarts = "No Darts"
                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                End If
                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True
                modStructures.udtCount.BDarts = True
                modStructures.udtCount.FNeck = True
                modStructures.udtCount.BNeck = False

                sImage = "YokeTuxedoStraight.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 1)
                sImage = "YokeTuxedoCurved.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 2)
                sImage = "YokeTuxedoVee.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 3)
            ' Disables all four style items and forces YokeStyle to 1 "Straight". No images are
            ' changed in this case, so items 1 to 3 keep the images from the last call that set
            ' them. BNeck is not touched here.
            Case 4 'Epaulet
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 3, False)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, False)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, False)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 4, False)
                modStructures.udtStyle.YokeStyle = 1
                modStructures.udtStyleText.YokeStyle = "Straight"
                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True
                ' The dart count flags follow the yoke flags inversely. For example, FYoke True
                ' with BYoke False gives FDarts False and BDarts True.
                modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                modStructures.udtCount.BDarts = Not modStructures.udtStyle.BYoke
                modStructures.udtCount.FNeck = False
            Case 3 'Armseye
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 4, True)
                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True
                modStructures.udtCount.FDarts = True
                modStructures.udtCount.BDarts = True
                modStructures.udtCount.FNeck = True
                sImage = "YokeArmscyeStraight.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 1)
                sImage = "YokeArmscyeCurved.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 2)
                sImage = "YokeArmscyeVee.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 3)
            Case 1 'Chest
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 4, False)
                ' A "Sundress" style turns off both dart count flags whatever the yoke flags are;
                ' other styles take the inverse of each yoke flag.
                If modStructures.udtStyleText.UStyle = "Sundress" Then
                    modStructures.udtCount.FDarts = False
                    modStructures.udtCount.BDarts = False
                Else
                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                    modStructures.udtCount.BDarts = Not modStructures.udtStyle.BYoke
                End If
                ' For each side that has a yoke, the dart choice and torso dart count are zeroed
                ' and that side's torso dart flag becomes Not True, that is False. This overrides
                ' the True that other branches give it.
                If modStructures.udtStyle.FYoke = True Then
                    modStructures.udtStyle.FDarts = 0
                    modStructures.udtStyleText.FDarts = "No Darts"
                    modStructures.udtStyle.NumFTorsoDarts = 0
                    modStructures.udtCount.NumFTorsoDarts = Not modStructures.udtStyle.FYoke
                End If
                If modStructures.udtStyle.BYoke = True Then
                    modStructures.udtStyle.BDarts = 0
                    modStructures.udtStyleText.BDarts = "No Darts"
                    modStructures.udtStyle.NumBTorsoDarts = 0
                    modStructures.udtCount.NumBTorsoDarts = Not modStructures.udtStyle.BYoke
                End If
                modStructures.udtCount.FNeck = True
                sImage = "YokeChestStraight.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 1)
                sImage = "YokeChestCurved.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 2)
                sImage = "YokeChestVee.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 3)
            Case 2 'Shoulder
                ' Only items 1 and 2 stay enabled. Because item 3 is disabled, a YokeStyle of 3
                ' falls back to 1 "Straight" so the check below does not land on a disabled
                ' choice.
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 3, False)
                modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 4, False)
                If modStructures.udtStyle.YokeStyle = 3 Then
                    modStructures.udtStyle.YokeStyle = 1
                    modStructures.udtStyleText.YokeStyle = "Straight"
                End If
                ' A front yoke turns off the front neck and dart count flags and clears the front
                ' dart choice; the back block below does the same for a back yoke.
                If modStructures.udtStyle.FYoke = True Then
                    modStructures.udtCount.FNeck = False
                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                    modStructures.udtStyle.FDarts = 0
                    modStructures.udtStyleText.FDarts = "No Darts"
                End If
                If modStructures.udtStyle.BYoke = True Then
                    modStructures.udtCount.BNeck = False
                    modStructures.udtCount.BDarts = Not modStructures.udtStyle.BYoke
                    modStructures.udtStyle.BDarts = 0
                    modStructures.udtStyleText.BDarts = "No Darts"
                End If

                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True
                ' Images are set in the order 3, 2, 1, and item 1 reuses the Chest straight image;
                ' the order of calls has no effect because each targets a different item.
                sImage = "YokeShoulderVee.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 3)
                sImage = "YokeShoulderCurved.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 2)
                sImage = "YokeChestStraight.png"
                modDesignerDB.ChangeGroupImages(GalleryGrp, sImage, 1)
        End Select
        ' Runs after every branch, including a YokeSeam matching no Case: both necklines go to 1
        ' "Jewel", and the front neck depth is recalculated only after both values are written.
        modStructures.udtStyle.FNeckline = 1
        modStructures.udtStyleText.FNeckline = "Jewel"
        modStructures.udtStyle.BNeckline = 1
        modStructures.udtStyleText.BNeckline = "Jewel"
        modChangeDesignerSettings.ChangeDesignerFrontNeckDepth()

        ' YokeStyle may have been forced to 1 above; there is no Try in this routine, so an index
        ' outside Items raises to the caller.
        iIndex = modDesignerDB.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.YokeStyle)
        GalleryGrp.Items.Item(iIndex).Checked = True


    End Sub
    ''' <summary>
    ''' Runs a series of independent tests on front and back closure, necklines, collar, garment
    ''' type, train, hem sweep, upper style name, and finished length against hip depth. Each test
    ''' may hide some of pleat items 1 to 5; the hiding adds up and nothing is shown again. Any
    ''' exception is passed to GeneralError, and the tests after the failing one are skipped.
    ''' </summary>
    Friend Sub SetUpperPleatOptionsVisible()
        Dim bVisible As Boolean = False

        Try
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
            Select Case modStructures.udtStyle.UClosure
                'Front Closure: None = 0, Button Down = 1, Snap = 2, Zipper = 3, Wrap = 4, Cross Over = 5, Lapped Buttons = 6, Hooks = 7, Grommets = 8, Ties = 9
                Case 2, 3, 4, 5, 8, 13 'Zipper, Wrap, Cross Over, Lapped Buttons, Grommets, Sash Tie
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Case 0, 6 'None and Buttons
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)

            End Select
            Select Case modStructures.udtStyle.BClosure
                'Choices: None =0, Two Button Tab = 1, One Button Tab = 2, Snap = 3, Wrap = 4, Cross Over = 5, Lapped Buttons = 6, Zipper = 7, Grommets = 8, Ties = 9, Hooks = 10
                Case 0  'None
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 1, 2, 3, 4 'Tabs
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select
            'FNeckline: Round = 1, Bateau = 2, Seam = 3, Boat, = 4, Square = 5, Rectangular = 6, V = 7, High V = 8, Balloon = 9, Sweetheart = 10, Straight (Strapless) = 11, Straight (1/4 in wide) = 12, Deep V One Way = 13 
            '                    Deep V Other Way = 14,Low Front Contour = 15
            Select Case modStructures.udtStyle.FNeckline
                Case 7, 9, 10, 11, 12, 15, 18, 34 'Balloon, Sweetheart, Straight (Strapless), Straight (1/4 in wide), High Vee halter, High Vee X Back, Bearded Scallop
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case 8, 13, 14, 20, 29, 30, 33 'Square, High V, Deep V, Vee Scooped, Vee Scooped
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select
            'BNeckline: Round = 1, Bateau = 2, Seam = 3, Boat = 4, Square = 5, Rectangular = 6, V = 7, High V = 8, Deep V One Way = 9, Deep V Other Way = 10, Scooped = 11
            Select Case modStructures.udtStyle.BNeckline
                Case 7, 14 'High Vee X Back, Bearded Scallop
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select
            Select Case modStructures.udtStyle.CollarStyle
                Case 11, 33 'Vee Scooped, Vee Scooped
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select
            ' Tops and jumpsuits hide items 3, 4 and 5, so only items 1 and 2 are left for the
            ' later tests to decide.
            Select Case modGlobals.giGarmentType
                Case gtTop, gtJumpsuit 'Sweater, Wrist Length Cuffs 
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select
            ' A TrainStyle of 1 hides items 2 and 5 whatever the closures are.
            If modStructures.udtStyle.TrainStyle = 1 Then
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End If
            ' A HemlineSweep of 2 or 3 hides item 3; other values leave it to the style and length
            ' tests below.
            Select Case modStructures.udtStyle.HemlineSweep
                Case 2, 3
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            ' The names in the first two cases leave item 3 alone; every other name, including an
            ' empty one, hides it. For example, "Peplum" hides item 3.
            Select Case modStructures.udtStyleText.UStyle
                'True = At full Circumference, False = At Side Seam
                Case "Classic", "Tee Shirt", "Sleeveless", "Tank", "Dolman", "Raglan", "Kimono", "Sundress", "Halter", "Twist"
                    Exit Select
                Case "One Shoulder", "Strapped", "Ballet", "Scarf Wrap", "Criss Cross"
                    Exit Select
                Case Else
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select
            ' Item 3 is also hidden when the finished length is shorter than the hip depth, even
            ' for a style the previous Select kept. For example, FinLength 20 with HipDepth 22
            ' hides it.
            If modStructures.udtSetting.FinLength < modStructures.udtSetting.HipDepth Then
                modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End If
            ' For the names listed, item 2 is hidden; it may also have been hidden already by the
            ' back closure, neckline or train tests above.
            Select Case modStructures.udtStyleText.UStyle
                'True = Tiered; False = Non-Tiered
                Case "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Ribbing Inset"
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select
            Select Case modStructures.udtStyleText.UStyle
                'True = Release; False = 0
                Case "Wrap Dress", "Twist", "Scarf Wrap", "Criss Cross", "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Deco", "Puzzle", "Ribbing Inset"
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select
            Select Case modStructures.udtStyleText.UStyle
                'True = Inverted; False = 0
                Case "Wrap Dress", "One Shoulder", "Scarf Wrap", "Criss Cross", "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Deco", "Puzzle", "Ribbing Inset"
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select
            Select Case modStructures.udtStyleText.UStyle
                'True = Wrap and Tie; False = 0
                Case "Peplum", "One Shoulder", "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Ribbing Inset"
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select
        Catch ex As Exception
            ' The reflected name is this routine's own name, so the error report identifies it
            ' without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works like the upper pleat routine, but for skirts: it hides items by skirt closure, back
    ''' closure combined with the train, skirt style and a "Wrap Dress" upper style. The hiding adds
    ''' up, and any exception is passed to GeneralError with the routine's name.
    ''' </summary>
    Friend Sub SetDressSkirtPleatOptionsVisible()
        Dim bVisible As Boolean = False

        Try
            'True = Fill; False = 0
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
            Select Case modStructures.udtStyle.LClosure
                Case 0, 6 'None and Buttons
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case 2 'Ties
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select
            Select Case modStructures.udtStyle.BClosure
                'Choices: None =0, Two Button Tab = 1, One Button Tab = 2, Three Button = 3, Snap = 4, Wrap = 5, Cross Over = 6, Lapped Buttons = 7, Zipper = 8, Grommets = 9, Ties = 10, Hooks = 11
                Case 0  'None
                    ' When TrainStyle is 1, both back closure branches end up hiding items 2 and
                    ' 5. Without a train, None hides only item 5 and the tab closures hide only
                    ' item 2.
                    If modStructures.udtStyle.TrainStyle = 1 Then
                        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End If
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 1, 2 'Tabs
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If modStructures.udtStyle.TrainStyle = 1 Then
                        modDesignerDB.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    End If
            End Select
            ' Circle, Flared, Handkerchief and Godet skirt codes hide item 3; any other LStyle
            ' leaves it to the Wrap Dress test below.
            Select Case modStructures.udtStyle.LStyle
                Case 3, 4, 12, 16 'Circle, Flared, Handkerchief, Godet
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select
            Select Case modStructures.udtStyleText.UStyle
                ' A wrap dress hides items 1, 3 and 4 regardless of the earlier tests, leaving at
                ' most items 0, 2 and 5 visible.
                Case "Wrap Dress"  'Characters that appear only on DressSkirt Design
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    modDesignerDB.SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other routines, this one can re-enable items: it sets items 0 and 1 of
    ''' galleryOptions2 to the given state. Item 1 of that group is also changed by
    ''' SetPeplumStylesEnabled and SetYokeStylesEnabled, so its final state depends on which routine
    ''' ran last.
    ''' </summary>
    Friend Sub SetWaistPleatsEnabled(ByVal bEnabled As Boolean)
        GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)
        modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 0, bEnabled)
        modDesignerDB.SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)
    End Sub
End Module
