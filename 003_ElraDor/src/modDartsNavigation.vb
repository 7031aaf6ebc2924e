''' <summary>
''' Keeps the dart controls of the style form consistent with the chosen garment type, upper style,
''' length, necklines, belts and yokes, by reading and writing the shared udtStyle, udtStyleText and
''' udtSetting records and enabling, disabling or resetting controls. SetFrontDartStyles and
''' SetBackDartStyles are the entry points after a dart choice changes. Each one raises its gbSet
''' flag, calls the other areas' Enable...ByStyle routines that are not already mid-update, and then
''' applies its own dart-specific limits. EnableFrontDartsByStyle and EnableBackDartsByStyle pick
''' the allowed dart buttons by style text on top of EnableFrontDarts and EnableBackDarts, after
''' refreshing the torso dart buttons through the ...TorsoDartsByStyle helpers. While gbLoadStyle is
''' set, many resets of stored choices are skipped so a loaded style keeps its values, and routines
''' with a Try block report errors to GeneralError with the method name.
''' </summary>
Friend Module modDartsNavigation
    ''' <summary>
    ''' Applies the effects of the current front dart choice (udtStyle.FDarts) to every dependent
    ''' area. gbSetFrontDarts stays raised for the whole run so routines that check it, such as
    ''' SetBackDartStyles, do not call back into the front dart logic. It is cleared only at the end
    ''' of the Try block, so an exception passed to GeneralError leaves it set.
    ''' </summary>
    Friend Sub SetFrontDartStyles()
        ' Decides at the end whether lstFNeckStyles stays enabled; front dart styles 12 and 6
        ' clear it.
        Dim bEnableCollar As Boolean = True

        Try
            gbSetFrontDarts = True

            ' Enabled first so the cascading calls below find the neckline list usable; its final
            ' state is set from bEnableCollar after the dart rules have run.
            lstFNeckStyles.Enabled = True

            ' Each neighbouring area is refreshed only if its own gbSet flag is clear, which stops
            ' two areas from re-triggering each other while one is mid-update. Hem shape, hem
            ' sweep, center extension and trains are skipped for jumpsuits.
            If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
            If Not gbSetBackDarts Then EnableBackDartsByStyle()
            If Not gbSetHemShape And giGarmentType <> gtJumpsuit Then EnableHemShapeByStyle()

            If giGarmentType <> gtJumpsuit Then EnableHemSweepByStyle()

            EnableWaistFitByStyle()

            If giGarmentType <> gtJumpsuit Then EnableCenterExtensionByStyle()
            If giGarmentType <> gtJumpsuit Then EnableTrainsByStyle()

            ' Shoulder dart position applies only to the listed dart styles. Example: FDarts 4
            ' with BDarts 0 is not both zero and matches FDarts 4, so the combo is enabled. FDarts
            ' 1 with BDarts 2 matches none, so the combo is disabled and the stored position goes
            ' back to 0.
            If udtStyle.FDarts = 0 And udtStyle.BDarts = 0 Then
                cmbShoulderDartPos.Enabled = False
                udtSetting.ShoulderDartPos = 0
                cmbShoulderDartPos.Text = "0"
            Else
                If udtStyle.FDarts = 4 Or udtStyle.FDarts = 8 Or udtStyle.FDarts = 13 Or udtStyle.BDarts = 5 Or udtStyle.BDarts = 1 Or udtStyle.BDarts = 4 Then
                    cmbShoulderDartPos.Enabled = True
                Else
                    cmbShoulderDartPos.Enabled = False
                    udtSetting.ShoulderDartPos = 0
                    cmbShoulderDartPos.Text = "0"
                End If
            End If
            ' Center front extension and hip ease start enabled on each run; front dart style 13
            ' below turns the extension off again.
            cmbCfExtension.Enabled = True
            cmbHipEase.Enabled = True
            ' For dresses with upper length 3 or 4, front dress waist styles are offered unless
            ' the front dart style is 13.
            If giGarmentType = gtDress Then
                Select Case udtStyle.ULength
                    Case 3, 4
                        Select Case udtStyle.FDarts
                            Case 13
                                AllFormSettings.EnableFrontDressWaistStyles(False)
                            Case Else
                                AllFormSettings.EnableFrontDressWaistStyles(True)
                        End Select
                End Select
            End If
            ' Dart-style specific adjustments. Most cases refresh the front torso darts unless the
            ' front is belted. Several cases reset the front neckline when it is one of the listed
            ' values.
            Select Case udtStyle.FDarts
                Case 0
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                Case 1, 2
                    ' With a front yoke, the yoke style is forced to 1 and its text and radio
                    ' button are updated with it, because udtStyle holds the code and udtStyleText
                    ' the display name, and both must agree.
                    If udtStyle.FYoke Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                Case 4
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19, 20, 22, 23, 24, 25, 33
                            ResetFrontNecklineOption()
                    End Select
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                Case 5
                    Select Case udtStyle.FNeckline
                        Case 8, 19, 20, 24, 25, 33
                            ResetFrontNecklineOption()
                    End Select
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                Case 7
                    ' All front closures are disabled, and then only buttons 0 and 2 are
                    ' re-enabled. A current closure of 3, 4 or 12 is replaced by 0 (No Closure) so
                    ' the stored value points at an enabled button. Back closures are refreshed
                    ' unless that area is mid-update.
                    EnableFrontClosures(False)
                    If Not gbSetBackClosure Then EnableBackClosuresByStyle()
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                    UClosureBtns(0).Enabled = True
                    UClosureBtns(2).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 3, 4, 12
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                    End Select
                    ' Here the listed necklines are the ones kept and every other neckline is
                    ' reset, the reverse of the other cases.
                    Select Case udtStyle.FNeckline
                        Case 1, 2, 3, 5, 6, 22, 23
                        Case Else
                            ResetFrontNecklineOption()
                    End Select

                Case 8
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19, 20, 22, 23, 24, 25, 29, 33
                            ResetFrontNecklineOption()
                    End Select
                    ' Neckline 29 also resets the front closure choice for this dart style.
                    If udtStyle.FNeckline = 29 Then ResetFrontClosureOption()
                    If udtStyle.FYoke Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                Case 9
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    ' Necklines 21, 22, 26, 27 and 28 are listed with no action, so they are kept
                    ' like any unlisted neckline.
                    Select Case udtStyle.FNeckline
                        Case 8, 19, 20, 23, 24, 25, 29, 33
                            ResetFrontNecklineOption()
                        Case 21
                        Case 22
                        Case 26
                        Case 27
                        Case 28
                    End Select

                Case 13
                    ' Dart style 13 disables hem shape and calls EnableFrontTorsoDarts with
                    ' selection 0; that routine limits style 13 to torso buttons 0 and 2. The
                    ' center front extension is then disabled and zeroed in both the setting and
                    ' the combo text.
                    AllFormSettings.EnableHemShape(False)
                    EnableFrontTorsoDarts(True, 0)
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19, 20, 22, 23, 24, 25, 29, 33
                            ResetFrontNecklineOption()
                    End Select
                    If udtStyle.FNeckline = 29 Then ResetFrontClosureOption()
                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = (0).ToString()

                Case 12
                    ' Style 12 forces neckline 1 (Jewel) and collar 0 (No Collar), keeping each
                    ' code and text in step, and selects the neckline text in lstFNeckStyles.
                    ' bEnableCollar = False then disables that list at the end.
                    bEnableCollar = False
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    If udtStyle.FNeckline = 29 Then ResetFrontClosureOption()

                Case 6
                    ' Style 6 changes nothing here except disabling the neckline list at the end.
                    bEnableCollar = False
            End Select 'styles

            ' Bust fitting combos matter only with front darts. Style 0 disables them and zeroes
            ' DartOverride, and any other style enables all five. This runs after the shoulder
            ' dart check above, so for a nonzero style cmbShoulderDartPos ends up enabled.
            Select Case udtStyle.FDarts
                Case 0
                    cmbDartOverride.Enabled = False
                    cmbBraSize.Enabled = False
                    cmbBustPt.Enabled = False
                    cmbShldBustPt.Enabled = False
                    cmbShoulderDartPos.Enabled = False
                    udtSetting.DartOverride = 0
                    cmbDartOverride.Text = "0"
                Case Else
                    cmbDartOverride.Enabled = True
                    cmbBraSize.Enabled = True
                    cmbBustPt.Enabled = True
                    cmbShldBustPt.Enabled = True
                    cmbShoulderDartPos.Enabled = True
            End Select

            ' Sleeve style 38 is reset to 0 (No Sleeve), and gdCapDiff is zeroed with it, when the
            ' front dart style is 9 or 13 or the back dart style is 2 or 4. SetBackDartStyles
            ' repeats the same rule, so either entry point enforces it.
            If udtStyle.FDarts = 9 Or udtStyle.FDarts = 13 Or udtStyle.BDarts = 2 Or udtStyle.BDarts = 4 Then
                If udtStyle.SleeveStyle = 38 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
                    gdCapDiff = 0
                End If
            End If

            ' The neckline list is rebuilt only after every dart-specific change to FNeckline. The
            ' collar list selection is then matched to udtStyleText.CollarStyle, which style 12
            ' may have changed.
            LoadFrontNecklinesByDartStyles()
            lstFNeckStyles.Enabled = bEnableCollar
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle
            gbSetFrontDarts = False
        Catch ex As Exception
            ' The method name is read through reflection for the error report.
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub 'SetFrontDartStyles
    ''' <summary>
    ''' Back counterpart of SetFrontDartStyles, run after the back dart choice (udtStyle.BDarts)
    ''' changes. It raises gbSetBackDarts, refreshes the dependent areas, and then applies the back
    ''' dart limits. As in the front routine, the flag is cleared only on the normal path.
    ''' </summary>
    Friend Sub SetBackDartStyles()
        Try
            gbSetBackDarts = True
            If giGarmentType <> gtJumpsuit Then EnableCenterExtensionByStyle()

            If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
            ' EnableFrontDartsByStyle is skipped while gbSetFrontDarts is raised, that is, while
            ' SetFrontDartStyles is running. That routine likewise checks gbSetBackDarts before
            ' calling EnableBackDartsByStyle, so neither can loop into the other.
            If Not gbSetFrontDarts Then EnableFrontDartsByStyle()

            If Not gbSetHemShape Then EnableHemShapeByStyle()
            EnableWaistFitByStyle()

            If giGarmentType <> gtJumpsuit Then EnableTrainsByStyle()

            If udtStyle.FDarts = 0 And udtStyle.BDarts = 0 Then
                cmbShoulderDartPos.Enabled = False
                udtSetting.ShoulderDartPos = 0
                cmbShoulderDartPos.Text = "0"
            Else
                If udtStyle.FDarts = 4 Or udtStyle.FDarts = 8 Or udtStyle.FDarts = 13 Or udtStyle.BDarts = 5 Or udtStyle.BDarts = 1 Or udtStyle.BDarts = 4 Then
                    cmbShoulderDartPos.Enabled = True
                Else
                    cmbShoulderDartPos.Enabled = False
                    udtSetting.ShoulderDartPos = 0
                    cmbShoulderDartPos.Text = "0"
                End If
            End If

            ' Back torso darts are refreshed before the BDarts cases, so case 4 below can override
            ' the buttons and force selection 0.
            EnableBackTorsoDartsByStyle()
            ' Upper length 3 or 4 offers back dress waist styles unless the back dart style is 4.
            Select Case udtStyle.ULength
                Case 3, 4
                    Select Case udtStyle.BDarts
                        Case 4
                            AllFormSettings.EnableBackDressWaistStyles(False)
                        Case Else
                            AllFormSettings.EnableBackDressWaistStyles(True)
                    End Select
            End Select
            Select Case udtStyle.BDarts
                Case 1
                    ' A back yoke forces yoke style 1 and updates its text and radio button, the
                    ' same as the front yoke rule.
                    If udtStyle.BYoke Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                Case 3
                    ' Back dart style 3 disables the back necklines and hem shape.
                    EnableBackNecklines(False)
                    AllFormSettings.EnableHemShape(False)

                Case 4
                    ' Back dart style 4 sets torso darts to selection 0, which
                    ' EnableBackTorsoDarts limits to buttons 0 and 2, and fixes waist fit at
                    ' WfFlat with the control disabled. For non-jumpsuits it also disables hem
                    ' shape, zeroes and disables the center back extension, and disables train
                    ' button 1.
                    EnableBackTorsoDarts(True, 0)

                    AllFormSettings.EnableWaistFit(False, WAIST_FIT_Styles.WfFlat)
                    If giGarmentType <> gtJumpsuit Then AllFormSettings.EnableHemShape(False)
                    If giGarmentType <> gtJumpsuit Then
                        cmbCbExtension.Enabled = False
                        cmbCbExtension.Text = "0"
                        udtSetting.CbExtension = 0

                        TrainStyleBtns(1).Enabled = False

                        ' A current train style 1 is moved to 0 (No Train), with text and radio
                        ' button, so the stored choice does not point at the button just disabled.
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                        End If
                    End If
            End Select

            ' Same sleeve 38 rule as in SetFrontDartStyles, applied here after a back dart change.
            If udtStyle.FDarts = 9 Or udtStyle.FDarts = 13 Or _
            udtStyle.BDarts = 2 Or udtStyle.BDarts = 4 Then
                If udtStyle.SleeveStyle = 38 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
                    gdCapDiff = 0
                End If
            End If
            ' Clearing the flag lets other areas call EnableBackDartsByStyle again.
            gbSetBackDarts = False

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub 'SetBackDartStyles
    ''' <summary>
    ''' Narrows the front dart buttons to the ones the upper style allows; the style is matched by
    ''' its display text in udtStyleText.UStyle. The usual pattern is that EnableFrontDarts(False)
    ''' disables the set, the allowed buttons are re-enabled one by one, and ResetFrontDartOption
    ''' runs if the current FDarts is not in that list. EnableFrontDarts applies its neckline limits
    ''' before it returns, so the per-style re-enables that follow take precedence over them. Styles
    ''' not listed leave the buttons as EnableFrontDarts last set them.
    ''' </summary>
    Friend Sub EnableFrontDartsByStyle()
        Try
            ' Torso darts are refreshed first because their enabled state depends on the same
            ' style text.
            EnableFrontTorsoDartsByStyle()
            Select Case udtStyleText.UStyle
                Case "Classic"
                    ' Classic enables every front dart unless there is a front yoke. With a yoke
                    ' the buttons are left alone here and the yoke check at the end disables them.
                    If Not udtStyle.FYoke Then
                        EnableFrontDarts(True)
                    End If
                Case "Wrap Dress"
                    EnableFrontDarts(False)

                    ' Wrap Dress allows 0, 1, 2, 4, 5 and 9. For example, a current FDarts of 8 is
                    ' reset, while 5 is kept.
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(4).Enabled = True
                    UFDartBtns(5).Enabled = True
                    UFDartBtns(9).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 1, 2, 4, 5, 9
                        Case Else
                            ResetFrontDartOption()
                    End Select
                Case "Side Placket"
                    EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(4).Enabled = True
                    UFDartBtns(7).Enabled = True
                    UFDartBtns(6).Enabled = True
                    UFDartBtns(5).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 4, 5, 6, 7
                        Case Else
                            ResetFrontDartOption()
                    End Select
                Case "Scarf Wrap"
                    EnableFrontDarts(True)
                    ' Scarf Wrap keeps every button EnableFrontDarts enables except 7, and resets
                    ' a current choice of 7.
                    UFDartBtns(7).Enabled = False
                    If udtStyle.FDarts = 7 Then
                        ResetFrontDartOption()
                    End If
                Case "Ballerina", "Shoulder Drape", _
                    "Infinity", "Mock Wrap"
                    ' These styles allow no front darts: all buttons are off and the choice is
                    ' reset, even when FDarts is already 0.
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                Case "Deco"
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                    ' Deco has no front darts but re-enables the first two front torso dart
                    ' buttons, which EnableFrontTorsoDartsByStyle disabled for this style.
                    FTorsoDartBtns(0).Enabled = True 'NONE
                    FTorsoDartBtns(1).Enabled = True 'TWO
                Case "Criss Cross", "Shoulder Cut Out"
                    EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True
                    If udtStyle.FDarts <> 0 And udtStyle.FDarts <> 1 Then
                        ResetFrontDartOption()
                    End If
                Case "Puzzle"
                    ' Puzzle, Ribbing Inset and Warm Up disable the buttons but do not call
                    ' ResetFrontDartOption themselves.
                    EnableFrontDarts(False)
                Case "Ribbing Inset"
                    EnableFrontDarts(False)
                Case "Tee Shirt"
                    EnableFrontDarts(True)

                    ' Tee Shirt blocks 4, 5, 9 and 13, and a current choice among them is reset.
                    UFDartBtns(4).Enabled = False
                    UFDartBtns(5).Enabled = False
                    UFDartBtns(9).Enabled = False
                    UFDartBtns(13).Enabled = False
                    Select Case udtStyle.FDarts
                        Case 4, 5, 9, 13
                            ResetFrontDartOption()
                    End Select
                Case "Sleeveless"
                    EnableFrontDarts(True)
                Case "Tank", "Sweatshirt"
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                Case "Warm Up"
                    EnableFrontDarts(False)

                Case "Sundress"
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                Case "Bandeau"
                    EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True
                    ' Bandeau allows only 0 and 8.
                    UFDartBtns(8).Enabled = True
                    If udtStyle.FDarts <> 0 And udtStyle.FDarts <> 8 Then
                        ResetFrontDartOption()
                    End If
                Case "Halter"
                    EnableFrontDarts(False)

                    ' Halter re-enables buttons 0, 1, 2, 3, 9 and 11, including 3 and 11, which
                    ' EnableFrontDarts never touches. It keeps a current FDarts of 1, 2, 3, 9 or
                    ' 11.
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(9).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(3).Enabled = True
                    UFDartBtns(11).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 1, 2, 3, 9, 11
                        Case Else
                            ResetFrontDartOption()
                    End Select
                Case "Dolman", "Kimono"
                    EnableFrontDarts(False)
                    ' Dolman and Kimono allow only 0 and 8.
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(8).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 8
                        Case Else
                            ResetFrontDartOption()
                    End Select
                Case "Raglan"
                    EnableFrontDarts(False)

                    ' Raglan allows 0, 1, 2 and 11.
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(11).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 1, 2, 11
                        Case Else
                            ResetFrontDartOption()
                    End Select
                Case "Strapped", "Ballet"
                    EnableFrontDarts(False)

                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(9).Enabled = True
                    ' While a style is loading, the stored front dart is kept even if it is not
                    ' among 0, 1, 2 and 9.
                    If Not gbLoadStyle Then
                        Select Case udtStyle.FDarts
                            Case 0, 1, 2, 9
                            Case Else
                                ResetFrontDartOption()
                        End Select
                    End If
                    ' Strapped, Ballet and One Shoulder leave the shoulder dart position combo
                    ' disabled.
                    cmbShoulderDartPos.Enabled = False
                Case "One Shoulder"
                    EnableFrontDarts(False)
                    UFDartBtns(0).Enabled = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(4).Enabled = True
                    UFDartBtns(5).Enabled = True
                    Select Case udtStyle.FDarts
                        Case 0, 1, 2, 4, 5
                        Case Else
                            ResetFrontDartOption()
                    End Select
                    cmbShoulderDartPos.Enabled = False
                Case "Twist"
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                    ' Twist has no front darts. It zeroes the bust cup adjustment and disables its
                    ' combo, but leaves cmbShldBustPt enabled.
                    cmbShldBustPt.Enabled = True
                    cmbBraSize.Enabled = False
                    udtSetting.BustCupAdj = 0
                    cmbBraSize.Text = "0"
                Case "Peplum"
                    EnableFrontDarts(True)

            End Select 'UStyleText

            ' Length rules apply after the style rules: upper length 2 or 3 blocks dart 2 and
            ' length 4 blocks dart 11, each resetting a current choice of that dart. For example,
            ' Halter with ULength 4 and FDarts 11 ends up reset.
            If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                UFDartBtns(2).Enabled = False
                If udtStyle.FDarts = 2 Then
                    ResetFrontDartOption()
                End If
            End If
            If udtStyle.ULength = 4 Then
                UFDartBtns(11).Enabled = False
                If udtStyle.FDarts = 11 Then
                    ResetFrontDartOption()
                End If
            End If
            ' A front yoke disables the front dart buttons last, overriding every rule above.
            If udtStyle.FYoke Then EnableFrontDarts(False)

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of EnableFrontDartsByStyle. It refreshes the back torso darts, picks the
    ''' back dart buttons from the style text, and then applies the jumpsuit length, back neckline
    ''' and yoke rules in that order, so each later rule can override the earlier ones.
    ''' EnableBackDarts(False) resets the back dart choice when not loading. Styles that disable all
    ''' and then re-enable a subset (Halter, Bandeau, Ballet and others) therefore still clear the
    ''' current choice.
    ''' </summary>
    Friend Sub EnableBackDartsByStyle()
        Try
            EnableBackTorsoDartsByStyle()
            Select Case udtStyleText.UStyle

                Case "Classic", "Criss Cross", "Deco", _
                    "Scarf Wrap", "Peplum", "Wrap Dress"
                    ' These styles allow every back dart unless there is a back yoke, which the
                    ' final check handles.
                    If Not udtStyle.BYoke Then
                        EnableBackDarts(True)
                    End If
                Case "Puzzle", "Side Placket", _
                    "Ballerina", "Shoulder Drape", "Infinity", _
                    "Yoga Top", "Ribbing Inset", "Tank", "Sweatshirt"
                    EnableBackDarts(False)
                Case "Tee Shirt"
                    EnableBackDarts(True)
                    ' Tee Shirt enables the back darts except 2 and 4; a current choice of either
                    ' is not reset here.
                    UBDartBtns(2).Enabled = False
                    UBDartBtns(4).Enabled = False
                Case "Sleeveless"
                    ' A sleeveless jumpsuit with upper length 0 or 3 loses button 4 after all are
                    ' enabled; other garments get every back dart.
                    Select Case giGarmentType
                        Case gtJumpsuit
                            EnableBackDarts(True)
                            Select Case udtStyle.ULength
                                Case 0, 3
                                    UBDartBtns(4).Enabled = False
                            End Select
                        Case Else
                            EnableBackDarts(True)
                    End Select
                Case "One Shoulder", "Shoulder Cut Out", "Sundress", _
                     "Warm Up", "Raglan", "Twist"
                    EnableBackDarts(False)
                Case "Halter"
                    EnableBackDarts(False)
                    ' Halter re-enables back buttons 0 and 1, except on a jumpsuit with upper
                    ' length 3, where all stay off.
                    Select Case giGarmentType
                        Case gtJumpsuit
                            Select Case udtStyle.ULength
                                Case 3
                                Case Else
                                    UBDartBtns(0).Enabled = True
                                    UBDartBtns(1).Enabled = True
                            End Select
                        Case Else
                            UBDartBtns(0).Enabled = True
                            UBDartBtns(1).Enabled = True
                    End Select
                Case "Bandeau", "Dolman", _
                "Kimono"
                    EnableBackDarts(False)
                    ' Bandeau, Dolman and Kimono allow back darts 0 and 1 only.
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(1).Enabled = True
                Case "Ballet", "Strapped"
                    EnableBackDarts(False)
                    ' Ballet and Strapped allow back darts 0 and 2 only.
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(2).Enabled = True
            End Select
            ' Jumpsuits with upper length 0 lose back dart button 4 whatever the style. This only
            ' disables the button and does not reset a current choice of 4.
            If giGarmentType = gtJumpsuit And udtStyle.ULength = 0 Then UBDartBtns(4).Enabled = False
            ' Back necklines 13 and 16 disable the back darts and then, except for Sundress,
            ' re-enable buttons 0 and 2, overriding the style rules above.
            Select Case udtStyle.BNeckline
                Case 13, 16
                    EnableBackDarts(False)
                    Select Case udtStyleText.UStyle
                        Case "Sundress"
                        Case Else
                            UBDartBtns(0).Enabled = True
                            UBDartBtns(2).Enabled = True
                    End Select
            End Select
            ' A back yoke disables all back darts last, and the choice is reset unless a style is
            ' loading.
            If udtStyle.BYoke Then EnableBackDarts(False)

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the enabled state of front dart buttons 0, 1, 2, 4 to 9, 12 and 13; buttons 3, 10 and
    ''' 11 are not touched. It then matches the fitting combos, the garment length limits and the
    ''' front neckline limits to the current FDarts. bEnabled is reused as a local in the neckline
    ''' cases and has no effect outside this method.
    ''' </summary>
    Friend Sub EnableFrontDarts(ByVal bEnabled As Boolean)
        Try
            UFDartBtns(0).Enabled = bEnabled
            UFDartBtns(1).Enabled = bEnabled
            UFDartBtns(2).Enabled = bEnabled
            UFDartBtns(4).Enabled = bEnabled
            UFDartBtns(5).Enabled = bEnabled
            UFDartBtns(6).Enabled = bEnabled
            UFDartBtns(7).Enabled = bEnabled
            UFDartBtns(8).Enabled = bEnabled
            UFDartBtns(9).Enabled = bEnabled
            UFDartBtns(12).Enabled = bEnabled
            UFDartBtns(13).Enabled = bEnabled
            ' Outside style loading, a current dart 3 is always reset. Dart 6 is reset when a
            ' front neckline update is running (gbSetFrontNeck) and the neckline is neither 1 nor
            ' 2.
            If Not gbLoadStyle Then
                Select Case udtStyle.FDarts
                    Case 6
                        If gbSetFrontNeck Then
                            If udtStyle.FNeckline <> 1 And udtStyle.FNeckline <> 2 Then
                                ResetFrontDartOption()
                            End If
                        End If
                    Case 3
                        ResetFrontDartOption()
                End Select
            End If

            ' Same fitting combo rule as in SetFrontDartStyles: dart 0 disables the five combos
            ' and zeroes DartOverride, and any other dart enables them.
            Select Case udtStyle.FDarts
                Case 0
                    cmbDartOverride.Enabled = False
                    cmbBraSize.Enabled = False
                    cmbBustPt.Enabled = False
                    cmbShldBustPt.Enabled = False
                    cmbShoulderDartPos.Enabled = False
                    udtSetting.DartOverride = 0
                    cmbDartOverride.Text = "0"
                Case Else
                    cmbDartOverride.Enabled = True
                    cmbBraSize.Enabled = True
                    cmbBustPt.Enabled = True
                    cmbShldBustPt.Enabled = True
                    cmbShoulderDartPos.Enabled = True
            End Select

            ' For dresses and jumpsuits, upper length 0 blocks dart 13 and lengths 2 and 3 block
            ' dart 2, resetting a matching current choice; tops are not limited here.
            Select Case giGarmentType
                Case gtDress, gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 0
                            UFDartBtns(13).Enabled = False
                            If udtStyle.FDarts = 13 Then ResetFrontDartOption()
                        Case 2
                            UFDartBtns(2).Enabled = False
                            If udtStyle.FDarts = 2 Then ResetFrontDartOption()
                        Case 3
                            UFDartBtns(2).Enabled = False
                            If udtStyle.FDarts = 2 Then ResetFrontDartOption()
                    End Select
            End Select

            ' Neckline limits. 22/23 block 4, 6, 8, 12 and 13; 13/14 and 7/15/30 block 6, 7 and
            ' 12; 29 blocks 6, 7, 12 and 13 and also resets a current dart 11. 8/20/33 and 24/25
            ' disable every button set above, but only 24/25 reset the choice. The other listed
            ' necklines change nothing.
            Select Case udtStyle.FNeckline
                Case 22, 23
                    bEnabled = False
                    UFDartBtns(4).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(8).Enabled = False
                    UFDartBtns(12).Enabled = False
                    UFDartBtns(13).Enabled = False
                    Select Case udtStyle.FDarts
                        Case 4, 6, 8, 12, 13
                            ResetFrontDartOption()
                    End Select
                Case 13, 14
                    bEnabled = False
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                            ResetFrontDartOption()
                    End Select
                Case 8, 20, 33
                    bEnabled = False
                    UFDartBtns(0).Enabled = bEnabled
                    UFDartBtns(1).Enabled = bEnabled
                    UFDartBtns(2).Enabled = bEnabled
                    UFDartBtns(4).Enabled = bEnabled
                    UFDartBtns(5).Enabled = bEnabled
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(8).Enabled = bEnabled
                    UFDartBtns(9).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled
                    UFDartBtns(13).Enabled = bEnabled
                Case 24, 25
                    ResetFrontDartOption()
                    bEnabled = False
                    UFDartBtns(0).Enabled = bEnabled
                    UFDartBtns(1).Enabled = bEnabled
                    UFDartBtns(2).Enabled = bEnabled
                    UFDartBtns(4).Enabled = bEnabled
                    UFDartBtns(5).Enabled = bEnabled
                    UFDartBtns(6).Enabled = bEnabled
                    UFDartBtns(7).Enabled = bEnabled
                    UFDartBtns(8).Enabled = bEnabled
                    UFDartBtns(9).Enabled = bEnabled
                    UFDartBtns(12).Enabled = bEnabled
                    UFDartBtns(13).Enabled = bEnabled
                Case 29
                    UFDartBtns(7).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(12).Enabled = False
                    UFDartBtns(13).Enabled = False
                    Select Case udtStyle.FDarts
                        Case 6, 7, 11, 12, 13
                            ResetFrontDartOption()
                    End Select
                Case 7, 15, 30
                    UFDartBtns(7).Enabled = False
                    UFDartBtns(6).Enabled = False
                    UFDartBtns(12).Enabled = False
                    Select Case udtStyle.FDarts
                        Case 6, 7, 12
                            ResetFrontDartOption()
                    End Select
                Case 9
                Case 10
                Case 11
                Case 12
                Case 16
                Case 17
                Case 18
                Case 19
                Case 21
                Case 31
                Case 32
            End Select 'neckline

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets all five back dart buttons to bEnabled. Disabling also resets the back dart choice
    ''' unless a style is loading; enabling never changes the choice.
    ''' </summary>
    Friend Sub EnableBackDarts(ByVal bEnabled As Boolean)
        Try
            UBDartBtns(0).Enabled = bEnabled
            UBDartBtns(1).Enabled = bEnabled
            UBDartBtns(2).Enabled = bEnabled
            UBDartBtns(3).Enabled = bEnabled
            UBDartBtns(4).Enabled = bEnabled
            If Not gbLoadStyle And Not bEnabled Then ResetBackDartOption()
        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets which front torso dart count buttons (0 to 4) can be used and, when not loading, stores
    ''' iSelected as the front torso dart count. It derives the front waist dart count from that
    ''' count and enables the dart length combos and the waist pleat checkbox to match. iSelected
    ''' indexes FTorsoDartBtns, so it must be 0 to 4.
    ''' </summary>
    Friend Sub EnableFrontTorsoDarts(ByVal bEnabled As Boolean, ByVal iSelected As Integer)
        Try
            FTorsoDartBtns(0).Enabled = bEnabled
            FTorsoDartBtns(1).Enabled = bEnabled
            FTorsoDartBtns(2).Enabled = bEnabled
            FTorsoDartBtns(3).Enabled = bEnabled
            FTorsoDartBtns(4).Enabled = bEnabled
            ' Upper lengths 2 and 3 allow only buttons 0 and 1; this limit is skipped while
            ' loading.
            If Not gbLoadStyle Then
                Select Case udtStyle.ULength
                    Case 3
                        FTorsoDartBtns(0).Enabled = bEnabled
                        FTorsoDartBtns(1).Enabled = bEnabled
                        FTorsoDartBtns(2).Enabled = False
                        FTorsoDartBtns(3).Enabled = False
                        FTorsoDartBtns(4).Enabled = False
                    Case 2
                        FTorsoDartBtns(0).Enabled = bEnabled
                        FTorsoDartBtns(1).Enabled = bEnabled
                        FTorsoDartBtns(2).Enabled = False
                        FTorsoDartBtns(3).Enabled = False
                        FTorsoDartBtns(4).Enabled = False
                End Select
            End If

            ' Front dart 13 allows only buttons 0 and 2, overriding the length limit. Example:
            ' with bEnabled True, ULength 3, FDarts 13 and no belt, buttons 0 and 2 end up enabled
            ' and 1, 3 and 4 disabled.
            Select Case udtStyle.FDarts
                Case 13
                    FTorsoDartBtns(0).Enabled = bEnabled
                    FTorsoDartBtns(1).Enabled = False
                    FTorsoDartBtns(2).Enabled = bEnabled
                    FTorsoDartBtns(3).Enabled = False
                    FTorsoDartBtns(4).Enabled = False
            End Select
            ' A belted front limits the buttons to 0 and 1 after every other rule, so with FDarts
            ' 13 only button 0 remains.
            If udtStyle.BeltedFront Then
                FTorsoDartBtns(2).Enabled = False
                FTorsoDartBtns(3).Enabled = False
                FTorsoDartBtns(4).Enabled = False
            End If
            ' Checking the radio button keeps the UI selection in step with NumFTorsoDarts. While
            ' loading, neither is changed, so the loaded count stays.
            If Not gbLoadStyle Then
                udtStyle.NumFTorsoDarts = iSelected
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            End If
            ' Waist darts follow torso darts for tops and for dresses and jumpsuits with upper
            ' length 0, 3 or 4. For other lengths NumFWaistDarts is left as it is.
            Select Case giGarmentType
                Case gtTop
                    udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                Case gtDress, gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 0, 3, 4
                            udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                    End Select
            End Select
            ' For darts 8, 9, 12 and 13 the length combos stay enabled even when the torso buttons
            ' are disabled. Waist pleats need at least two torso darts: with 0 or 1 they are
            ' cleared and disabled, and otherwise they follow bEnabled.
            Select Case udtStyle.FDarts
                Case 8, 9, 12, 13
                    Select Case udtStyle.NumFTorsoDarts
                        Case 0, 1
                            udtStyle.FWaistPleats = False
                            chkFWaistPleats.Enabled = False
                            chkFWaistPleats.Checked = False
                        Case Else
                            chkFWaistPleats.Enabled = bEnabled
                    End Select
                    cmbFLDartLength.Enabled = True
                    cmbFUDartLength.Enabled = True
                Case Else
                    cmbFLDartLength.Enabled = bEnabled
                    cmbFUDartLength.Enabled = bEnabled
                    Select Case udtStyle.NumFTorsoDarts
                        Case 0, 1
                            udtStyle.FWaistPleats = False
                            chkFWaistPleats.Enabled = False
                            chkFWaistPleats.Checked = False
                        Case Else
                            chkFWaistPleats.Enabled = bEnabled
                    End Select
            End Select
        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of EnableFrontTorsoDarts, driven by udtStyle.BDarts and BeltedBack.
    ''' iSelected indexes BTorsoDartBtns, so it must be 0 to 4.
    ''' </summary>
    Friend Sub EnableBackTorsoDarts(ByVal bEnabled As Boolean, ByVal iSelected As Integer)
        Try
            BTorsoDartBtns(0).Enabled = bEnabled
            BTorsoDartBtns(1).Enabled = bEnabled
            BTorsoDartBtns(2).Enabled = bEnabled
            BTorsoDartBtns(3).Enabled = bEnabled
            BTorsoDartBtns(4).Enabled = bEnabled
            If Not gbLoadStyle Then
                Select Case udtStyle.ULength
                    Case 3
                        BTorsoDartBtns(0).Enabled = bEnabled
                        BTorsoDartBtns(1).Enabled = bEnabled
                        BTorsoDartBtns(2).Enabled = False
                        BTorsoDartBtns(3).Enabled = False
                        BTorsoDartBtns(4).Enabled = False
                    Case 2
                        BTorsoDartBtns(0).Enabled = bEnabled
                        BTorsoDartBtns(1).Enabled = bEnabled
                        BTorsoDartBtns(2).Enabled = False
                        BTorsoDartBtns(3).Enabled = False
                        BTorsoDartBtns(4).Enabled = False
                End Select
            End If

            ' Back dart 4 allows only buttons 0 and 2, overriding the length limit above.
            Select Case udtStyle.BDarts
                Case 4
                    BTorsoDartBtns(0).Enabled = bEnabled
                    BTorsoDartBtns(1).Enabled = False
                    BTorsoDartBtns(2).Enabled = bEnabled
                    BTorsoDartBtns(3).Enabled = False
                    BTorsoDartBtns(4).Enabled = False
            End Select
            ' A belted back limits the buttons to 0 and 1 after every other rule.
            If udtStyle.BeltedBack Then
                BTorsoDartBtns(2).Enabled = False
                BTorsoDartBtns(3).Enabled = False
                BTorsoDartBtns(4).Enabled = False
            End If
            ' The stored back count and its radio button change only when not loading.
            If Not gbLoadStyle Then
                udtStyle.NumBTorsoDarts = iSelected
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
            End If
            ' Back waist darts follow back torso darts under the same garment and length rule as
            ' the front.
            Select Case giGarmentType
                Case gtTop
                    udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                Case gtDress, gtJumpsuit
                    Select Case udtStyle.ULength
                        Case 0, 3, 4
                            udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                    End Select
            End Select
            ' Back darts 1 to 4 keep the length combos enabled whatever bEnabled is. In every case
            ' waist pleats need two or more back torso darts.
            Select Case udtStyle.BDarts
                Case 1, 2, 3, 4
                    Select Case udtStyle.NumBTorsoDarts
                        Case 0, 1
                            udtStyle.BWaistPleats = False
                            chkBWaistPleats.Enabled = False
                            chkBWaistPleats.Checked = False
                        Case Else
                            chkBWaistPleats.Enabled = bEnabled
                    End Select
                    cmbBLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                Case Else
                    cmbBLDartLength.Enabled = bEnabled
                    cmbBUDartLength.Enabled = bEnabled
                    Select Case udtStyle.NumBTorsoDarts
                        Case 0, 1
                            udtStyle.BWaistPleats = False
                            chkBWaistPleats.Enabled = False
                            chkBWaistPleats.Checked = False
                        Case Else
                            chkBWaistPleats.Enabled = bEnabled
                    End Select
            End Select

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the arguments for EnableFrontTorsoDarts. The listed styles get no torso darts and
    ''' selection 0. Otherwise front dart 13 or upper length 2 or 3 disables the buttons but keeps
    ''' the current count, and every other case enables them with the current count. Example:
    ''' Classic with FDarts 1, ULength 2 and NumFTorsoDarts 2 passes (False, 2), so all five buttons
    ''' are disabled, the count stays 2, and the pleat checkbox and length combos are disabled.
    ''' </summary>
    Friend Sub EnableFrontTorsoDartsByStyle()
        'sets up the front torso dart position names and enables them
        Select Case udtStyleText.UStyle

            Case "Ballerina", "Shoulder Drape", _
                "Infinity", "Deco", "Puzzle", _
                "Ribbing Inset", "Tank", "Sweatshirt"
                EnableFrontTorsoDarts(False, 0)
            Case Else
                If udtStyle.FDarts = 13 Or udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    EnableFrontTorsoDarts(False, udtStyle.NumFTorsoDarts)
                Else
                    EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same choice for the back, with back dart 4 in place of front dart 13 and its own list of
    ''' no-dart styles.
    ''' </summary>
    Friend Sub EnableBackTorsoDartsByStyle()
        'sets up the back torso dart position names and enables them
        Select Case udtStyleText.UStyle

            Case "Puzzle", "Side Placket", _
                "Ballerina", "Shoulder Drape", "Infinity", _
                "Yoga Top", "Ribbing Inset", "Tank", "Sweatshirt"
                EnableBackTorsoDarts(False, 0)
            Case Else
                If udtStyle.BDarts = 4 Or udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    EnableBackTorsoDarts(False, udtStyle.NumBTorsoDarts)
                Else
                    EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Only the front waist pleat checkbox is adjusted. Dart 13 always clears it, darts 8, 9 and 12
    ''' need more than one torso dart, and any other dart needs at least one. When the count is too
    ''' low and a style is loading, the stored pleat flag and the checkbox are left untouched.
    ''' Example: FDarts 8 with one torso dart clears the pleats, while FDarts 2 with one enables the
    ''' checkbox.
    ''' </summary>
    Friend Sub SetFrontTorsoDarts()
        'sets up the front torso dart position names and enables them
        Select Case udtStyle.FDarts

            Case 13
                udtStyle.FWaistPleats = False
                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
            Case 8, 9, 12
                If udtStyle.NumFTorsoDarts > 1 Then
                    chkFWaistPleats.Enabled = True
                Else
                    If Not gbLoadStyle Then
                        udtStyle.FWaistPleats = False
                        chkFWaistPleats.Enabled = False
                        chkFWaistPleats.Checked = False
                    End If
                End If
                'for the darts where we have an option for waist pleats
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    chkFWaistPleats.Enabled = True
                Else
                    If Not gbLoadStyle Then
                        udtStyle.FWaistPleats = False
                        chkFWaistPleats.Enabled = False
                        chkFWaistPleats.Checked = False
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Adjusts cmbBTorsoDartPosition together with the back waist pleat checkbox. Back darts 1 to 3
    ''' need more than one torso dart, dart 4 enables the position combo and always clears the
    ''' pleats, and other darts need at least one. The position combo is disabled even during
    ''' loading, while the pleat clearing is skipped then.
    ''' </summary>
    Friend Sub SetBackTorsoDarts()
        'sets up the back torso dart position names and enables them
        Select Case udtStyle.BDarts

            Case 1, 2, 3
                If udtStyle.NumBTorsoDarts > 1 Then
                    cmbBTorsoDartPosition.Enabled = True
                    chkBWaistPleats.Enabled = True
                Else
                    cmbBTorsoDartPosition.Enabled = False
                    If Not gbLoadStyle Then
                        udtStyle.BWaistPleats = False
                        chkBWaistPleats.Enabled = False
                        chkBWaistPleats.Checked = False
                    End If
                End If
            Case 4
                cmbBTorsoDartPosition.Enabled = True
                udtStyle.BWaistPleats = False
                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    cmbBTorsoDartPosition.Enabled = True
                    chkBWaistPleats.Enabled = True
                Else
                    cmbBTorsoDartPosition.Enabled = False
                    If Not gbLoadStyle Then
                        udtStyle.BWaistPleats = False
                        chkBWaistPleats.Enabled = False
                        chkBWaistPleats.Checked = False
                    End If
                End If
        End Select
    End Sub
End Module
