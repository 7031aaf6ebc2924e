' Decides which sleeve options the gallery offers and keeps the selected sleeve settings in line
' with them. Each Visible method reads the current picks in the shared udtStyle and udtStyleText
' records and hides gallery items that don't fit them through SetGalleryItemVisible. Where the
' current pick has just been hidden, it moves that pick back to a default, writing both the
' numeric code and its matching text. The Counts methods instead set Boolean flags in udtCount,
' and several write the same flags, so the last one called decides the value. Methods read
' SleeveSeam, SleeveCuff or SleeveLenOption after earlier calls here may have reset them, so the
' calling order changes the result.
Imports DevExpress.XtraBars.Ribbon

Module modSetSleevesVisible

    ''' <summary>
    ''' Shared False value used by the methods that don't declare their own bVisible, so each
    ''' SetGalleryItemVisible call in those methods hides an item.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False
    ''' <summary>
    ''' Gallery group shared by every method; each method reassigns it to group 0 of its gallery
    ''' before reading it, so the New instance here is replaced before any use.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup

    ''' <summary>
    ''' Puts every sleeve option back to its default, writing each numeric code together with the
    ''' same text the other methods pair with it: cuff 0 with "No Cuff", seam 1 with "Tapered", hem
    ''' shape 1 with "Straight", length 4 with "Wrist". SleeveStyle itself is kept and only chooses
    ''' the shoulder length below.
    ''' </summary>
    Friend Sub ResetSleeveSettings()

        udtStyle.SleeveCuff = 0
        udtStyle.SleevePlacket = 0
        udtStyle.SleeveHemShape = 1
        udtStyle.SleeveGodetStyle = 1
        udtStyle.SleevePleat = 1
        udtStyle.SleeveSeam = 1
        udtStyle.RaglanStyle = 1
        udtStyle.SleeveLenOption = 4
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"

        ' Styles 8, 14, 18, 35 and 48 get a shoulder length of -0.5, and every other style, listed
        ' or not, gets 0. For example, SleeveStyle 14 gives -0.5 and 15 gives 0.
        Select Case udtStyle.SleeveStyle
            Case 8, 14, 18, 35, 48
                udtSetting.ShoulderLength = -0.5
            Case Else
                udtSetting.ShoulderLength = 0.0
        End Select

    End Sub

    ''' <summary>
    ''' Derives udtCount flags from SleeveStyle alone in three independent passes: detachable,
    ''' gusset, then the cuff, length, hem shape, seam and placket group. The first two passes write
    ''' their flag for every style. The third writes only the flags a case names, so unnamed flags,
    ''' and every flag for unnamed styles, keep whatever an earlier call left there.
    ''' </summary>
    Friend Sub SetSleeveComponentCounts()

        Try

            Select Case udtStyle.SleeveStyle
                Case 2, 20, 21, 22
                    udtCount.SleeveDetachable = True
                Case Else
                    udtCount.SleeveDetachable = False
            End Select

            ' The gusset flag is set for the listed styles and cleared otherwise. A style can be
            ' here and also be in the no-options list of the next pass, such as 16, 19 and 100.
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 5, 6,
                     8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21,
                     24, 26, 30, 32, 33, 34, 35, 36, 39, 41, 44, 47, 100
                    udtCount.SleeveGusset = True
                Case Else
                    udtCount.SleeveGusset = False
            End Select

            ' Each case writes a fixed combination. SleevePlacket is only ever cleared in this
            ' pass, and cases that don't name it leave it alone; styles 2, 3, 8, 11 and 41 are an
            ' example.
            Select Case udtStyle.SleeveStyle
                ' Styles with no adjustable components: all five flags are cleared.
                Case 0, 1, 4, 7, 16, 19, 25, 31, 37, 43, 48, 100
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 2, 3, 8, 11, 41
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                ' Style 44 differs from 2, 3, 8, 11 and 41 only by clearing the hem shape flag.
                Case 44
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = True
                Case 6, 15, 22, 23, 26, 36, 39
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                Case 5, 34
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                Case 10
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                Case 12, 13, 28
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 14, 18, 35, 47
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                ' Style 17 gets the same four flags as style 44.
                Case 17
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = True
                ' Style 20 matches 2, 3, 8, 11 and 41 and also clears the placket flag.
                Case 20
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    udtCount.SleevePlacket = False
                ' Style 21 starts with cuff, length, hem shape, seam and raglan flags all set. For
                ' a "Warm Up" UStyle the check below clears hem shape, seam and raglan, leaving
                ' only cuff and length set.
                Case 21
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    ' SleeveRaglanStyle is written only in this case, so for every other style it
                    ' keeps its earlier value.
                    udtCount.SleeveRaglanStyle = True
                    If udtStyleText.UStyle = "Warm Up" Then
                        udtCount.SleeveHemShape = False
                        udtCount.SleeveSeam = False
                        udtCount.SleeveRaglanStyle = False
                    End If
                ' Style 24 is like style 20 except that the seam flag is cleared.
                Case 24
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 9, 29, 32, 33
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                ' Style 30 keeps only the length and hem shape flags set.
                Case 30
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                ' These styles have empty cases, so no flag in this pass changes for them; the
                ' same holds for any style not listed at all.
                Case 27
                Case 38
                Case 40
                Case 42
                Case 45
                Case 46
            End Select

        Catch ex As Exception

            ' Any exception in the three passes goes to GeneralError with this procedure's name
            ' rather than to the caller, and flags written before the failure stay written.
            Const sProcName = NameOf(SetSleeveComponentCounts)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Hides sleeve style items, first by ArmholeType and then by UStyle. The two passes are
    ''' independent, so the hidden set is their union; for example, ArmholeType 2 with UStyle
    ''' "Ballet" hides 41 from the first pass and 1 and 43 from the second. This method only hides
    ''' items and never shows one again.
    ''' </summary>
    Friend Sub SetSleeveStylesVisible()

        ' This local constant shadows the module field with the same False value, so every call
        ' below hides an item.
        Const bVisible As Boolean = False

        ' This runs before the Try, so a failure here reaches the caller instead of GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.ArmholeType

                ' Armhole type 1 always hides items 100 and 20. It hides item 27 only for jackets,
                ' a "Yoked" UStyle or front necklines 20 and 33, and item 1 only when FDarts is
                ' 10.
                Case 1
                    SetGalleryItemVisible(GalleryGrp, 100, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    ' Or doesn't short-circuit, so all four conditions are evaluated; any one
                    ' being true hides item 27.
                    If giGarmentType = gtJacket Or udtStyleText.UStyle = "Yoked" Or udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 33 Then
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    End If
                    If udtStyle.FDarts = 10 Then SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                Case 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Kimono
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Cap
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  'Dolman
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  'RaglanKimono
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)  'Short

                Case 3
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  'Monk
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'Raglan 380  this is a 2 piece sleeve
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  'Tulips
                    SetGalleryItemVisible(GalleryGrp, 48, bVisible)  'Pleated and Half sleeve
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)   'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)   'ZigZag
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)   'Bell
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)   'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)   'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)   'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)   'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)   'Short

                Case 4
                    ' Armhole type 4 forces SleeveStyle to 1, an item this case does not hide.
                    udtStyle.SleeveStyle = 1
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)    'Bishop
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)    'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)    'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)    'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)   'Monk
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)    'Wrap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)    'Tuxedo Wrist
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)   'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)   'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)   'Tulips
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)    'wbcGodet
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)   'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)   'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)   'wbcLong
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)   'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)   'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)   'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)   'Short
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)   'Ruffled Tuxedo

                Case 5
                    ' Armhole type 5 hides the same items as type 4 plus item 1, and unlike type 4
                    ' it leaves SleeveStyle unchanged.
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)    'Set In
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)    'Bishop
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)    'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)    'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)    'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)   'Monk
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)    'Wrap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)    'Tuxedo Wrist
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)   'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)   'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)   'Tulips
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)    'wbcGodet
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)   'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)   'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)   'wbcLong
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)   'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)   'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)   'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)   'Short
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)   'Ruffled Tuxedo

                ' Armhole types 6 to 9 hide nothing; they only force SleeveStyle: 6 to 21, 7 to
                ' 22, 8 to 23 and 9 to 24.
                Case 6
                    udtStyle.SleeveStyle = 21 'wbcGathered
                Case 7
                    udtStyle.SleeveStyle = 22 'wbcBaloon
                Case 8
                    udtStyle.SleeveStyle = 23 'wbcPague
                Case 9
                    udtStyle.SleeveStyle = 24 'wbcFullSimple
            End Select

            ' The second pass is keyed on the UStyle text. Only these exact strings hide anything
            ' more; any other text leaves the first pass's result as it is.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Victorian"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)   'Set In

                ' "Shoulder Cut Out" and "Side Placket" hide the same list, except that "Side
                ' Placket" also hides item 1.
                Case "Shoulder Cut Out"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  'Monk
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Wrap Wrist
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'Wrap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  'Tulips
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  'wbcLong
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)  'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)  'Ruffled Tuxedo
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)  'Short
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

                Case "Side Placket"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)   'Set In
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  'Monk
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Wrap Wrist
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'Wrap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  'Tulips
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)   'wbcGodet
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  'wbcLong
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)  'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)  'Ruffled Tuxedo
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)  'Short
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

                ' "Ballet" hides items 1, 43 and 2 on top of the "Shoulder Cut Out" list but
                ' leaves item 41 alone.
                Case "Ballet"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)   'Set In
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  'Angled Set In
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)   'Bishop
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Kimono
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Cap
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Henley
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  'Monk
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Wrap Wrist
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'Wrap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  'Blouson
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'Raglan 380
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  'Tulips
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)   'Godet
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  'Dolman RaglanKimono Short
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  'Split Bell
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  'wbcLong
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  'Pleated Ruffled
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  'Angelic Ruffled
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  'Split Tappered
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)  'Ruffled Butterfly
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)  'Ruffled Tuxedo
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

            End Select


        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveStylesVisible)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' For sleeve styles 9, 15, 30, 34 and 39, hides length items 1 and 2 and moves a selection of
    ''' 1 or 2 to 4, "Wrist". For example, style 30 with SleeveLenOption 2 ends at 4, while an
    ''' option of 3 stays 3. Other styles change nothing here.
    ''' </summary>
    Friend Sub SetSleeveLengthVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.SleeveStyle

                Case 9, 15, 30, 34, 39
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    ' No local constant is declared here, so bVisible is the module-level False
                    ' field and these calls hide.
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If

            End Select

        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveLengthVisible)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Hides seam items that don't fit the sleeve style or a short length, and resets the selected
    ''' seam to 1, "Tapered", where it was just hidden. Both passes run, so a seam can survive the
    ''' first and be reset by the second. For example, style 10 with length option 2 and seam 6: the
    ''' first pass hides items 4 and 5 and keeps seam 6, and the second hides 4, 5 and 6 and resets
    ''' the seam to 1.
    ''' </summary>
    Friend Sub SetSleeveSeamVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.SleeveStyle

                Case 10
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'Tapper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'Athletic
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select

                ' Styles 17 and 20 also drop item 6, so seam 6 is reset here as well.
                Case 17, 20
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Tapper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Athletic
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Curchez
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select

                ' Style 21 is narrowed only for a "Raglan" UStyle; otherwise its seam items stay
                ' as they are.
                Case 21  'wbcGathered
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Tapper
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Athletic
                        Select Case udtStyle.SleeveSeam
                            Case 4, 5
                                udtStyle.SleeveSeam = 1
                                udtStyleText.SleeveSeam = "Tapered"
                        End Select
                    End If

                Case 41, 100
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Tapper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Athletic
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Curchez

                Case 44  'wbcTuxedoRuffle
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)   'Shell Cuff
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   'Tapper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)   'Athletic
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)   'Tuxedo Cuff

            End Select

            ' Length options 1 to 3 hide seam items 4, 5 and 6 whatever the style, and reset a
            ' seam of 4, 5 or 6 to 1.
            Select Case udtStyle.SleeveLenOption
                Case 1, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'Tapper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'Athletic
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  'Curchez
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
            End Select

        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveSeamVisible)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the placket flag from the selected cuff alone: cuffs 1, 4, 12, 13, 14 and 19 set it,
    ''' and every other code, including 0 ("No Cuff"), clears it. It overwrites whatever
    ''' SetSleeveComponentCounts wrote to the same flag. SetSleeveCuffsVisible can reset the cuff to
    ''' 0, so running this afterwards then gives False. There is no Try, so an exception reaches the
    ''' caller.
    ''' </summary>
    Friend Sub SetSleevePlacketCounts()

        Select Case udtStyle.SleeveCuff
            Case 1, 4, 12, 13, 14, 19
                udtCount.SleevePlacket = True
            Case Else
                udtCount.SleevePlacket = False
        End Select

    End Sub

    ''' <summary>
    ''' Derives the hem shape and cuff flags from SleeveSeam. Seams 4 and 5 clear the hem shape flag
    ''' and force hem shape 1, "Straight"; seam 6 does the same and also clears the cuff flag; any
    ''' other seam sets both flags. These writes replace those made by SetSleeveComponentCounts, so
    ''' for style 0 with seam 1 the cuff flag ends True if this runs afterwards.
    ''' </summary>
    Friend Sub SetSleeveHemShapeCounts()

        Const bVisible As Boolean = False

        Try

            Select Case udtStyle.SleeveSeam
                Case 4, 5
                    udtCount.SleeveHemShape = False
                    udtStyle.SleeveHemShape = 1 'Straight
                    udtStyleText.SleeveHemShape = "Straight"
                Case 6
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveCuff = False
                    udtStyle.SleeveHemShape = 1 'Straight
                    udtStyleText.SleeveHemShape = "Straight"
                Case Else
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveCuff = True
            End Select

        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveHemShapeCounts)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Hides hem shape items based on the seam, the sleeve style and the raglan style, and in some
    ''' cases moves the selected hem shape to 1, "Straight". The three passes run in order and their
    ''' hidden sets add up.
    ''' </summary>
    Friend Sub SetSleeveHemShapeVisible(sStyleGroup As String)

        Const bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)
            ' Item 8 stays offered only with seam 1; any other seam hides it.
            If udtStyle.SleeveSeam <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End If

            Select Case udtStyle.SleeveStyle

                ' For these styles only seam 3 narrows the choice: item 3 is hidden, and a hem
                ' shape of 3 falls back to 1.
                Case 2, 3, 8, 10, 11, 17 'Straight Convex Concave
                    Select Case udtStyle.SleeveSeam
                        Case 3 'Concave with no V
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                            End If
                    End Select

                ' Style 20 drops items 6 and 8, so a selected 6 or 8 resets to 1. For example,
                ' seam 1 with hem shape 8 passes the first check but is still reset here.
                Case 20 'Hankie Hem Shape
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Select Case udtStyle.SleeveHemShape
                        Case 6, 8
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                    End Select

                ' Styles 24 and 30 set hem shape 1 for every selection, not only when the current
                ' choice was hidden.
                Case 24  'wbcSimpleSeamFull
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.SleeveHemShape = 1  'Straight
                    udtStyleText.SleeveHemShape = "Straight"

                Case 30 'wbcArrowFull
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

            End Select

            ' A two-piece raglan (RaglanStyle 2) under a "Raglan" UStyle also hides items 2 to 5
            ' and 8.
            If udtStyleText.UStyle = "Raglan" Then
                Select Case udtStyle.RaglanStyle
                    Case 2 'Two Piece
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Convex Seam
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'Concave
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'Concave Cuff
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'Concave Cuff 2
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)  'Hankie
                End Select
            End If

        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveHemShapeVisible)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Hides cuff items by sleeve style and seam, and sets the cuff to 0, "No Cuff", where the
    ''' current choice was removed. Cuff items not named here, such as 3, 5 and 6, are left as they
    ''' are.
    ''' </summary>
    Friend Sub SetSleeveCuffsVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.SleeveStyle

                ' These styles lose the full cuff list, and the cuff is forced to 0 whatever it
                ' was.
                Case 14, 15, 18, 29, 32, 33, 35
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Button
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Elastic
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'Placket Cuff
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'wbcShirt
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  'wbcShirt
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  'wbcWharfCuff
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  'wbcBroadlomm
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  'wbcBishopCuff
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  'wbcBishopCuffDBreast
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  'wbcTuxedoCuff
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)  'wbcTabbedCuff
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  'wbcDoubleButtonCuff
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  'wbcDoneRow
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"

                ' These styles lose only items 7 and 24, and the cuff resets only when it was one
                ' of those two; for example, cuff 7 becomes 0 while cuff 1 stays.
                Case 9, 11, 17, 20, 26, 44, 47, 100
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'wbcShirt
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  'wbcDoneRow
                    If udtStyle.SleeveCuff = 7 Or udtStyle.SleeveCuff = 24 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If

            End Select

            ' Seams 4 and 5 hide the same full list as the first case and force cuff 0, so for
            ' those seams the sleeve style no longer matters.
            Select Case udtStyle.SleeveSeam
                Case 4, 5
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Button
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Elastic
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'Placket Cuff
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'wbcShirt
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  'wbcShirt
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  'wbcWharfCuff
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  'wbcBroadlomm
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  'wbcBishopCuff
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  'wbcBishopCuffDBreast
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  'wbcTuxedoCuff
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)  'wbcTabbedCuff
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  'wbcDoubleButtonCuff
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  'wbcDoneRow
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
            End Select

            ' Item 24 stays offered only with seam 2; any other seam hides it.
            If udtStyle.SleeveSeam <> 2 Then
                SetGalleryItemVisible(GalleryGrp, 24, bVisible)  'wbcDoneRow
            End If

        Catch ex As Exception

            Const sProcName = NameOf(SetSleeveCuffsVisible)
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Turns on items 1, 2 and 3 in the first group of galleryOptions2. It is the only method here
    ''' that passes True, it makes no check on the current style, and it has no Try, so an exception
    ''' goes to the caller.
    ''' </summary>
    Friend Sub SetSleeveGodetStylesVisible()

        'Sets the visibility of supported styles for this particular style Group

        GalleryGrp = galleryOptions2.Gallery.Groups(0)

        SetGalleryItemVisible(GalleryGrp, 1, True)  'T
        SetGalleryItemVisible(GalleryGrp, 2, True)  'Bell
        SetGalleryItemVisible(GalleryGrp, 3, True)   'Undulate

    End Sub

End Module
