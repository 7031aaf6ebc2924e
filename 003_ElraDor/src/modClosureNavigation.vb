''' <summary>
''' Keeps the front and back closure controls of the style form consistent with the garment style,
''' necklines and closure choices held in udtStyle and udtStyleText. EnableFrontClosuresByStyle and
''' EnableBackClosuresByStyle are the entry points. Each first runs its Set*ClosureStyles routine to
''' refresh the dependent neckline, dart, hem and pleat controls and the button and zipper combo
''' boxes. It then decides from the style name and neckline which closure buttons stay enabled, with
''' EnableFrontClosures and EnableBackClosures setting the UClosureBtns and BClosureBtns arrays and
''' resetting a choice that is no longer available. Every routine reports exceptions through
''' GeneralError instead of raising them.
''' </summary>
Module modClosureNavigation
    ''' <summary>
    ''' Refreshes the controls that depend on the front closure. gbSetFrontClosure is True only
    ''' while the body runs, and each dependent Enable*ByStyle call is skipped while its own gb flag
    ''' is already True, so an update that is already running is not started again from here.
    ''' </summary>
    Friend Sub SetFrontClosureStyles()

        Try

            gbSetFrontClosure = True

            If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
            If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
            If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
            If gbSetHemShape = False Then EnableHemShapeByStyle()

            ' Only the dress and top garment types get a pleat refresh; any other giGarmentType
            ' skips this step.
            Select Case giGarmentType
                Case gtDress 'Skirt / Dress
                    EnableDressSkirtPleatsByStyle()
                    Call EnableDressSkirtStyles()
                Case gtTop ' Pants or Shorts
                    EnablePleatsByStyle()
            End Select

            ' cmbButton is turned on for front closures 3, 4 and 5 and off for 0, 2 and 6; any
            ' other value leaves it as it was. The back closure check below runs afterwards, so
            ' UClosure 2 with BClosure 3 ends with cmbButton enabled.
            Select Case udtStyle.UClosure

                Case 0, 2, 6
                    cmbButton.Enabled = False
                Case 3, 4, 5
                    cmbButton.Enabled = True
            End Select

            Select Case udtStyle.BClosure
                Case 3
                    cmbButton.Enabled = True

            End Select

            gbSetFrontClosure = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the controls that depend on the back closure, using gbSetBackClosure and the
    ''' dependent gb flags in the same way as the front routine.
    ''' </summary>
    Friend Sub SetBackClosureStyles()

        Try

            gbSetBackClosure = True

            If gbSetBackDarts = False Then EnableBackDartsByStyle()

            ' Closures 0, 1 and 3 keep the back necklines driven by style, while 2 and 4 disable
            ' them and reset the back neckline choice, and 4 also disables hem shape and
            ' treatment. Any other BClosure value leaves the necklines untouched.
            Select Case udtStyle.BClosure

                Case 0 ' No Closure
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                Case 2
                    EnableBackNecklines(False)
                    ResetBackNecklineOption()
                Case 4
                    EnableBackNecklines(False)
                    ResetBackNecklineOption()
                    AllFormSettings.EnableHemShape(False)
                    AllFormSettings.EnableHemTreatment(False)
                Case 3 ' Lapped
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                    cmbButton.Enabled = True
                Case 1 ' Neck Opening
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                    cmbButton.Enabled = False
            End Select

            ' Runs after the closure cases, so for BClosure 4 it comes after the hem disabling
            ' above.
            If gbSetHemShape = False Then EnableHemShapeByStyle()
            Select Case giGarmentType
                Case gtDress 'Skirt
                    Call EnableDressSkirtPleatsByStyle()
                Case gtTop ' Pants or Shorts
                    Call EnablePleatsByStyle()
            End Select

            ' The zipper type is enabled for front closures 2 and 6 or back closure 1 (Neck
            ' Opening); any other combination, such as UClosure 3 with BClosure 0, disables it.
            If udtStyle.UClosure = 2 Or udtStyle.UClosure = 6 Or udtStyle.BClosure = 1 Then
                cmbZipperType.Enabled = True
            Else
                cmbZipperType.Enabled = False
            End If

            gbSetBackClosure = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the dependent controls first. It then decides whether the front closures are
    ''' enabled from the style name, and for all other styles from how the chosen closure pairs with
    ''' the front neckline.
    ''' </summary>
    Friend Sub EnableFrontClosuresByStyle()

        ' Set when the chosen closure does not match its paired neckline. It is acted on after the
        ' Select, so the option is reset before the buttons are re-enabled.
        Dim bSetBtnOff As Boolean = False
        Try

            Call SetFrontClosureStyles 'First Set Common Variables

            Select Case udtStyleText.UStyle
                ' Styles in this list take no front closure, so all front closure buttons are
                ' disabled and the option is reset.
                Case "Twist", "Puzzle", "Deco", "Mock Wrap", "Criss Cross", "Wrap Dress",
                     "Shoulder Cut Out", "Shoulder Drape", "Scarf Wrap", "Infinity", "One Shoulder", "Ballerina", "Yoga Top", "Ribbing Inset"
                    Call EnableFrontClosures(False)
                    Call ResetFrontClosureOption()
                Case "Bandeau"
                    Call EnableFrontClosures(True)
                    ' Disabled after EnableFrontClosures(True), which would otherwise turn button
                    ' 17 back on. A current choice of 17 falls back to 3, Single Breasted.
                    UClosureBtns(17).Enabled = False
                    If udtStyle.UClosure = 17 Then
                        udtStyle.UClosure = 3
                        udtStyleText.UClosure = "Single Breasted"
                        Call ResetFrontClosureOption()
                    End If
                ' Same fallback as Bandeau, applied to both buttons 5 and 17.
                Case "Sundress", "Strapped", "Ballet", "Halter"
                    Call EnableFrontClosures(True)
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(17).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 5, 17
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Single Breasted"
                            Call ResetFrontClosureOption()
                    End Select
                ' Closures 10, 12 and 13 are each tied to one front neckline, and 11 to two. When
                ' the neckline matches, the buttons are disabled; otherwise bSetBtnOff resets the
                ' option. For example, UClosure 12 with FNeckline 13 disables them, while UClosure
                ' 12 with FNeckline 5 resets and re-enables, and button 5 stays off through the
                ' default neckline case of EnableFrontClosures.
                Case Else
                    ' All other Styles
                    Select Case udtStyle.UClosure
                        Case 13
                            If udtStyle.FNeckline = 14 Then
                                Call EnableFrontClosures(False)
                            Else
                                bSetBtnOff = True
                            End If
                        Case 12
                            If udtStyle.FNeckline = 13 Then
                                Call EnableFrontClosures(False)
                            Else
                                bSetBtnOff = True
                            End If
                        Case 10
                            'Vneck 
                            If udtStyle.FNeckline = 29 Then
                                Call EnableFrontClosures(False)
                            Else
                                bSetBtnOff = True
                            End If
                        Case 11
                            'Cowl or Asymmetrical
                            If udtStyle.FNeckline = 30 Or udtStyle.FNeckline = 43 Then
                                Call EnableFrontClosures(False)
                            Else
                                bSetBtnOff = True
                            End If
                        ' Any other closure enables the buttons and leaves the neckline
                        ' restrictions to EnableFrontClosures.
                        Case Else ' All Others
                            Call EnableFrontClosures(True)
                    End Select

            End Select

            If bSetBtnOff = True Then
                Call ResetFrontClosureOption()
                Call EnableFrontClosures(True)
            End If


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)


        End Try

    End Sub

    ''' <summary>
    ''' Chooses which back closure buttons are available, going by the style name first and then by
    ''' the front and back neckline.
    ''' </summary>
    Friend Sub EnableBackClosuresByStyle()

        Try
            Call SetBackClosureStyles() ' Set the Common Variables

            Select Case udtStyleText.UStyle
                Case "Puzzle", "Deco", "Criss Cross", "Twist"
                    Call EnableBackClosures(True)
                Case "Shoulder Cut Out", "Shoulder Drape", "Hoodie", "Asymmetrical",
                     "Hooded Wrap", "Sports Top", "Scarf Wrap", "Infinity", "One Shoulder", "Ballerina", "Yoga Top", "Ribbing Inset"
                    Call EnableBackClosures(False)
                    Call ResetBackClosureOption()
                ' Buttons 2 and 4 are disabled after the enable call for these styles. A current
                ' choice of 2 or 4 is reset only when gbLoadStyle is False.
                Case "Bandeau", "Sundress", "Halter", "Strapped", "Strapless", "Tank", "Raglan", "Ballet"
                    Call EnableBackClosures(True)
                    BClosureBtns(4).Enabled = False
                    BClosureBtns(2).Enabled = False
                    If gbLoadStyle = False Then
                        Select Case udtStyle.BClosure
                            Case 2, 4
                                Call ResetBackClosureOption()
                        End Select
                    End If
                Case Else 'All other Styles
                    ' For other styles the front neckline decides. Necklines 22, 23, 34, 35 and 42
                    ' block buttons 2 and 4 like the list above, but they set a 2 or 4 choice
                    ' straight to 0, No Closure, without checking gbLoadStyle.
                    Select Case udtStyle.FNeckline
                        Case 22, 23, 34, 35, 42
                            Call EnableBackClosures(True)
                            BClosureBtns(2).Enabled = False
                            BClosureBtns(4).Enabled = False
                            If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Then
                                udtStyle.BClosure = 0
                                udtStyleText.BClosure = "No Closure"
                                BClosureBtns(udtStyle.BClosure).Checked = True
                            End If
                        ' These front necklines disable every back closure button.
                        Case 11, 12, 13, 14, 29, 30, 43
                            Call EnableBackClosures(False)
                        ' Only back neckline 1 enables the buttons here; any other back neckline
                        ' leaves their states as they were.
                        Case Else
                            Select Case udtStyle.BNeckline
                                Case 1 'Scoop
                                    Call EnableBackClosures(True)
                            End Select
                    End Select
            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the eight front closure buttons below to bEnabled and sets cmbButton from the current
    ''' closure. It then disables the buttons the front neckline rules out. The neckline step runs
    ''' even when bEnabled is False, so some necklines still reset the option.
    ''' </summary>
    Friend Sub EnableFrontClosures(bEnabled As Boolean)

        Try

            UClosureBtns(0).Enabled = bEnabled
            UClosureBtns(3).Enabled = bEnabled
            UClosureBtns(4).Enabled = bEnabled
            UClosureBtns(2).Enabled = bEnabled
            UClosureBtns(6).Enabled = bEnabled
            UClosureBtns(8).Enabled = bEnabled
            UClosureBtns(5).Enabled = bEnabled
            UClosureBtns(17).Enabled = bEnabled

            Select Case udtStyle.UClosure
                Case 3, 4, 5
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            ' Now Disable based on Neckline
            Select Case udtStyle.FNeckline
                ' Only these necklines keep button 5; every other neckline case disables it.
                Case 1, 2, 4, 6, 31
                    'Leave Them Enabled
                Case 22, 23, 35, 47
                    ' In each restricting case the option is reset either in every instance or
                    ' only when the current UClosure is among the listed values.
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(8).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 5, 8
                            Call ResetFrontClosureOption()
                    End Select
                Case 34, 42
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 4, 5, 8
                            Call ResetFrontClosureOption()
                    End Select
                Case 46, 60
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(3).Enabled = False
                    UClosureBtns(17).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Call ResetFrontClosureOption()
                Case 54
                    UClosureBtns(3).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Call ResetFrontClosureOption()
                Case 9, 10, 18, 45, 50, 51, 52, 56, 59
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 4, 5, 8
                            Call ResetFrontClosureOption()
                    End Select
                Case 11, 12
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 5, 6, 8
                            Call ResetFrontClosureOption()
                    End Select
                Case 8, 13, 14, 20, 33
                    UClosureBtns(3).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(17).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Call ResetFrontClosureOption()
                Case 24, 25
                    UClosureBtns(3).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Call ResetFrontClosureOption()

                Case Else
                    UClosureBtns(5).Enabled = False
                    If udtStyle.UClosure = 5 Then
                        Call ResetFrontClosureOption()
                    End If

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets back closure buttons 0 to 4 to bEnabled and resets the back closure option when the
    ''' current choice can no longer stand.
    ''' </summary>
    Friend Sub EnableBackClosures(bEnabled As Boolean)

        Try
            '  BClosureBtns(0) = No Closure
            '  BClosureBtns(1) = Neck Opening
            '  BClosureBtns(3) = Lapped

            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(4).Enabled = bEnabled

            ' Disabling resets the option unless gbLoadStyle is True, so a closure being loaded is
            ' kept.
            If bEnabled = False And gbLoadStyle = False Then
                Call ResetBackClosureOption()
            End If

            ' TrainStyle 1 resets the option in every case, whether the buttons are being enabled
            ' or disabled and whether or not a style is loading.
            If udtStyle.TrainStyle = 1 Then
                Call ResetBackClosureOption()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
