' Keeps a pants style's dependent options consistent after one option changes. SetPantCounts
' corrects stored values in udtStyle, udtCount and udtStyleText. SetPantStylesVisible dispatches
' by option group to routines that call SetGalleryItemVisible on items of the first group of
' galleryStyle, remap any stored value whose item was turned off, and then check the gallery item
' for the corrected value. Every routine reads udtStyleText.LStyle and other udtStyle fields, so
' those must be set before the call. GalleryGrp and iIndex are module-level scratch state that
' each gallery routine re-points and reuses.
Imports DevExpress.XtraBars.Ribbon

Module modSetPantsVisible

    ''' <summary>
    ''' Scratch position of the gallery item to check. Each routine overwrites it just before use,
    ''' so no value carries over between calls.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' The New instance is never used for display, because each gallery routine first replaces it
    ''' with galleryStyle.Gallery.Groups(0).
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' ReadOnly and False, so every SetGalleryItemVisible call in this module passes False.
    ''' Changing this one value would affect all of them.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False

    ''' <summary>
    ''' Reacts to a change in one option group (sStyleGroup) by deriving dependent values. It either
    ''' clears an option that no longer applies or falls through to LoadPantsOptionCounts. Any group
    ''' name not listed here does nothing.
    ''' </summary>
    Friend Sub SetPantCounts(ByVal sStyleGroup As String)

        Try
            Select Case sStyleGroup
                Case "Waistline"
                    ' Derives WaistFit from the waistline: LWaist 1, 3 or 6 gives 3, and 5 or 7
                    ' gives 1. Any other value, such as 2 or 4, leaves WaistFit as it was.
                    Select Case udtStyle.LWaist
                        Case 1, 3, 6
                            udtStyle.WaistFit = 3
                        Case 5, 7
                            udtStyle.WaistFit = 1
                    End Select
                    ' Trace: LWaist 1 sets WaistFit to 3 above, then clears the closure to 0 "No
                    ' Closure" and skips LoadPantsOptionCounts. LWaist 6 also gets WaistFit 3, but
                    ' it goes to LoadPantsOptionCounts and keeps its closure.
                    Select Case udtStyle.LWaist
                        Case 1
                            udtCount.LClosure = False
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                        Case Else
                            LoadPantsOptionCounts()
                    End Select
                Case "Waist Fit"
                    ' WaistFit 3 clears the closure to 0. SetPantsClosureVisibleByWaist treats
                    ' item 15 differently when WaistFit is not 3.
                    Select Case udtStyle.WaistFit
                        Case 3
                            udtCount.LClosure = False
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                        Case Else
                            LoadPantsOptionCounts()
                    End Select
                Case "Pant Leg Style"
                    ' Leg styles 3 and 5 clear the hemline to 0 "None", the same reset value
                    ' SetPantHemlinesVisibleByStyle uses.
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5
                            udtCount.PantsHemline = False
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                        Case Else
                            LoadPantsOptionCounts()
                    End Select
                Case "Hemline"
                    ' Hemline 1 turns off the skort panel and forces PantLenOption 5 "Pant", the
                    ' same default SetPantStylesVisible applies.
                    Select Case udtStyle.PantsHemline
                        Case 1
                            udtCount.SkortPanel = False
                            udtStyle.SkortPanel = False
                            udtCount.PantLenOption = False
                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"
                        Case Else
                            LoadPantsOptionCounts()
                    End Select
            End Select

        Catch ex As Exception

            ' GetCurrentMethod names this Sub for GeneralError. The exception is not rethrown, so
            ' fields already changed before the failure stay changed.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Runs a style-specific pant-length correction first, then dispatches on sStyleGroup. The
    ''' Waistline, Closure, Hemline and IntegratedPocket groups go to their own routines. PantLength
    ''' and PantLegStyle are handled inline and end by checking the corrected item.
    ''' </summary>
    Friend Sub SetPantStylesVisible(ByVal sStyleGroup As String)

        Try
            ' Set here for the inline branches. The called routines reassign it to the same group
            ' themselves.
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            ' This first pass applies only to these four styles and only for the PantLength group.
            ' Every other combination goes straight to the dispatch below.
            Select Case udtStyleText.LStyle
                Case "Pegged", "Tiered", "Chevron", "Puzzle"
                    Select Case sStyleGroup
                        Case "PantLength"

                            'Deactivate all garment options unles hips or full hips
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            ' Length options 4 and 5 are kept. Any other value is forced to 5
                            ' "Pant", and the length and hem-circumference boxes are refreshed
                            ' from GetPantLength.
                            Select Case udtStyle.PantLenOption
                                Case 4, 5
                                    'If pega option active, do nothing
                                Case Else
                                    'If not active, change to default
                                    udtStyle.PantLenOption = 5 'PANT
                                    udtStyleText.PantLenOption = "Pant"

                                    'Update Text Box
                                    GetPantLength()
                                    ' CType to Integer rounds to the nearest whole number, with
                                    ' halves going to the even number. For example, 38.5 gives
                                    ' "38" and 39.5 gives "40", after scaling by udtGlobal.dUnits.
                                    cmbLength.Text = CType(udtSetting.PantsFinLength * udtGlobal.dUnits, Integer).ToString
                                    cmbHemCir.Text = CType(udtSetting.PantHemCir * udtGlobal.dUnits, Integer).ToString
                            End Select
                    End Select
            End Select

            ' Runs after the first pass, so values it corrected are seen here already corrected.
            Select Case sStyleGroup
                Case "Waistline"
                    SetPantWaistlinesVisibleByStyle()
                Case "Closure"
                    SetPantsClosureVisibleByWaist()
                Case "PantLength"

                    ' For Chevron this repeats the calls made in the first pass. The result is the
                    ' same whichever pass runs.
                    Select Case udtStyleText.LStyle
                        Case "Chevron"

                            'Since no waist options available disable everything
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                    End Select

                    'If Pants and per chart group pant length then change to PANT (5)
                    'If active pant length setting is not FULL PANTY or WAIST then change to PANT
                    Select Case udtStyle.PantLenOption
                        ' Trace: "Pegged" with PantLenOption 2 was already changed to 5 in the
                        ' first pass, so this case no longer matches and the boxes are not
                        ' refreshed twice. Styles outside the first pass with option 1, 2 or 3 are
                        ' reset here.
                        Case 1, 2, 3

                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"

                            'Update Text Box
                            GetPantLength()
                            cmbLength.Text = CType(udtSetting.PantsFinLength * udtGlobal.dUnits, Integer).ToString
                            cmbHemCir.Text = CType(udtSetting.PantHemCir * udtGlobal.dUnits, Integer).ToString

                    End Select

                    ' Leg styles 3 and 5 apply the same turn-off and reset-to-5 rule as the first
                    ' pass, for any style.
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5

                            'Deactivate all garment options unles hips or full hips
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            Select Case udtStyle.PantLenOption
                                Case 4, 5
                                    'If pega option active, do nothing
                                Case Else
                                    'If not active, change to default
                                    udtStyle.PantLenOption = 5 'PANT
                                    udtStyleText.PantLenOption = "Pant"

                                    'Update Text Box
                                    GetPantLength()
                                    cmbLength.Text = CType(udtSetting.PantsFinLength * udtGlobal.dUnits, Integer).ToString
                                    cmbHemCir.Text = CType(udtSetting.PantHemCir * udtGlobal.dUnits, Integer).ToString
                            End Select

                    End Select

                    'If pega pant option not activated then change to default
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLenOption)
                    ' Must follow all the corrections above so the checked item matches the final
                    ' PantLenOption. Any exception here is reported by the Catch at the end.
                    GalleryGrp.Items(iIndex).Checked = True

                    'Pants cannot use TOTALLY FULL PANTY
                    'SHORT PANTY or KNEE-LENGTH SHORTNS or SHORTS
                    'FULL PANTY 
                Case "PantLegStyle"
                    ' Each style turns off the leg-style items it cannot use and moves a
                    ' disallowed current leg style onto an allowed one. Styles not listed keep
                    ' every leg style.
                    Select Case udtStyleText.LStyle
                        Case "No Sideseam"

                            ' With LWaist 1 or 3, No Sideseam also loses item 2, and leg style 2
                            ' becomes 4 "Straight".
                            Select Case udtStyle.LWaist
                                Case 1, 3
                                    'disable Casing
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    If udtStyle.PantLegStyle = 2 Then
                                        udtStyle.PantLegStyle = 4
                                        udtStyleText.PantLegStyle = "Straight"
                                    End If
                            End Select

                            'Deactivate all garment options unless slim or straight
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                            ' Runs after the waist check. Trace: LWaist 3 with leg style 2 becomes
                            ' 4 above and stays 4. LWaist 2 with leg style 2 keeps 2. Leg styles
                            ' 1, 3 and 5 always end as 4.
                            Select Case udtStyle.PantLegStyle
                                Case 1, 3, 5
                                    'No Sideseam cannot be Slim or Tapered
                                    'so if one of those two is active then change to Straight
                                    udtStyle.PantLegStyle = 4
                                    udtStyleText.PantLegStyle = "Straight"
                            End Select

                        Case "Chevron"

                            'Deactivate Slim Cut and Tapered
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                            ' Chevron maps leg styles 2 and 4 onto 1 "Slim Cut".
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4 'SLIMCUT or TAPERED
                                    'Chevron seam dosen't have the same 45 deg angle as sideseam so cannot be Slimcut
                                    udtStyle.PantLegStyle = 1
                                    udtStyleText.PantLegStyle = "Slim Cut"
                            End Select

                        Case "Ruched" 'Pants Upper Block BD_Calc_Pants_Side
                            'If pant is ruched only two styles are possible slim cut and straight.
                            'Disable Tapered, and Flared
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            ' Ruched turns off only item 5, and leg style 5 is moved to 2.
                            Select Case udtStyle.PantLegStyle
                                Case 5
                                    udtStyle.PantLegStyle = 2
                                    udtStyleText.PantLegStyle = "Tapered"
                            End Select

                        Case "Side Panel" 'PantsUpperBlock
                            'Disable Slimcut, Flared, Tapered
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            ' Side Panel moves leg styles 3 and 5 to 2, matching the two items it
                            ' turns off.
                            Select Case udtStyle.PantLegStyle
                                Case 3, 5 'SLIMCUT and FLARED
                                    udtStyle.PantLegStyle = 2
                                    udtStyleText.PantLegStyle = "Tapered"
                            End Select
                    End Select

                    ' Checks the gallery item for the leg style as corrected above.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)
                    GalleryGrp.Items(iIndex).Checked = True

                Case "Hemline"
                    SetPantHemlinesVisibleByStyle()
                Case "IntegratedPocket"
                    SetIntegratedPantsPocketsVisible()

            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Has no Try block of its own. When called from SetPantStylesVisible, its exceptions are
    ''' reported by that method's Catch.
    ''' </summary>
    Friend Sub SetPantWaistlinesVisibleByStyle()

        'Select waistline option active in PreBuilt
        'Traverse through waistlines
        'For Each waistline
        'if in @$CIBLockLibrary@$\..\..\Properties there is a layer Waistlines_StyleName
        'Then that waistline is available for that style.  If we can open each file and put a
        'list together we can remove the case statement below otherwise keep case list. The
        'case list is based on Line Designs sheet

        'Then SendCADEngineCommand to
        'Activate layer and deactivate layers for all waistline options in that style

        'If not, keep case statement

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        ' The outer list repeats the inner cases, so any other style skips straight to the
        ' WaistFit check.
        Select Case udtStyleText.LStyle

            Case "Jeans", "Side Panel", "Tap Shorts", _
              "Running Shorts", "Booty Shorts", "Briefs", _
              "No Sideseam", "Palazzo", "Boyfriend"

                Select Case udtStyleText.LStyle
                    Case "Jeans"
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        'Deactivate all garment options unles hips or full hips
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                        'convert active waistlines other than 4 to waistband
                        Select Case udtStyle.LWaist
                            ' After this, Jeans can only keep waistline 2, 4 or 6. Waistlines 1,
                            ' 3, 5 and 7 all become 2 "Waistband".
                            Case 1, 3, 5, 7
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                        End Select

                    Case "Side Panel"
                        'Disable full elastics
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        ' Only waistline 7 is both turned off and remapped for Side Panel.
                        If udtStyle.LWaist = 7 Then
                            udtStyle.LWaist = 2
                            udtStyleText.LWaistline = "Waistband"
                        End If

                    Case "Tap Shorts"

                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                        ' Tap Shorts move waistlines 2, 5 and 7 to 1 "Casing". That leaves 1, 3, 4
                        ' or 6.
                        Select Case udtStyle.LWaist
                            Case 2, 5, 7
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Casing"
                        End Select

                        'Add in short shorts too when added with LineBlocks
                    Case "Booty Shorts", "Running Shorts"

                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                        ' Booty and Running Shorts also lose item 6, so waistline 6 joins the set
                        ' moved to 1.
                        Select Case udtStyle.LWaist
                            Case 2, 5, 6, 7
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Casing"
                        End Select

                    Case "Briefs"
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        ' Briefs map 5 and 7 to 2, and keep 1, 2, 3, 4 and 6.
                        Select Case udtStyle.LWaist
                            Case 5, 7
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                        End Select
                    Case "No Sideseam", "Palazzo"
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        ' No Sideseam and Palazzo map 5 and 6 to 2.
                        Select Case udtStyle.LWaist
                            Case 5, 6
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                        End Select

                    Case "Boyfriend"
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        ' Boyfriend only loses waistline 4, which becomes 2.
                        Select Case udtStyle.LWaist
                            Case 4
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                        End Select
                End Select

        End Select

        'For Casual Styles only
        Select Case udtStyle.WaistFit
            ' Runs after the style block, so it sees values already corrected there. Trace:
            ' "Leggings" with WaistFit 2 and LWaist 5 becomes 1 "Casing". "Jeans" with LWaist 7
            ' was already set to 2, so nothing changes here.
            Case 2, 3
                'Disable Full Elastics/Casing
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                Select Case udtStyle.LWaist
                    Case 5, 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                End Select

        End Select

        ' Checks the item for the final waistline after both correction passes.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub
    ''' <summary>
    ''' Turns off hemline items per style, then by skort panel, then by leg style. It resets any
    ''' now-unavailable hemline to 0 "None" before checking the item for the result. Like the
    ''' waistline routine, it has no Try block.
    ''' </summary>
    Friend Sub SetPantHemlinesVisibleByStyle()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case udtStyleText.LStyle
            Case "Palazzo"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)

                ' The values reset match exactly the items turned off above, so Palazzo can keep
                ' only 0, 3, 6 or 9.
                Select Case udtStyle.PantsHemline
                    Case 1, 2, 4, 5, 7, 8, 10
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select

            Case "Sweat Pants"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)

                ' Sweat Pants reset 1, 3, 4, 5, 6 and 7, keeping 0, 2, 8, 9 or 10 at this stage.
                Select Case udtStyle.PantsHemline
                    Case 1, 3, 4, 5, 6, 7
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select

            Case "Leggings", "No Sideseam", "Side Panel", "Pegged", "Princess", "12 Gore", "Ruched", "Chevron", "Side Placket", "Puzzle"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)

                ' Leggings and the other fitted styles lose hemlines 1, 5 and 10.
                Select Case udtStyle.PantsHemline
                    Case 1, 5, 10
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select

                'Add in short shorts too when added with LineBlocks

            Case "Boyfriend", "No Ss Boyfriend"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                ' Boyfriend styles only lose hemline 1.
                Select Case udtStyle.PantsHemline
                    Case 1
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select
        End Select

        'For Casual Styles only
        If udtStyle.SkortPanel Then
            ' Applies whenever SkortPanel is True, after the style block. For the Leggings group
            ' it repeats the same three items and resets.
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            SetGalleryItemVisible(GalleryGrp, 10, bVisible)

            Select Case udtStyle.PantsHemline
                Case 1, 5, 10
                    udtStyle.PantsHemline = 0
                    udtStyleText.PantsHemline = "None"
            End Select
        End If

        ' Only leg style 4 keeps hemline item 10. Trace: "Boyfriend" with leg style 3 and hemline
        ' 10 passes the style block unchanged, then is reset to 0 here.
        If Not udtStyle.PantLegStyle = 4 Then
            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
            If udtStyle.PantsHemline = 10 Then
                udtStyle.PantsHemline = 0
                udtStyleText.PantsHemline = "None"
            End If
        End If

        ' Hemline 0 is also looked up here, so the value 0 "None" is mapped to a gallery item too.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Three passes run in order on the closure items: by waistline, by style, then by WaistFit.
    ''' Each one moves a closure whose item it turned off, so a later pass sees the earlier result.
    ''' </summary>
    Friend Sub SetPantsClosureVisibleByWaist()

        Try
            'Pants cannot use TOTALLY FULL PANTY SHORT PANTY or KNEE-LENGTH SHORTNS or SHORTS FULL PANTY 
            'closures: LOOP SNAP
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            ' Waistlines 2 and 7 move closure 15 to 1, while 5 and 6 move it to 2. Other
            ' waistlines leave 15 for the later passes.
            Select Case udtStyle.LWaist
                Case 2, 7
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                    Select Case udtStyle.LClosure
                        Case 15 'BackZipper
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case 5, 6

                    'Disable Back Zippers
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                    ' Same item as the case above, but this remaps to 2 "Front Zipper" instead of
                    ' 1.
                    Select Case udtStyle.LClosure
                        Case 15 'BackZipper
                            udtStyle.LClosure = 2
                            udtStyleText.LClosure = "Front Zipper"
                    End Select
            End Select

            'Disable Concealed/Lapped zipper
            Select Case udtStyleText.LStyle
                ' These styles turn off closure 16 and move it to 2.
                Case "Stretch Yoke", "Leggings", "Sweat Pants", "Running Shorts", "Tiered", "Puzzle"
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Select Case udtStyle.LClosure
                        Case 16
                            udtStyle.LClosure = 2
                            udtStyleText.LClosure = "Front Zipper"

                    End Select
                Case "Pegged"

                    'Multigore pants with Zipper closures have less front panels than back panels
                    'Therefore front zipper option is not possible
                    'so deactivate zipper closure options
                    'Transfer existing closures to an appropriate one
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                    ' Pegged turns off three items but resets five values. Closures 9 and 14 are
                    ' moved to 2 even though their items stay available.
                    Select Case udtStyle.LClosure
                        Case 6, 9, 14, 15, 16
                            udtStyle.LClosure = 2
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                ' These styles move closures 6, 15 and 16 to 2.
                Case "Side Panel", "No Sideseam", "Side Placket", "No Ss Boyfriend"

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LClosure
                        Case 6, 15, 16
                            udtStyle.LClosure = 2
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case "Palazzo"

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                    ' Palazzo moves closures 15 and 16 to 2.
                    Select Case udtStyle.LClosure
                        Case 15, 16
                            udtStyle.LClosure = 2
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

            End Select

            'If No Closure Option added then change to Closure
            If udtStyle.WaistFit <> 3 Then
                ' Reached only with closure 15 still set after the passes above. Trace: LWaist 3,
                ' style "Jeans", WaistFit 1 and closure 15 match no earlier case, so the closure
                ' becomes 0 "No Closure".
                SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                Select Case udtStyle.LClosure
                    Case 15
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                End Select
            End If

            ' Checks the closure item after all three passes. Any exception is reported by the
            ' Catch below.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
