''' <summary>
''' Every reset here sets the numeric choice in udtStyle and its display text in udtStyleText
''' together, so both must always be changed as a pair. Controls are only touched when
''' InterfaceStyle is 1.
''' </summary>
Module modResetComponentOptions

    ''' <summary>
    ''' Add string for new project or no style name
    ''' </summary>
    ''' <param name="bEnabled">Working with a new project or no style name is selected</param>
    ''' <remarks></remarks>
    Friend Sub ResetStyleName(ByVal bEnabled As Boolean)

        ' True clears the name and description and hides the status bar item. False shows the
        ' current name with a prefix.
        If bEnabled Then

            udtStyle.StyleName = ""
            udtStyle.Description = ""
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Else

            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        End If

    End Sub

    ''' <summary>
    ''' We have made a change that requires that we reset the FDarts if a neckline style has been selected 
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetFrontDartOption()

        Try

            ' Style text is checked first. Twist always gets a center dart whatever the neckline
            ' is.
            Select Case udtStyleText.UStyle

                Case "Twist"
                    udtStyle.FDarts = enumFrontVertical.CenterDart
                    udtStyleText.FDarts = "Center Front"

                Case Else

                    'Defaults to no darts
                    Select Case udtStyle.FNeckline 'sets default front darts following neckline trait
                        ' This reads the current FNeckline, so the result depends on whether the
                        ' neckline was reset before this runs.
                        Case 24, 25
                            udtStyle.FDarts = enumFrontVertical.Neckline
                            udtStyleText.FDarts = "Neckline"
                        Case Else
                            udtStyle.FDarts = enumFrontVertical.NoFrontDart
                            udtStyleText.FDarts = "No Darts"
                    End Select

            End Select

            'Only one type shoulder princess darts
            If udtStyle.PanelStyle = enumBlockStyles.Princess And udtStyle.InsetPanel = enumInsetPanels.InsetPno Then
                ' These princess checks run after the style switch, so a princess panel overrides
                ' both Twist's center dart and the neckline default.
                udtStyle.FDarts = enumFrontVertical.Shoulder
                udtStyleText.FDarts = "Shoulder Princess"
            End If

            'If upper bodice princess style is selected then set dart option
            'to shoulder princess darts. This style does not have regular 
            'princess darts
            If udtStyle.PanelStyle = enumBlockStyles.UpperPrincess Then
                udtStyle.FDarts = enumFrontVertical.Shoulder
                udtStyleText.FDarts = "Shoulder Princess"
            End If

            If udtGlobal.InterfaceStyle = 1 Then
                ' The button array is indexed by the enum value, so every FDarts value set above
                ' needs a button at that index.
                UFDartBtns(udtStyle.FDarts).Checked = True
            End If

        Catch ex As Exception
            ' The error is reported and swallowed. The caller carries on with whatever fields were
            ' already changed before the failure.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' We have made a change that requires that we reset the BDarts if a neckline style has been selected 
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetBackDartOption()

        ' Back darts are always cleared, with no dependence on style or neckline. There is no Try
        ' here, so errors from the button array reach the caller.
        udtStyle.BDarts = enumBackVertical.NoBackDart
        udtStyleText.BDarts = "No Darts"

        If udtGlobal.InterfaceStyle = 1 Then
            UBDartBtns(udtStyle.BDarts).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Named styles get a fixed front neckline. All other styles fall back to Jewel after clearing
    ''' closures 10 to 13 and resetting the neck shape. Front neck depth is recalculated on every
    ''' path.
    ''' </summary>
    Friend Sub ResetFrontNecklineOption()
        Try

            Select Case udtStyleText.UStyle

                Case "Twist"
                    udtStyle.FNeckline = enumFrontNeckline.StraightVeeNeckline
                    udtStyleText.FNeckline = "Straight Vee"
                Case "Sundress"
                    udtStyle.FNeckline = enumFrontNeckline.StraightNeckline
                    udtStyleText.FNeckline = "Straight"
                Case "Ballet"
                    udtStyle.FNeckline = enumFrontNeckline.ScoopNeckline
                    udtStyleText.FNeckline = "Scoop"
                Case "Strapped"
                    udtStyle.FNeckline = enumFrontNeckline.ScoopNeckline
                    udtStyleText.FNeckline = "Scoop"
                Case Else
                    'Change closure when the following styles are selected
                    Select Case udtStyle.UClosure
                        Case 10 To 13

                            'Reseting closure style
                            udtStyle.UClosure = enumClosure.SingleButtonsBasic
                            udtStyleText.UClosure = "Single Breasted"

                            'Marking control
                            UClosureBtns(udtStyle.UClosure).Checked = True

                    End Select

                    ' Jewel is assigned after the closure check, so that check sees the closure
                    ' chosen before this call.
                    udtStyle.FNeckline = enumFrontNeckline.JewelNeckline
                    udtStyleText.FNeckline = "Jewel"

                    AllFormSettings.ResetNeckShape()

            End Select

            ' The list is selected by text, so udtStyleText.FNeckline must match a list item
            ' exactly.
            If udtGlobal.InterfaceStyle = 1 Then lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

            ' Unlike the back neck depth, this runs whatever the InterfaceStyle is.
            ChangeFrontNeckDepth()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' When Open or Front Closure options are selected we must insure that the back neckline 
    ''' style is possible for this selection.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetBackNecklineOption()

        Try

            Select Case udtStyleText.UStyle

                ' Strapped and Ballet always get a scoop back, whatever the front neckline is.
                Case "Strapped", "Ballet"

                    udtStyle.BNeckline = enumBackNeckline.ScoopNeckline
                    udtStyleText.BNeckline = "Scoop"
                    If udtGlobal.InterfaceStyle = 1 Then lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

                Case Else

                    Select Case udtStyle.FNeckline
                        ' For these front necklines the back neckline is left exactly as it is.
                        Case 4, 7, 15, 22, 23, 31
                            'Leaving percent depth in place, resetting absolute
                        Case Else

                            Select Case udtStyle.BNeckline
                                ' These back necklines are kept. Any other value falls back to
                                ' Jewel.
                                Case 1, 7, 14, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 37, 41, 42
                                    'Leaving percent depth in place, resetting absolute
                                Case Else
                                    udtStyle.BNeckline = enumBackNeckline.JewelNeckline
                                    udtStyleText.BNeckline = "Jewel"
                            End Select
                            If udtGlobal.InterfaceStyle = 1 Then lstBNeckStyles.SelectedItem = udtStyleText.BNeckline

                    End Select

            End Select

            ' The back neck depth is only recalculated for interface style 1.
            If udtGlobal.InterfaceStyle = 1 Then ChangeBackNeckDepth()

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' We are making a change and to make sure that the Open or Front Closure style 
    ''' is possible for this style
    ''' </summary>
    ''' <remarks>Updated 2010.01.25</remarks>
    Friend Sub ResetFrontClosureOption()

        Try

            ' Styles not listed here keep their current closure, which the checks below may still
            ' change.
            Select Case udtStyleText.UStyle

                Case "One Shoulder"
                    'Setting no front closure
                    udtStyle.UClosure = enumClosure.NoClosure
                    udtStyleText.UClosure = "No Closure"

                Case "Wrap Dress"
                    'Setting surplice closure
                    udtStyle.UClosure = enumClosure.Surplice
                    udtStyleText.UClosure = "Surplice"

                Case "Deco", "Twist", "Puzzle", "Mock Wrap"
                    'Setting no front closure standard style
                    udtStyle.UClosure = enumClosure.NoClosure
                    udtStyleText.UClosure = "No Closure"
                Case "Peplum"
                    udtStyle.UClosure = enumClosure.SingleButtonsBasic
                    udtStyleText.UClosure = "Single Breasted"
                    If udtGlobal.InterfaceStyle = 1 Then cmbButton.Enabled = True
            End Select

            'Adjusting closure options
            Select Case udtStyle.CollarStyle
                ' Each later check can overwrite an earlier one. For example, Wrap Dress gets
                ' Surplice here, and an asymmetrical hem then turns it into a front zipper.
                Case 33, 42
                    udtStyle.UClosure = enumClosure.FrontZipperBasic
                    udtStyleText.UClosure = "Front Zipper"
            End Select

            'Checking for style neckline
            Select Case udtStyle.FNeckline
                Case 11, 12
                    Select Case udtStyle.UClosure
                        Case 0, 5, 6, 8
                            udtStyle.UClosure = enumClosure.SingleButtonsBasic
                            udtStyleText.UClosure = "Single Breasted"
                    End Select

                Case 54
                    Select Case udtStyle.UClosure
                        Case 3, 4, 5, 8
                            udtStyle.UClosure = enumClosure.NoClosure
                            udtStyleText.UClosure = "No Closure"
                    End Select

                Case 9, 10, 18, 19, 34, 45, 50, 51, 52, 56, 59
                    Select Case udtStyle.UClosure
                        Case 4, 5, 8
                            udtStyle.UClosure = enumClosure.SingleButtonsBasic
                            udtStyleText.UClosure = "Single Breasted"
                    End Select

                Case 3, 5, 7, 15, 16, 17, 26, 27, 28, 40, 41, 44, 48, 49, 53, 55, 57, 58
                    Select Case udtStyle.UClosure
                        Case 5, 8
                            udtStyle.UClosure = enumClosure.SingleButtonsBasic
                            udtStyleText.UClosure = "Single Breasted"
                    End Select

                Case 8, 20, 24, 25, 33, 46, 60, 63
                    udtStyle.UClosure = enumClosure.NoClosure
                    udtStyleText.UClosure = "No Closure"

            End Select

            'Changes is hem style or length changes closure to a front zipper.
            'We will need to reset closure
            Select Case udtStyle.HemShape
                ' Asymmetrical hems always force a front zipper, overriding the style, collar and
                ' neckline rules above.
                Case enumHemShapes.Asymmetrical
                    udtStyle.UClosure = enumClosure.FrontZipperBasic
                    udtStyleText.UClosure = "Front Zipper"
            End Select

            'We must be sure that the wrap dress closure is available for this style
            Select Case udtStyle.UClosure
                Case enumClosure.Surplice
                    ' This validation runs last, on the final closure. Surplice is kept only with
                    ' the Surplice neckline or the Wrap Dress style.
                    If udtStyle.FNeckline <> enumFrontNeckline.UncoNeckline And udtStyleText.UStyle <> "Wrap Dress" Then
                        udtStyle.UClosure = enumClosure.SingleButtonsBasic
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case enumClosure.PleatsButtonsLeft
                    If udtStyle.FNeckline <> enumFrontNeckline.StandNeckline1 Then
                        udtStyle.UClosure = enumClosure.SingleButtonsBasic
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                Case enumClosure.PleatsButtonsRight
                    If udtStyle.FNeckline <> enumFrontNeckline.StandNeckline2 Then
                        udtStyle.UClosure = enumClosure.SingleButtonsBasic
                        udtStyleText.UClosure = "Single Breasted"
                    End If
                ' Closure 13 is kept only with front neckline 14.
                Case 13
                    If udtStyle.FNeckline <> 14 Then
                        udtStyle.UClosure = enumClosure.SingleButtonsBasic
                        udtStyleText.UClosure = "Single Breasted"
                    End If
            End Select

            ' The lower closure mirrors the upper one after all rules have run, so both halves
            ' always share one closure.
            udtStyle.LClosure = udtStyle.UClosure
            udtStyleText.LClosure = udtStyleText.UClosure

            'Updating closure control
            Select Case udtStyle.UClosure
                ' Only these values have a button. Values 1 and 7, and any others, leave the
                ' buttons as they were.
                Case 0, 2, 3, 4, 5, 6, 8, 17

                    If udtGlobal.InterfaceStyle = 1 Then
                        UClosureBtns(udtStyle.UClosure).Checked = True
                    End If
                Case 1
                Case 7
            End Select

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back closure is not as complicated as the front closure
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetBackClosureOption()

        Try
            ' Every call starts again from no closure, so any previous back closure is discarded.
            udtStyle.BClosure = enumClosure.NoClosure
            udtStyleText.BClosure = "No Closure"

            Select Case udtStyle.HemShape
                Case enumHemShapes.Asymmetrical
                    udtStyle.BClosure = enumClosure.BackZipper 'Back zipper
                    udtStyleText.BClosure = "Back Zipper"
            End Select

            Select Case udtStyle.BNeckline
                Case 7, 14, 27, 31, 32, 35, 37, 41, 42
                    'Must be set to no closure or back zipper only option
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            udtStyle.BClosure = enumClosure.BackZipper 'Back zipper
                            udtStyleText.BClosure = "Back Zipper"
                    End Select

                Case 20, 21, 23, 28
                    udtStyle.BClosure = enumClosure.BackZipper 'Back zipper
                    udtStyleText.BClosure = "Back Zipper"

            End Select

            ' With train style 1, the only back closures allowed are a back zipper or none.
            If udtStyle.TrainStyle = 1 Then
                If udtStyle.BClosure <> enumClosure.BackZipper Then
                    udtStyle.BClosure = enumClosure.NoClosure
                    udtStyleText.BClosure = "No Closure"
                End If
            End If

            ' The button array is indexed by the enum value, so BClosure must have a matching
            ' button.
            If udtGlobal.InterfaceStyle = 1 Then BClosureBtns(udtStyle.BClosure).Checked = True

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Remove collar option because of change in style.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetCollarOption()

        'This procedure is being called when the style file is being read
        If gbLoadStyle = False Then

            ' This is skipped while a style file is loading, so the collar read from the file is
            ' not overwritten.
            udtStyle.CollarStyle = enumCollars.NoCollar
            udtStyleText.CollarStyle = "No Collar"

            'Turning on the proper slect
            If udtGlobal.InterfaceStyle = 1 Then
                lstCollarStyles.SelectedItem = udtStyleText.CollarStyle
            End If

        End If

    End Sub

    ''' <summary>
    ''' Remove sleeve options because of change in front or style.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ResetSleeveOption()

        'This procedure is being called when the style file is being read
        If gbLoadStyle = False Then

            ' The cap difference is cleared together with the sleeve so it does not carry over
            ' from the old sleeve.
            gdCapDiff = 0

            udtStyle.SleeveStyle = enumSleeves.NoSleeve
            udtStyleText.SleeveStyle = "No Sleeve"

            'Turning on the proper slect
            If udtGlobal.InterfaceStyle = 1 Then
                lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle

            End If

        End If

    End Sub

End Module
