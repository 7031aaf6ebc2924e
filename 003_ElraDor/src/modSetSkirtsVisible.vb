Module modSetSkirtsVisible
    ''' <summary>
    ''' This is a shared scratch index, overwritten before each use.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Each sub that uses this reassigns it from its gallery first, so between calls it holds
    ''' whatever the last sub left.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' ReadOnly and False, so every SetGalleryItemVisible call given bVisible hides its item. No
    ''' call in this module makes an item visible.
    ''' </summary>
    Private ReadOnly bVisible As Boolean = False

    Friend Sub SetSkirtCounts(ByVal sStyleGroup As String)

        Try

            ' Group names here contain spaces ("Hemline Sweep"), unlike the names
            ' SetSkirtStylesVisible matches ("HemShape"). A name that matches no Case changes
            ' nothing.
            Select Case sStyleGroup
                Case "Hemline Sweep"
                    ' A Flared sweep forces a Straight shape and disables the shape count. Any
                    ' other sweep reloads the counts and leaves the shape as it is.
                    Select Case udtStyle.HemlineSweep
                        Case 2 ' Flared
                            udtCount.HemShape = False
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                        Case Else
                            Call LoadSkirtOptionCounts()
                    End Select
                Case "Hem Shape"
                    Select Case udtStyle.HemShape
                        Case 1 ' Straight
                            Call LoadSkirtOptionCounts()
                        ' Any shape other than Straight clears the hemline treatment to None and
                        ' disables its count.
                        Case Else
                            udtCount.HemlineTreatment = False
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                    End Select
                Case "Waist Fit"

                    Select Case udtStyle.WaistFit
                        ' Long Stangl takes no closure, so the closure is cleared to 0 and its
                        ' count disabled.
                        Case 3 ' Long Stangl
                            udtCount.LClosure = False
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                        Case Else
                            Call LoadSkirtOptionCounts()
                    End Select

                Case "Skirt Yoke Style"
    
                    Select Case udtStyle.LYoke

                        ' This re-enables the sweep and shape counts but leaves their current
                        ' values unchanged.
                        Case 1, 3
                             '3 = Gored
                            'If an existing yoke style was selected
                            'and a non yoke style selected

                            'Reset the hemline sweep and shape 
                            udtCount.HemlineSweep = True
                            udtCount.HemShape = True
                        ' Gathered keeps hemline treatment available while locking sweep and shape
                        ' to Straight.
                        Case 2 ' Gathered
                            
                            udtCount.HemlineTreatment = True
                            udtCount.HemShape = False
                            udtStyle.HemShape = 1 'Straight
                            udtStyleText.HemShape = "Straight"

                            udtCount.HemlineSweep = False
                            udtStyle.HemlineSweep = 1 'Straight
                            udtStyleText.HemlineSweep = "Straight"

                        ' Any yoke value other than 1, 2 or 3 locks treatment, sweep and shape to
                        ' their defaults and disables all three counts.
                        Case Else
                            udtCount.HemlineTreatment = False
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"

                            udtCount.HemlineSweep = False
                            udtStyle.HemlineSweep = 1 'Straight
                            udtStyleText.HemlineSweep = "Straight"

                            udtCount.HemShape = False
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"

                    End Select


            End Select

        Catch ex As Exception
            ' Errors are reported and swallowed. Fields already changed before the failing step
            ' stay changed; nothing is rolled back.
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    Friend Sub SetSkirtStylesVisible(ByVal sStyleGroup As String)

        Try

            ' for Skirt only - do not set up for pants because the gallery index is adjusted in the debugger

            'Skirt stype galleries are separated

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

            ' This first block runs for every group passed in, not only the one named. Puzzle,
            ' Tiered, Wrap, Flounced and the others below get their closure forced on each call,
            ' and Asymmetrical and Eight Panel also get their waist forced. That happens before
            ' the group block further down reads those values.
            Select Case udtStyleText.LStyle

                ' For Gored, only the HemShape group changes anything here. Items 6 and 8 are
                ' hidden, but the current shape is neither reset nor rechecked.
                Case "Gored" ' 8

                    'Test each of the others from here as other items must be disabled as these
                    'dependent disbled items are set in test sub


                    Select Case sStyleGroup
                        Case "HemShape"

                            'Flared hemline shape
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            'Scalloped hemline shape
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    End Select


                Case "Yoked" ' 9
                    'Test each of the others from here as other items must be disabled as these
                    'dependent disbled items are set in test sub
                    'Hem shape is set in the test function so just check for visible 
                    '[6] = Flared
                    '[8] = Scalloped
                    'Set a style if necessary
                    'To be used when the style is changed not in the test function.

                    Select Case sStyleGroup
                        Case "HemShape"

                            If udtStyle.LYoke = 3 Then
                                SetGalleryItemVisible(GalleryGrp, 6, False)
                                If udtStyle.HemShape = 6 Then
                                    udtStyle.HemShape = 1
                                    udtStyleText.HemShape = "Straight"
                                End If
                            End If

                            ' The stored value goes through GetGalleryItemIndex rather than being
                            ' used as a position. Here it uses the hem shape as left by the reset
                            ' above.
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
                            GalleryGrp.Items.Item(iIndex).Checked = True

                    End Select


                Case "Puzzle" ' 10
                    udtStyle.LClosure = 6
                    udtStyleText.LClosure = "Side Zipper"
                Case "Tiered" ' 14
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Back Zipper"
                Case "Asymmetrical" ' 16
                    udtStyle.LWaist = 7
                    udtStyleText.LWaistline = "Facing"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Back Zipper"
                Case "Eight Panel" ' 17
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Waistband"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Back Zipper"
                Case "Wrap" ' 28
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                Case "Flounced" '30
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Back Zipper"
            End Select

            ' Style and group texts are matched as exact strings. A spelling that matches no Case
            ' leaves every option unchanged.
            Select Case sStyleGroup
                Case "Waistline"
                    Call SetSkirtWaistlinesVisibleByStyle()
                Case "HemSweep" ' Styles for skirts and pants
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            SetGalleryItemVisible(GalleryGrp, 3, False)
                            ' The check only moves when the sweep is reset. A sweep other than 3
                            ' keeps its current check.
                            If udtStyle.HemlineSweep = 3 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                GalleryGrp.Items.Item(iIndex).Checked = True
                            End If
                    End Select
                Case "HemlineTreatment"
                    ' Either the style or the yoke being Gathered is enough. The treatment is
                    ' cleared to 0 whenever this branch runs, even if the current value is one of
                    ' the items left visible.
                    If udtStyleText.LStyle = "Gathered" Or udtStyleText.LYoke = "Gathered" Then
                        SetGalleryItemVisible(GalleryGrp, 2, False)
                        SetGalleryItemVisible(GalleryGrp, 6, False)
                        SetGalleryItemVisible(GalleryGrp, 7, False)
                        SetGalleryItemVisible(GalleryGrp, 8, False)
                        SetGalleryItemVisible(GalleryGrp, 10, False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineTreatment)
                        GalleryGrp.Items.Item(iIndex).Checked = True
                    End If
                Case "Closure"

                    Call SetSkirtClosureOptionsVisible()

                Case "IntegratedPocket"

                  Call SetIntegratedSkirtPocketsVisible()

                Case "TrainStyle"

                    Select Case udtStyleText.LStyle
                        ' Styles not listed leave the train and its gallery untouched. For the
                        ' listed styles, SetTrainsCutOn clears a Cut On train when it hides it.
                        Case "Classic", "Gathered", "Gored", "Circle", _
                           "Handkerchief", "Yoked", "Scarf Hem", "Chevron", _
                           "Flounced", "Asymmetrical", "Tiered", "Inset Hem"

                            Call SetTrainsCutOn()

                    End Select
                Case "Pleats"

                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gathered", "Gored", "Asymmetrical"
                            Call SetSkirtPleatOptionsVisible()
                    End Select

            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each rule below can call ResetPleats on its own, so more than one may fire for the same
    ''' state. A reset happens if any one of the closure, treatment or waist rules applies.
    ''' </summary>
    Friend Sub SetSkirtPleatCounts()
        ' Test when the waist is selected because it also affects the CloseType
        ' Set the count values and the current values the same
        Try

            Select Case udtStyle.LClosure

                Case 3, 4, 5, 13 ' back to front, side, front, 2 side zippers (double zipper) and hook
                    'no pleats with these closures for train panel only

                    'Only need to reset Pleats - All other options remain

                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored"
                            ' Not applies to the whole comparison, so this reads as train 1 with a
                            ' sweep other than 1.
                            If udtStyle.TrainStyle = 1 And Not udtStyle.HemlineSweep = 1 Then
                                Call ResetPleats()
                            End If

                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And Not udtStyle.HemlineSweep = 1 Then
                                        Call ResetPleats()
                                    End If
                                Case Else
                                    Call ResetPleats()
                            End Select

                        Case "Gathered"
                            If udtStyle.TrainStyle = 1 Then
                                Call ResetPleats()
                            End If
                    End Select

                    ' This is tested for every style under closures 3, 4, 5 and 13, after the
                    ' style rules, but it only fires for closure 4.
                    If udtStyle.LClosure = 4 And udtStyle.SkirtWrapShape = 6 Then
                        'Faced wrap does not use pleats
                        Call ResetPleats()
                    End If

                Case 2, 9, 14 ' center back, left side or right side zipper
                    'no pleats with these closures for Flared hemline only
                    'Gathered hemline does not use flared waist/hemline pieces even for train panel

                    'Only need to reset Pleats - All other options remain

                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored"
                            ' Classic and Gored need both shape and sweep to be other than 1,
                            ' while Gathered below needs only the shape.
                            If udtStyle.TrainStyle = 1 And Not udtStyle.HemShape = 1 And Not udtStyle.HemlineSweep = 1 Then
                                Call ResetPleats()
                            End If

                        Case "Yoked"
                            Select Case udtStyleText.LYoke

                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And Not udtStyle.HemlineSweep = 1 Then
                                        Call ResetPleats()
                                    End If
                                Case Else
                                    Call ResetPleats()
                            End Select

                        Case "Gathered"
                            If udtStyle.TrainStyle = 1 And Not udtStyle.HemShape = 1 Then
                                Call ResetPleats()
                            End If
                    End Select

                ' Classic, Gored and Gathered are not listed, so closure 1 never resets pleats for
                ' them here. Only the treatment and waist checks below can.
                Case 1
                    ' no pleats for flared hemline
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke

                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And Not udtStyle.HemlineSweep = 1 Then
                                        Call ResetPleats()
                                    End If
                                Case Else
                                    Call ResetPleats()
                            End Select

                            ' Flared hemline styles cannot have Pleat count but may have faced pleats
                        Case "Asymmetrical"
                            ' This tests the text rather than udtStyle.HemShape, so each option's
                            ' text and number must be kept in step. Every reset in this module
                            ' writes both.
                            If udtStyle.TrainStyle = 1 And udtStyleText.HemShape <> "Straight" Then
                                Call ResetPleats()
                            End If
                    End Select

            End Select

            'If the hemline treatment is not set to none then turn off pleats as
            'pleats and hemline treatments cannot work together.
            If udtStyle.HemlineTreatment > 0 Then
                Call ResetPleats()
            End If

            'Gathered waistlines don't use pleats
            Select Case udtStyle.LWaist
                Case 1, 3 '1 = Casing, 3 = Yoke
                    Call ResetPleats()
            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' There is no Try block here, so an exception propagates to the caller. When called from
    ''' SetSkirtStylesVisible, that caller's handler reports it.
    ''' </summary>
    Friend Sub SetSkirtWaistlinesVisibleByStyle()
        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

        Select Case udtStyleText.LStyle

            Case "Yoked", "Asymmetrical"
                'The waist is cut with the skirt hemline but the cut must be made to match
                'the opposite edge for waist drafting.
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Modernist
                Select Case udtStyle.LWaist
                    Case 4, 5, 13, 15
                        udtStyle.LWaist = 2
                        udtStyleText.LWaistline = "Waistband"
                End Select

            Case "Pegged", "Gathered", "Eight Panel", "Side Panel", "Shirred"
                'waist fit this way  - the waist cut is offset from the hemline shape
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                If udtStyle.LWaist = 5 Or udtStyle.LWaist = 7 Then
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Casing"
                End If


            Case "Circle", "Handkerchief"

                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'Zipper
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Elastic
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Modernist
                Select Case udtStyle.LWaist
                    Case 1, 3, 5, 7
                        udtStyle.LWaist = 2 ' Waistband
                        udtStyleText.LWaistline = "Waistband"
                End Select

        End Select

        ' This runs after the style block, so it can move a waist the style block just set. For
        ' example, a Circle skirt at waist 7 with WaistFit 3 goes from 7 to 2 above, then from 2
        ' to 1 here.
        Select Case udtStyle.WaistFit
            Case 2, 3
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Select Case udtStyle.LWaist
                    Case 2, 5, 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                End Select
        End Select

        ' The checked item follows the final waist after both blocks. A waist value neither block
        ' resets is checked as it stands.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
        GalleryGrp.Items.Item(iIndex).Checked = True

    End Sub
    Friend Sub SetSkirtClosureOptionsVisible()

        ' The only available closure options for skirts are
        ' centre back
        ' side
        ' No closure

        Try

            ' The closure may be moved to 1 by the waist block, then the style block, then the
            ' WaistFit block, and each block sees the earlier result. Every reset lands on 1 (Back
            ' Zipper), and no block here hides item 1.
            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

            Select Case udtStyle.LWaist
                ' Waist 2, 5 and 7 hide item 0 and move closure 0 to 1, while waist 3 keeps
                ' closure 0 available.
                Case 2, 5, 7

                    SetGalleryItemVisible(GalleryGrp, 0, False)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    Select Case udtStyle.LClosure ' Closure
                        Case 0, 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case 3
                    ' Closure options here are just to the left or right of centre back
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    Select Case udtStyle.LClosure ' Closure
                        Case 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select
            End Select

            Select Case udtStyleText.LStyle

                Case "Gathered", "Pegged", "Yoked", "Inset Hem"
                    '   [0] = Centre Back Zipper !!!

                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper '
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    Select Case udtStyle.LClosure ' Closure
                        Case 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case "Circle", "Handkerchief", "Chevron", "Flounced", "Asymmetrical"

                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper '
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    Select Case udtStyle.LClosure
                        Case 0, 2, 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case "Tiered", "Cabana"

                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    ' Any closure other than 1 is replaced, including values whose items are still
                    ' visible.
                    If Not udtStyle.LClosure = 1 Then ' Closure
                        '[2] = Cabana not closed down back
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                    End If

                Case "Side Panel"

                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper '
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper
                    Select Case udtStyle.LClosure
                        Case 6, 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case "Scarf Hem", "Contoured"
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Right Side Zipper

                    Select Case udtStyle.LClosure ' Closure
                        Case 15, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

            End Select

            ' WaistFit 3 is not listed, so closure 0 survives this block. SetSkirtCounts forces
            ' closure 0 (No Closure) for WaistFit 3.
            Select Case udtStyle.WaistFit
                Case 1, 2
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'LeftSide Zipper
                    Select Case udtStyle.LClosure
                        Case 0, 15
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                    End Select
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    Friend Sub SetSkirtPleatOptionsVisible()

        ' This local shadows the module field with the same False value. This sub only hides items
        ' and never changes the stored pleat value or the checked item; pleat resets are done in
        ' SetSkirtPleatCounts.
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

            Select Case udtStyle.LClosure
                Case 3, 4, 5, 13 ' back to side, 2 side zippers (double zipper), front, hook
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Back Pleat 2
                                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                                    ' Hemline pleat 1 is hidden if either the sweep or the shape
                                    ' is not 1. Unlike the Classic and Gored branch, the shape
                                    ' counts here too.
                                    If udtStyle.HemlineSweep <> 1 Or udtStyle.HemShape <> 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                                    End If
                            End Select

                        Case "Classic", "Gored"

                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks on each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Back Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            ' should allow part back pleat for train length skirt
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2


                            If udtStyle.HemlineSweep <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                            End If

                        Case "Gathered" 'only "gathered" waist/hemline styles are pegged
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks on each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'Back Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1

                    End Select

                Case 2, 9, 14 ' center back, left side or right side zipper

                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke

                                Case "Straight", "Gored"
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'Back Pleat 2
                                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                                    ' Hemline pleats are only visible for sun in sun
                                    If udtStyle.HemlineSweep = 2 Then
                                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                                    End If
                            End Select

                        Case "Classic", "Gored"

                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks on each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Back Pleat 2
                            ' Waist pleat 1 stays offered when the hem shape is 1 and is hidden
                            ' for any other shape.
                            If udtStyle.HemShape <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 4, False)  'Waist Pleat 1
                            End If
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            ' Hemline pleats are only visible for sun in sun
                            If udtStyle.HemlineSweep <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                            End If
                        Case "Gathered" ' Pull string skirt
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks on each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Back Pleat 2
                            ' if hemline is not straight then cannot use normal hemline inverted pleat or ruffle
                            If udtStyle.HemShape <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 4, False)  'Waist Pleat 1
                            End If
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1

                    End Select

                Case 1

                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke

                                Case "Straight", "Gored"
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)   'Back Pleat 2
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tucks each side of CF and/or CB
                                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                                    If udtStyle.TrainStyle = 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    End If
                                    If udtStyle.HemlineSweep <> 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                                    End If
                            End Select

                        Case "Classic", "Gored"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tucks each side of CF and/or CB
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            End If
                            If udtStyle.HemlineSweep <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                            End If
                        Case "Gathered"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tucks each side of CF and/or CB
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            End If
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                        Case "Asymmetrical"

                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)     'Back Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tucks each side of CF and/or CB
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)     'Waist Pleat 1
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            End If

                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                    End Select

                Case 0, 6
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored"
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            If udtStyle.HemlineSweep = 2 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                            End If
                        Case "Gathered"
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Tucks each side of CF and/or CB
                            End If
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Waist Pleat 1
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Waist Pleat 2
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Hemline Pleat 1
                    End Select
            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This only moves the check to the stored value; nothing is hidden or reset. It uses
    ''' galleryOptions1 and galleryOptions2 instead of galleryStyle.
    ''' </summary>
    Friend Sub SetFlounceStyles(ByVal sStyleGroup As String)

        Try

            Select Case sStyleGroup
                Case "Number of Flounces"
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    ' Index only applies to skirts
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumTiers)
                    GalleryGrp.Items.Item(iIndex).Checked = True

                Case "Skirt Flounce Style"
                    GalleryGrp = galleryOptions2.Gallery.Groups.Item(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SkirtFlounce)
                    GalleryGrp.Items.Item(iIndex).Checked = True

            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    Friend Sub SetTrainStyles(ByVal sStyleGroup As String)

        Try

            Select Case sStyleGroup
                Case "Train Waist"
                    GalleryGrp = galleryOptions1.Gallery.Groups.Item(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainWaist)
                    GalleryGrp.Items.Item(iIndex).Checked = True
                Case "Train Hem"
                    GalleryGrp = galleryOptions2.Gallery.Groups.Item(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainHemline)
                    GalleryGrp.Items.Item(iIndex).Checked = True
            End Select

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    Friend Sub SetTrainsCutOn()
        'Closure is not an issue since the waist and hemline shapes are still used. Closures
        'that are part back and front do not use the train. The skirt design panels still link
        'to the waist and hemlines

        Try

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

            Select Case udtStyleText.LStyle

                Case "Contoured", "Cabana", "Ruched", "Shirred", "Asymmetrical", "Inset Hem", "Puzzle", "Side Panel" _
                   , "Pegged", "Wrap", "Circle", "Handkerchief", "Yoked", "Eight Panel", "Tiered", "Flounced", _
                   "Sarong", "Chevron", "Scarf Hem", "Slash Waist"

                    ' these styles cannot have a train
                    SetGalleryItemVisible(GalleryGrp, 1, False)
            End Select

            ' This tests BClosure, unlike the LClosure used everywhere else in this module.
            Select Case udtStyle.BClosure
                Case 3, 4
                    ' ZipperPanel and ButtonHolePanel do not use Train
                    ' if Cut on then there is no waist closure piece
                    SetGalleryItemVisible(GalleryGrp, 1, False)
                    ' Do we need to change the meaning of cut on for train panel skirts
            End Select

            If udtStyle.LWaist = 5 Then ' Zipper opening
                SetGalleryItemVisible(GalleryGrp, 1, False)
            End If

            ' A hem shape other than 1 hides the train, as does a sweep of 2 below. These checks
            ' only hide item 1 and never restore it.
            If udtStyle.HemShape <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 1, False)
            End If

            If udtStyle.HemlineSweep = 2 Then
                ' flared hemline does not do with a train
                SetGalleryItemVisible(GalleryGrp, 1, False)
            End If

            ' A Cut On train is cleared to 0 only when the checks above hid item 1 (each page's
            ' group starts with every item shown); a Detachable train stays, as on the garment forms.
            If udtStyle.TrainStyle = 1 And Not GalleryGrp.Items.Item(GetGalleryItemIndex(GalleryGrp, 1)).Visible Then
                udtStyle.TrainStyle = 0
                udtStyleText.TrainStyle = "No Train"
            End If

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainStyle)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
