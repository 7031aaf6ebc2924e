' Controls which garment-style options the pattern form offers, and keeps three things in step for
' each choice: a numeric code in udtStyle, its label in udtStyleText, and the Checked state of the
' button array entry indexed by that code. The procedures enable or disable groups of controls
' based on the garment type (giGarmentType), the top style label and numeric codes such as
' necklines, darts and yoke seams. When an option is disabled they usually fall back to a default
' code such as 1 "Straight" or 0 "None". The global gbLoadStyle flag marks a saved style being
' loaded; while it is True, many procedures still change Enabled states but leave the stored
' choices alone. Procedures call one another heavily, and a ...ByStyle helper is skipped whenever
' its matching gbSet... flag is True.
Option Explicit On
Imports DevExpress.XtraEditors
Imports System.Math

''' <summary>
''' Holds only Friend procedures and no fields of its own. All state it reads or writes (udtStyle,
''' udtStyleText, udtSetting, udtDefault, the control arrays and the gb... flags) lives outside the
''' module, so every call works directly on that shared form state.
''' </summary>
Module AllFormSettings
    ''' <summary>
    ''' Prepares the form for an upper-body style. When no saved style is loading, it first resets
    ''' the style options and some defaults. It then chooses the zipper type, enables the common fit
    ''' and measurement combos, and finally applies garment-type overrides. The overrides at the end
    ''' run after the generic enabling, so they decide the final Enabled state of the controls they
    ''' touch.
    ''' </summary>
    Friend Sub EnableUpperStyleSettings()
        Try

            ' Skipped while gbLoadStyle is True, so a loaded style keeps its stored neckline,
            ' dart, closure, collar, sleeve, sweep and panel options.
            If gbLoadStyle = False Then
                ResetStyleName(True)
                ResetFrontNecklineOption()
                ResetBackNecklineOption()
                ResetFrontDartOption()
                ResetBackDartOption()
                ResetFrontClosureOption()
                ResetBackClosureOption()
                ResetCollarOption()
                ResetSleeveOption()

                ' Jumpsuits keep their current hemline sweep; every other garment goes back to
                ' sweep code 1 "Straight". The button is indexed by that same code, so the code,
                ' the label and the checked button agree.
                EnableCenterBackShapeByStyle()
                If giGarmentType <> gGarment.Jumpsuit Then
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If
                ' Panel style 0 with label "None" is the same code that EnablePanelStyles treats
                ' as having no panel.
                udtStyle.PanelStyle = 0
                udtStyleText.PanelStyle = "None"
                PanelStyleBtns(udtStyle.PanelStyle).Checked = True
            End If

            ' These lines sit outside the gbLoadStyle test, so they run even while a style loads.
            ' A coat gets zipper code 3 "Separating" and every other garment gets code 0
            ' "Centered". The combo text is written by hand to match the code.
            gbFlareCf = False
            Select Case giGarmentType
                Case gGarment.Coat
                    udtSetting.ZipperType = 3
                    cmbZipperType.Text = "Separating"
                Case Else
                    udtSetting.ZipperType = 0
                    cmbZipperType.Text = "Centered"
            End Select

            ' Turns on the shared ease, neckline, shoulder, side-point, dart-length and length
            ' combos. cmbButton is switched off here and then decided just below from the upper
            ' closure code.
            cmbHemWidth.Enabled = True
            cmbFacings.Enabled = True
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = True
            cmbHipEase.Enabled = True
            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbSideArmPoint.Enabled = True
            cmbSideWaistPoint.Enabled = True
            cmbSideHipPoint.Enabled = True
            cmbShoulderHeight.Enabled = True
            cmbShoulderLength.Enabled = True
            cmbShoulderPoint.Enabled = True
            cmbShoulderDartPos.Enabled = True
            cmbHipDepth.Enabled = True
            cmbCfExtension.Enabled = True
            cmbCbExtension.Enabled = True
            cmbLength.Enabled = True
            cmbArmhole.Enabled = True
            cmbButton.Enabled = False
            cmbDartOverride.Enabled = True
            cmbShldBustPt.Enabled = True
            cmbBustPt.Enabled = True
            cmbFLDartLength.Enabled = True
            cmbBLDartLength.Enabled = True
            cmbFUDartLength.Enabled = True
            cmbBUDartLength.Enabled = True
            cmbLPocketHeight.Enabled = True
            cmbLPocketHeight.Enabled = True

            ' Only upper closure codes 3, 4 and 5 get the button combo; any other code leaves it
            ' disabled.
            Select Case udtStyle.UClosure
                Case 3, 4, 5
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            ' Dresses start with both waist-shape groups off. When no style is loading, those
            ' calls also reset both waist styles to 1 "Straight". Dresses and jumpsuits both get
            ' blousing but not the raised waistline; jumpsuits also get crotch ease.
            Select Case giGarmentType
                Case gGarment.Dress
                    EnableFrontDressWaistStyles(False)
                    EnableBackDressWaistStyles(False)
                    cmbBlousing.Enabled = True
                    cmbRaiseWaistline.Enabled = False
                Case gGarment.Jumpsuit
                    cmbCrotchEase.Enabled = True
                    cmbBlousing.Enabled = True
                    cmbRaiseWaistline.Enabled = False
            End Select

            ' The inset panel location buttons and ruching start disabled here; EnablePanelStyles
            ' turns them back on only for panel style 2.
            InsetPanelBtns(1).Enabled = False
            InsetPanelBtns(2).Enabled = False
            chkRuching.Enabled = False

            If giGarmentType = gGarment.Dress Then
                cmbCfWaistDepth.Enabled = False
                cmbCbWaistDepth.Enabled = False
            End If

            ' Twist tops skip the bust cup display entirely. For other tops a default is requested
            ' only when no style is loading, and the value is shown in display units: stored value
            ' times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits decimals. Example:
            ' BustCupAdj 1.25 with dUnits 2 and RoundUnits 1 gives Round(2.5, 1) = 2.5, shown as
            ' "2.5".
            If udtStyleText.UStyle <> "Twist" Then
                If gbLoadStyle = False Then
                    DefaultBustCupAdjustment(udtSetting.BustCupAdj)
                End If

                cmbBraSize.Text = Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End If
            ' Final garment-specific overrides that win over the generic enabling above. A blouse
            ' ends with cmbBeltWidth off. Any garment but a jumpsuit ends with cmbKickPleat and
            ' cmbPleatWidth disabled, while a jumpsuit keeps their earlier state.
            If giGarmentType = gGarment.Blouse Then cmbBeltWidth.Enabled = False

            If giGarmentType <> gGarment.Pants Then cmbFacings.Enabled = True
            If giGarmentType <> gGarment.Pants Then cmbHemWidth.Enabled = True
            If giGarmentType = gGarment.Jumpsuit Then cmbCrotchEase.Enabled = True
            If giGarmentType <> gGarment.Jumpsuit Then cmbKickPleat.Enabled = False
            If giGarmentType <> gGarment.Jumpsuit Then cmbPleatWidth.Enabled = False


        Catch ex As Exception

            ' The running procedure's name is read by reflection and passed with the exception to
            ' GeneralError, so the report names where the failure happened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the peplum and belt controls for blouses, then decides which of panel-style buttons 0
    ''' to 2 are offered, based on the top style label. There is no Try block, so errors reach the
    ''' caller. Each Return ends the procedure once a style group is handled, so the final Else
    ''' branch applies only to styles not named in either test.
    ''' </summary>
    Friend Sub EnableInitialStyleSettings()

        Select Case giGarmentType
            Case gGarment.Blouse
                Select Case udtStyleText.UStyle

                    Case Is = "Peplum"

                        EnablePeplumStyles(True)
                        udtSetting.RaiseWaist = 0
                        cmbRaiseWaistline.Text = "0"
                    Case Else
                        EnablePeplumStyles(False)
                        chkBeltBack.Checked = False
                        udtStyle.BeltedBack = False
                        chkBeltFront.Checked = False
                        udtStyle.BeltedFront = False
                End Select
                ' Runs after EnablePeplumStyles(False) has disabled its controls, so a Sweatshirt
                ' still ends with the ruffle width combo enabled.
                If udtStyleText.UStyle = "Sweatshirt" Then cmbRuffleWidth.Enabled = True
        End Select

        ' Classic, Sleeveless and Tee Shirt may use all three panel styles. The exception is a
        ' jumpsuit with no waistline (Length_None), where all three buttons, including button 0,
        ' are disabled.
        If udtStyleText.UStyle = "Classic" Or udtStyleText.UStyle = "Sleeveless" Or udtStyleText.UStyle = "Tee Shirt" Then
            Select Case giGarmentType
                Case gGarment.Jumpsuit
                    If udtStyle.ULength = enumGarmentLength.Length_None Then
                        PanelStyleBtns(0).Enabled = False
                        PanelStyleBtns(1).Enabled = False
                        PanelStyleBtns(2).Enabled = False
                    Else
                        PanelStyleBtns(0).Enabled = True
                        PanelStyleBtns(1).Enabled = True
                        PanelStyleBtns(2).Enabled = True
                    End If
                Case Else
                    PanelStyleBtns(0).Enabled = True
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = True
            End Select
            Return
        End If

        'turn off fronts on anything but the first two above and on pants
        If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
            ' In every branch for Dolman and Kimono, panel button 2 ends disabled. Buttons 0 and 1
            ' follow the same jumpsuit no-waistline rule as the group above.
            Select Case giGarmentType
                Case gGarment.Jumpsuit
                    If udtStyle.ULength = enumGarmentLength.Length_None Then
                        PanelStyleBtns(0).Enabled = False
                        PanelStyleBtns(1).Enabled = False

                    Else
                        PanelStyleBtns(0).Enabled = True
                        PanelStyleBtns(1).Enabled = True

                    End If
                    PanelStyleBtns(2).Enabled = False
                Case Else
                    PanelStyleBtns(0).Enabled = True
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = False
            End Select
            Return
        Else
            ' Any other top style has all panel buttons disabled; the stored PanelStyle value is
            ' not changed here.
            PanelStyleBtns(0).Enabled = False
            PanelStyleBtns(1).Enabled = False
            PanelStyleBtns(2).Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Allows the shoulder placket only for the listed top styles, then withdraws it for the listed
    ''' front neckline codes. When it ends disabled and no style is loading, both the checkbox and
    ''' udtStyle.ShoulderPlacket are cleared, so the two cannot disagree. EnableShoulderPlacket
    ''' makes a similar decision from a list of excluded styles instead, and its neckline list lacks
    ''' code 42.
    ''' </summary>
    Friend Sub EnableShoulderPlacketByStyle()
        Dim bEnabled As Boolean = False

        Try
            Select Case udtStyleText.UStyle
                Case Is = "Classic", "Sleeveless", "Tee Shirt", "Tank", "Criss Cross", "Dolman", "Peplum", "Side Placket"
                    bEnabled = True
            End Select

            Select Case udtStyle.FNeckline
                Case 7, 8, 12, 14, 15, 20, 22, 23, 33, 34, 35, 42
                    bEnabled = False
            End Select

            chkShoulderPlacket.Enabled = bEnabled
            If bEnabled = False And gbLoadStyle = False Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The whole body is skipped while a style loads, including the Enabled changes, so a loaded
    ''' style keeps whichever length buttons were already enabled. Disabling forces a dress to
    ''' Length_Waist and a jumpsuit to Length_None, each only if it is not already there. For other
    ''' garment types the buttons are toggled and nothing else changes.
    ''' </summary>
    Friend Sub EnableDressWaistLengths(ByVal bEnabled As Boolean)
        Try
            If gbLoadStyle = False Then
                ULengthBtns(0).Enabled = bEnabled
                ULengthBtns(1).Enabled = bEnabled
                ULengthBtns(3).Enabled = bEnabled
                ULengthBtns(2).Enabled = bEnabled
                ULengthBtns(4).Enabled = bEnabled

                Select Case giGarmentType
                    Case gGarment.Dress
                        If bEnabled = False And gbLoadStyle = False Then
                            If udtStyle.ULength <> enumGarmentLength.Length_Waist Then
                                udtStyle.ULength = enumGarmentLength.Length_Waist
                                udtStyleText.ULength = "Waist Length"
                                ULengthBtns(udtStyle.ULength).Checked = True
                            End If
                        End If
                    Case gGarment.Jumpsuit
                        If bEnabled = False And gbLoadStyle = False Then
                            If udtStyle.ULength <> enumGarmentLength.Length_None Then
                                udtStyle.ULength = enumGarmentLength.Length_None
                                udtStyleText.ULength = "No Waistline"
                                ULengthBtns(udtStyle.ULength).Checked = True
                            End If
                        End If
                End Select
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles peplum buttons 1 to 10 together with the two belt checkboxes and the belt width
    ''' combo. Button 0 is not touched, and no stored peplum or belt value changes here;
    ''' EnableInitialStyleSettings clears the belts itself.
    ''' </summary>
    Friend Sub EnablePeplumStyles(ByVal bEnabled As Boolean)

        Try
            PeplumBtns(1).Enabled = bEnabled
            PeplumBtns(2).Enabled = bEnabled
            PeplumBtns(3).Enabled = bEnabled
            PeplumBtns(4).Enabled = bEnabled
            PeplumBtns(5).Enabled = bEnabled
            PeplumBtns(6).Enabled = bEnabled
            PeplumBtns(7).Enabled = bEnabled
            PeplumBtns(8).Enabled = bEnabled
            PeplumBtns(9).Enabled = bEnabled
            PeplumBtns(10).Enabled = bEnabled
            chkBeltBack.Enabled = bEnabled
            chkBeltFront.Enabled = bEnabled
            cmbBeltWidth.Enabled = bEnabled

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pant style buttons 1 to 7 are enabled in every case; only buttons 8 to 11 depend on whether
    ''' the jumpsuit has a waistline. The fallback to Classic below has no gbLoadStyle test, so it
    ''' also applies while a style loads.
    ''' </summary>
    Friend Sub EnableJumpsuitPantStyles()
        PantStyleBtns(1).Enabled = True
        PantStyleBtns(2).Enabled = True
        PantStyleBtns(3).Enabled = True
        PantStyleBtns(5).Enabled = True
        PantStyleBtns(6).Enabled = True
        PantStyleBtns(4).Enabled = True
        PantStyleBtns(7).Enabled = True

        ' With no waistline, only pant styles 1 to 7 are offered. The test relies on enum order,
        ' so any style after Booty Shorts (7) falls back to Classic.
        If udtStyle.ULength = enumGarmentLength.Length_None Then
            PantStyleBtns(8).Enabled = False
            PantStyleBtns(9).Enabled = False
            PantStyleBtns(10).Enabled = False
            PantStyleBtns(11).Enabled = False
            If udtStyle.LStyle > enumPantStyleType.StyleOptionType_Tapered Then
                udtStyle.LStyle = enumPantStyleType.StyleOptionType_Classic
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True
            End If
        Else
            ' With a waistline, all styles 1 to 11 are offered and the current LStyle is kept as
            ' it is.
            PantStyleBtns(8).Enabled = True
            PantStyleBtns(9).Enabled = True
            PantStyleBtns(10).Enabled = True
            PantStyleBtns(11).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the pants length, hem circumference, waistband, flare, cuff, ruffle, godet, pleat,
    ''' lower dart and ease combos together. Only the Enabled states change; the stored settings
    ''' stay as they are.
    ''' </summary>
    Friend Sub EnablePantsStyleSettings(ByVal bEnabled As Boolean)

        Try
            cmbLength.Enabled = bEnabled
            cmbHemCir.Enabled = bEnabled
            cmbWaistband.Enabled = bEnabled
            cmbFlare.Enabled = bEnabled
            cmbCuffWidth.Enabled = bEnabled
            cmbRuffleWidth.Enabled = bEnabled
            cmbGodetHeight.Enabled = bEnabled
            cmbPleatWidth.Enabled = bEnabled
            cmbFLDartLength.Enabled = bEnabled
            cmbBLDartLength.Enabled = bEnabled
            cmbWaistEase.Enabled = bEnabled
            cmbHipEase.Enabled = bEnabled
            cmbCrotchEase.Enabled = bEnabled

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles centre-back shape buttons 1 and 2 but leaves button 0 alone. The fallback compares
    ''' the label, not the code: only a "Shaped" label is reverted, to code 1 "Straight", and only
    ''' when disabling outside a load.
    ''' </summary>
    Friend Sub EnableCbShape(ByVal bEnabled As Boolean)

        CbStyleBtns(1).Enabled = bEnabled
        CbStyleBtns(2).Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            If udtStyleText.CbBackStyle = "Shaped" Then
                udtStyle.CbBackStyle = 1
                udtStyleText.CbBackStyle = "Straight"
                CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides the hem-shape buttons and the front hem depth combo from the requested state plus
    ''' the dart and neckline codes. bEnabled is ByVal, so forcing it off for a non-Criss-Cross
    ''' blouse with front dart code 3 affects only this call. Jumpsuits leave through Exit Sub
    ''' before the Try block, so nothing changes for them.
    ''' </summary>
    Friend Sub EnableHemShape(ByVal bEnabled As Boolean)
        Dim i As Integer = 1

        Select Case giGarmentType
            Case gGarment.Blouse
                If udtStyleText.UStyle <> "Criss Cross" Then
                    If udtStyle.FDarts = 3 Then bEnabled = False
                End If
            Case gGarment.Jumpsuit
                Exit Sub
        End Select

        Try
            ' Starts at index 1, leaving button 0 untouched, and skips slots that hold Nothing.
            For i = 1 To HemShapeBtns.Count - 1
                If HemShapeBtns(i) IsNot Nothing Then
                    HemShapeBtns(i).Enabled = bEnabled
                End If
            Next i

            ' When disabling outside a load, the shape is set to 1 "Straight" even if it already
            ' was.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If

            ' Each of the next three checks removes hem shape 6: first for certain front dart
            ' codes, then for back dart codes 1 to 4, then for front necklines 24 and 33. A
            ' current shape 6 is moved back to 1 "Straight". Unlike the reset above, these run
            ' during loading too.
            Select Case udtStyle.FDarts
                Case 8, 9, 12, 13
                    HemShapeBtns(6).Enabled = False
                    If udtStyle.HemShape = 6 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If
            End Select

            Select Case udtStyle.BDarts
                Case 1, 2, 3, 4
                    HemShapeBtns(6).Enabled = False
                    If udtStyle.HemShape = 6 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If
            End Select

            Select Case udtStyle.FNeckline
                Case 24, 33
                    HemShapeBtns(6).Enabled = False
                    If udtStyle.HemShape = 6 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If
            End Select

            ' Runs last, so it sees any fallback just made. The front hem depth combo is enabled
            ' only for shapes 3 to 7 and 9. Example: FDarts 8 with HemShape 6 becomes shape 1
            ' above, so cmbFHemDepth ends disabled.
            Select Case udtStyle.HemShape
                Case 3, 4, 5, 6, 7, 9
                    cmbFHemDepth.Enabled = True
                Case Else
                    cmbFHemDepth.Enabled = False
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles every non-Nothing hemline treatment button from index 0, then rebuilds the godet and
    ''' ruffle controls. They are all switched off first and only the group matching the current
    ''' treatment is switched back on, so controls left enabled by an earlier treatment are cleared.
    ''' </summary>
    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)

        Dim i As Integer = 0
        Try
            For i = 0 To HemBtns.Count - 1
                If HemBtns(i) IsNot Nothing Then
                    HemBtns(i).Enabled = bEnabled
                End If
            Next i

            ' Disabling outside a load sets HemTreatment_None, so the Select below leaves every
            ' godet and ruffle control off.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemlineTreatment = enumHemLineTreatment.HemTreatment_None
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            Select Case udtStyle.HemlineTreatment
                Case enumHemLineTreatment.HemTreatment_Godet
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                ' A ruffle gets both width and gathers. The listed buttoned, welt, drawstring,
                ' facing, folded and scalloped treatments get only cmbRuffleWidth. Godet gets its
                ' own group, and any other treatment gets none of these.
                Case enumHemLineTreatment.HemTreatment_Ruffle
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                Case enumHemLineTreatment.HemTreatment_Buttoned, enumHemLineTreatment.HemTreatment_ContinentalWelt, enumHemLineTreatment.HemTreatment_Drawstring, enumHemLineTreatment.HemTreatment_Facing, enumHemLineTreatment.HemTreatment_Folded, enumHemLineTreatment.HemTreatment_Scalloped, enumHemLineTreatment.HemTreatment_SingleWelt, enumHemLineTreatment.HemTreatment_SlitWelt
                    cmbRuffleWidth.Enabled = True
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sweep code 2 is the only code that enables the flare and flare-depth combos. Disabling
    ''' outside a load resets the sweep to 1 "Straight" and turns them off. When enabled with a
    ''' sweep other than 2, neither block runs, so the flare combos keep their previous state.
    ''' </summary>
    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)

        Try
            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled
            HemSweepBtns(3).Enabled = bEnabled
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False
            End If
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
                cmbFlareDepth.Enabled = True
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles skirt yoke buttons 1 to 7 and resets LYoke to 1 "Straight" when disabling outside a
    ''' load. The lower yoke depth combo is decided from the lower style label alone, whatever
    ''' bEnabled is. Errors here go to GeneralErrorNoDialog instead of GeneralError.
    ''' </summary>
    Friend Sub EnableSkirtYokeStyles(ByVal bEnabled As Boolean)

        Try

            SkirtYokeBtns(1).Enabled = bEnabled
            SkirtYokeBtns(2).Enabled = bEnabled
            SkirtYokeBtns(3).Enabled = bEnabled
            SkirtYokeBtns(4).Enabled = bEnabled
            SkirtYokeBtns(5).Enabled = bEnabled
            SkirtYokeBtns(6).Enabled = bEnabled
            SkirtYokeBtns(7).Enabled = bEnabled
            If gbLoadStyle = False And bEnabled = False Then
                udtStyle.LYoke = 1
                udtStyleText.LYoke = "Straight"
                SkirtYokeBtns(udtStyle.LYoke).Checked = True
            End If
            Select Case udtStyleText.LStyle
                Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                    cmbLYokeDepth.Enabled = True
                Case Else
                    cmbLYokeDepth.Enabled = False
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles wrap-shape buttons 1 to 6. When disabling outside a load, SkirtWrapShape goes back
    ''' to 1 "Straight", with its label and checked button kept in step.
    ''' </summary>
    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)
        Try


            WrapShapeBtns(1).Enabled = bEnabled
            WrapShapeBtns(2).Enabled = bEnabled
            WrapShapeBtns(3).Enabled = bEnabled
            WrapShapeBtns(4).Enabled = bEnabled
            WrapShapeBtns(5).Enabled = bEnabled
            WrapShapeBtns(6).Enabled = bEnabled
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SkirtWrapShape = 1
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike most button groups in this module, button 0 is toggled too, and the fallback code is
    ''' 0 "No Train". There is no Try block.
    ''' </summary>
    Friend Sub EnableTrainStyles(ByVal bEnabled As Boolean)

        TrainStyleBtns(0).Enabled = bEnabled
        TrainStyleBtns(1).Enabled = bEnabled
        TrainStyleBtns(2).Enabled = bEnabled
        If gbLoadStyle = False And bEnabled = False Then
            udtStyle.TrainStyle = 0
            udtStyleText.TrainStyle = "No Train"
            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the train choice. Codes 0 and 2 rebuild hem and closure options from the style. Code
    ''' 1 removes hem treatment and hem shape, limits the closures and fixes the train waist and
    ''' train hemline at 1. Any other code skips straight to the pleat refresh at the end.
    ''' </summary>
    Friend Sub EnableTrainStyleSettings()

        Select Case udtStyle.TrainStyle
            Case 0
                ' Each ...ByStyle hem helper runs only when its gbSet... flag is False. Skirts
                ' take their closures from EnableSkirtClosuresByStyle and every other garment from
                ' EnableBackClosuresByStyle; these closure calls are not gated.
                If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                If gbSetHemShape = False Then EnableHemShapeByStyle()
                Select Case giGarmentType
                    Case gGarment.Skirt
                        EnableSkirtClosuresByStyle()
                    Case Else
                        EnableBackClosuresByStyle()
                End Select
                ' No train: every train-specific control, including flare depth, is disabled.
                cmbFlareDepth.Enabled = False
                cmbTrainLength.Enabled = False
                TrainHemBtns(1).Enabled = False
                TrainHemBtns(2).Enabled = False
                TrainHemBtns(3).Enabled = False
                TrainWaistBtns(1).Enabled = False
                TrainWaistBtns(2).Enabled = False
                TrainWaistBtns(3).Enabled = False

            Case 1
                ' Hem treatment and hem shape are forced off, so outside a load they fall back to
                ' None and Straight. The exception is jumpsuits, whose hem shape EnableHemShape
                ' leaves alone.
                EnableHemTreatment(False)
                EnableHemShape(False)
                cmbFlareDepth.Enabled = True
                cmbTrainLength.Enabled = True
                TrainHemBtns(1).Enabled = False
                TrainHemBtns(2).Enabled = False
                TrainHemBtns(3).Enabled = False
                TrainWaistBtns(1).Enabled = False
                TrainWaistBtns(2).Enabled = False
                TrainWaistBtns(3).Enabled = False

                Select Case giGarmentType
                    Case gGarment.Blouse, gGarment.Dress
                        ' Blouses and dresses keep only back closure buttons 0 and 1 and lose all
                        ' other back closures; any back closure other than Closure_Zipper becomes
                        ' Closure_None. Other garments lose left closure button 1, and a
                        ' Closure_OneEyelet choice moves to Closure_SideZipper. None of this
                        ' checks gbLoadStyle.
                        EnableBackClosures(False)
                        BClosureBtns(0).Enabled = True
                        BClosureBtns(1).Enabled = True
                        If udtStyle.BClosure <> enumBackClosureType.Closure_Zipper Then
                            udtStyle.BClosure = enumBackClosureType.Closure_None
                            udtStyleText.BClosure = "No Closure"
                            BClosureBtns(udtStyle.BClosure).Checked = True
                        End If
                    Case Else
                        LClosureBtns(1).Enabled = False
                        If udtStyle.LClosure = enumLeftClosureType.Closure_OneEyelet Then
                            udtStyle.LClosure = enumLeftClosureType.Closure_SideZipper
                            udtStyleText.LClosure = "Side Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        End If
                End Select
                ' Train waist and train hemline are both set to code 1 with no gbLoadStyle test,
                ' so a loaded style with train 1 also ends with these values. Their buttons are
                ' disabled above, so the user cannot change them in this mode.
                udtStyle.TrainWaist = 1
                udtStyleText.TrainWaist = "Fitted"
                TrainWaistBtns(udtStyle.TrainWaist).Checked = True
                udtStyle.TrainHemline = 1
                udtStyleText.TrainHemline = "Straight"
                TrainHemBtns(udtStyle.TrainHemline).Checked = True

            Case 2

                ' Train style 2 rebuilds hem and closure options the same way as case 0. It also
                ' enables the train length and train hem and waist buttons 1 to 3, while flare
                ' depth keeps its previous state.
                If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                If gbSetHemShape = False Then EnableHemShapeByStyle()
                Select Case giGarmentType
                    Case gGarment.Skirt
                        EnableSkirtClosuresByStyle()
                    Case Else
                        EnableBackClosuresByStyle()
                End Select
                cmbTrainLength.Enabled = True
                TrainHemBtns(1).Enabled = True
                TrainHemBtns(2).Enabled = True
                TrainHemBtns(3).Enabled = True
                TrainWaistBtns(1).Enabled = True
                TrainWaistBtns(2).Enabled = True
                TrainWaistBtns(3).Enabled = True
        End Select

        ' Pleat options are refreshed after whichever train case ran, using the routine for
        ' dresses, skirts or blouses; other garment types skip this step.
        Select Case giGarmentType
            Case gGarment.Dress
                EnableDressSkirtPleatsByStyle()
            Case gGarment.Skirt
                EnableSkirtPleatsByStyle()
            Case gGarment.Blouse
                EnablePleatsByStyle()
        End Select
    End Sub
    ''' <summary>
    ''' Toggles midriff buttons 1 to 4 and resets to 1 "Straight" when disabling outside a load. A
    ''' gathered peplum rules out the gathered midriff (button 2). In that case a "Gathered" midriff
    ''' label falls back to 1 "Straight" even during loading; otherwise button 2 simply follows
    ''' bEnabled like the rest.
    ''' </summary>
    Friend Sub EnableMidriffStyles(ByVal bEnabled As Boolean)

        Try


            MidriffBtns(1).Enabled = bEnabled
            MidriffBtns(2).Enabled = bEnabled
            MidriffBtns(3).Enabled = bEnabled
            MidriffBtns(4).Enabled = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.MidriffStyle = 1
                udtStyleText.MidriffStyle = "Straight"
                MidriffBtns(udtStyle.MidriffStyle).Checked = True
            End If

            If udtStyleText.PeplumStyle = "Gathered" Then
                MidriffBtns(2).Enabled = False
                If udtStyleText.MidriffStyle = "Gathered" Then
                    udtStyle.MidriffStyle = 1
                    udtStyleText.MidriffStyle = "Straight"
                    MidriffBtns(udtStyle.MidriffStyle).Checked = True
                End If
            Else
                MidriffBtns(2).Enabled = bEnabled
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing for garments other than a dress. For a dress it toggles front waist shape
    ''' buttons 1 to 3 and the centre-front waist depth, and disabling outside a load resets
    ''' FWaistStyle to 1 "Straight".
    ''' </summary>
    Friend Sub EnableFrontDressWaistStyles(ByVal bEnabled As Boolean)
        Try


            If giGarmentType = gGarment.Dress Then
                FWaistShapeBtns(1).Enabled = bEnabled
                FWaistShapeBtns(2).Enabled = bEnabled
                FWaistShapeBtns(3).Enabled = bEnabled
                cmbCfWaistDepth.Enabled = bEnabled

                If bEnabled = False And gbLoadStyle = False Then
                    udtStyle.FWaistStyle = 1
                    udtStyleText.FWaistStyle = "Straight"
                    FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
                End If
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of EnableFrontDressWaistStyles, working on BWaistShapeBtns, cmbCbWaistDepth
    ''' and udtStyle.BWaistStyle under the same dress-only and loading rules.
    ''' </summary>
    Friend Sub EnableBackDressWaistStyles(ByVal bEnabled As Boolean)
        Try


            If giGarmentType = gGarment.Dress Then


                BWaistShapeBtns(1).Enabled = bEnabled
                BWaistShapeBtns(2).Enabled = bEnabled
                BWaistShapeBtns(3).Enabled = bEnabled
                cmbCbWaistDepth.Enabled = bEnabled

                If bEnabled = False And gbLoadStyle = False Then
                    udtStyle.BWaistStyle = 1
                    udtStyleText.BWaistStyle = "Straight"
                    BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
                End If
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' iSelect picks the fit to store when no style is loading: 1 Fitted, 2 Semi-Fitted, 3
    ''' Unfitted, with the waist ease combo enabled only for the first two. Any other iSelect, or a
    ''' load in progress, leaves WaistFit unchanged. The Checked line runs in every case, so
    ''' udtStyle.WaistFit must already be a valid index into WaistFitBtns.
    ''' </summary>
    Friend Sub EnableWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)



        WaistFitBtns(1).Enabled = bEnabled
        WaistFitBtns(3).Enabled = bEnabled
        WaistFitBtns(2).Enabled = bEnabled

        If gbLoadStyle = False Then
            Select Case iSelect
                Case 1
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    cmbWaistEase.Enabled = True
                Case 2
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Semi-Fitted"
                    cmbWaistEase.Enabled = True
                Case 3
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
                    cmbWaistEase.Enabled = False
            End Select
        End If
        WaistFitBtns(udtStyle.WaistFit).Checked = True

        ' For pants in the Fitting Skirt or Fitting Pants style, button 2 (code 2, Semi-Fitted)
        ' stays disabled even when bEnabled is True.
        If giGarmentType = gGarment.Pants Then
            Select Case udtStyleText.UStyle
                Case Is = "Fitting Skirt", "Fitting Pants"
                    WaistFitBtns(2).Enabled = False
                Case Else
                    WaistFitBtns(2).Enabled = bEnabled
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reconfigures darts, closures, necklines and waist fit for the inset panel location. Both
    ''' torso dart groups are switched off first with a count of 0, and the front-only case turns
    ''' torso dart buttons 0 and 1 back on afterwards. The front neckline list stays enabled unless
    ''' the panel is front-only, and pleats are refreshed last for every location.
    ''' </summary>
    Friend Sub SetInsetPanelStyles()
        Dim bEnabled As Boolean = True

        EnableBackTorsoDarts(False, 0)
        EnableFrontTorsoDarts(False, 0)

        Select Case udtStyle.InsetPanel

            ' Back panel only: back darts off, both closures and the back necklines on, and front
            ' necklines reloaded for the dart styles. Waist fit is forced to code 1 with its
            ' buttons disabled, and the front darts are reset.
            Case enumInsetPanelLocation.Back_Panel_Only
                EnableBackDarts(False)
                EnableFrontClosures(True)
                EnableBackClosures(True)
                EnableBackNecklines(True)
                LoadFrontNecklinesByDartStyles()
                EnableWaistFit(False, 1)
                ResetFrontDartOption()
                ' Front neckline codes 8, 19, 20, 22 to 25, 29 and 33 are reset. Codes 21, 26 to
                ' 28 and 30 to 32 are listed with no action, so they are kept, as are all unlisted
                ' codes.
                Select Case udtStyle.FNeckline
                    Case 8, 19, 20, 22, 23, 24, 25, 29, 33
                        ResetFrontNecklineOption()
                    Case 21
                    Case 26
                    Case 27
                    Case 28
                    Case 30
                    Case 31
                    Case 32
                End Select

                If udtStyle.FNeckline = 29 Then ResetFrontClosureOption()

            ' Front panel only: the front neckline, darts and closures are reset and their
            ' controls disabled, while the back keeps its closures and darts and loses its
            ' necklines. Waist fit is set to 1 with its buttons enabled. The neck depth and width
            ' combos and torso dart buttons 0 and 1 on both sides are enabled again, overriding
            ' the opening calls.
            Case enumInsetPanelLocation.Front_Panel_Only
                bEnabled = False
                ResetFrontNecklineOption()
                ResetFrontDartOption()
                ResetFrontClosureOption()
                EnableFrontClosures(False)
                EnableBackClosures(True)
                EnableBackNecklines(False)
                EnableFrontDarts(False)
                EnableBackDarts(True)
                EnableWaistFit(True, 1)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                FTorsoDartBtns(0).Enabled = True
                FTorsoDartBtns(1).Enabled = True
                BTorsoDartBtns(0).Enabled = True
                BTorsoDartBtns(1).Enabled = True
        End Select
        EnablePleatsByStyle()
        lstFNeckStyles.Enabled = bEnabled
    End Sub

    ''' <summary>
    ''' Reloads both neckline lists, then applies panel style 2 (inset), 1, or 0 (none). Panels 1
    ''' and 2 disable the front neckline list at the end, and other codes leave it enabled. Pleats
    ''' are refreshed for every code, including codes with no Case.
    ''' </summary>
    Friend Sub EnablePanelStyles()
        Dim bEnabled As Boolean = True

        LoadFrontNecklinesListBox()
        LoadBackNecklinesListBox()

        Select Case udtStyle.PanelStyle
            ' Inset panel: Dolman and Kimono lose location button 2, and a Back_Panel_Only choice
            ' moves to Front_Panel_Only. Other styles get both location buttons and ruching. Yokes
            ' are removed, and for blouses so are hem shape and sweep, before SetInsetPanelStyles
            ' applies the location.
            Case 2
                bEnabled = False
                Select Case udtStyleText.UStyle
                    Case Is = "Dolman", "Kimono"
                        InsetPanelBtns(2).Enabled = False
                        If udtStyle.InsetPanel = enumInsetPanelLocation.Back_Panel_Only Then
                            udtStyle.InsetPanel = enumInsetPanelLocation.Front_Panel_Only
                            udtStyleText.InsetPanel = "Front"
                            InsetPanelBtns(udtStyle.InsetPanel).Checked = True
                        End If
                    Case Else
                        InsetPanelBtns(2).Enabled = True
                        InsetPanelBtns(1).Enabled = True
                        chkRuching.Enabled = True
                End Select

                If giGarmentType = gGarment.Blouse Then
                    EnableHemShape(False)
                    EnableHemlineSweep(False)
                End If
                EnableYokes(False)
                SetInsetPanelStyles()
            ' Panel style 1: front darts and closures are disabled and reset, back darts come from
            ' the style unless gbSetBackDarts is True, and yokes are removed. Torso darts come
            ' from the style. The inset location buttons and ruching are disabled, and ruching is
            ' cleared in both the checkbox and udtStyle.
            Case 1
                bEnabled = False
                EnableFrontDarts(False)
                If gbSetBackDarts = False Then EnableBackDartsByStyle()
                EnableFrontClosures(False)
                EnableNeckShape()
                EnableYokes(False)
                If giGarmentType = gGarment.Blouse Then EnableHemShape(False)
                ResetFrontDartOption()
                ResetFrontClosureOption()
                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()
                cmbNeckWidth.Enabled = True
                InsetPanelBtns(1).Enabled = False
                InsetPanelBtns(2).Enabled = False
                chkRuching.Enabled = False
                chkRuching.Checked = False
                udtStyle.Ruching = False
            ' No panel: the inset location goes back to code 1 "Front". Front necklines, closures,
            ' back darts, yokes and the blouse hem options are rebuilt from the style, each gated
            ' by its gbSet... flag except EnableYokesByStyle and EnableHemSweepByStyle. Ruching is
            ' cleared as in case 1.
            Case 0
                ResetFrontDartOption()
                udtStyle.InsetPanel = 1
                udtStyleText.InsetPanel = "Front"
                InsetPanelBtns(udtStyle.InsetPanel).Checked = True
                If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
                If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
                If gbSetBackClosure = False Then EnableBackClosuresByStyle()
                If gbSetBackDarts = False Then EnableBackDartsByStyle()
                EnableYokesByStyle()
                If giGarmentType = gGarment.Blouse Then
                    If gbSetHemShape = False Then EnableHemShapeByStyle()
                    EnableHemSweepByStyle()
                End If
                InsetPanelBtns(1).Enabled = False
                InsetPanelBtns(2).Enabled = False
                chkRuching.Enabled = False
                chkRuching.Checked = False
                udtStyle.Ruching = False
        End Select
        EnablePleatsByStyle()
        lstFNeckStyles.Enabled = bEnabled

    End Sub

    ''' <summary>
    ''' Acts only when the jumpsuit has no waistline: Deco, Criss Cross and Infinity tops switch to
    ''' Classic in udtStyle, in udtStyleText and in the selected item of lstMainStyles. Other styles
    ''' and lengths are left as they are.
    ''' </summary>
    Friend Sub EnableJumpsuitBodices(ByVal bEnabled As Boolean)
        If udtStyle.ULength = enumGarmentLength.Length_None Then
            Select Case udtStyleText.UStyle
                Case Is = "Deco", "Criss Cross", "Infinity"
                    udtStyle.UStyle = enumTopStyleType.StyleOptionType_Classic
                    udtStyleText.UStyle = "Classic"
                    lstMainStyles.SelectedItem = udtStyleText.UStyle
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The result depends only on the top style label and the front neckline code. The listed
    ''' styles turn the placket off and every other style turns it on, then the listed neckline
    ''' codes can turn it off. When it ends off and no style is loading, the checkbox and
    ''' udtStyle.ShoulderPlacket are both cleared.
    ''' </summary>
    Friend Sub EnableShoulderPlacket(ByVal bEnabled As Boolean)

        Select Case udtStyleText.UStyle
            Case "Raglan", "Warm Up Jacket", "Sundress", "Halter", "Kimono", "Strapless", "Ballet", "Strapped", "Shoulder Cut Out", "Bandeau", "Yoga Top", "Shoulder Drape", "Ballerina", "Deco", "Puzzle"
                bEnabled = False
            Case Else
                bEnabled = True
        End Select

        Select Case udtStyle.FNeckline
            Case 7, 8, 12, 14, 15, 20, 22, 23, 33, 34, 35
                bEnabled = False
        End Select

        chkShoulderPlacket.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            chkShoulderPlacket.Checked = False
            udtStyle.ShoulderPlacket = False
        End If
    End Sub

    ''' <summary>
    ''' Turns both yokes on or off together, setting udtStyle.FYoke, udtStyle.BYoke and their
    ''' checkboxes to bEnabled, not only the Enabled states. Yoke style and seam are reset to 1
    ''' "Straight" and YokeLocation_Armscye in every call, with no gbLoadStyle test. Yoke style
    ''' button 4 is toggled here, unlike in EnableFrontYokes.
    ''' </summary>
    Friend Sub EnableYokes(ByVal bEnabled As Boolean)

        Try


            cmbFYokeDepth.Enabled = bEnabled
            cmbBYokeDepth.Enabled = bEnabled
            chkFYoke.Enabled = bEnabled
            chkBYoke.Enabled = bEnabled
            udtStyle.FYoke = bEnabled
            udtStyle.BYoke = bEnabled
            chkFYoke.Checked = bEnabled
            chkBYoke.Checked = bEnabled

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = bEnabled
            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            YokeSeamBtns(5).Enabled = bEnabled
            udtStyle.YokeStyle = 1
            udtStyleText.YokeStyle = "Straight"
            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            udtStyle.YokeSeam = enumYokeLocation.YokeLocation_Armscye
            udtStyleText.YokeSeam = "Armscye"
            YokeSeamBtns(udtStyle.YokeSeam).Checked = True

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the front-yoke checkbox. It reloads the front neckline list, then turns front darts
    ''' off when there is a front yoke, keeping dart buttons 0 and 8 for an armscye seam outside
    ''' Sundress, and on otherwise. It then sets the shared yoke style, seam and gathers controls.
    ''' bEnabled becomes True when either yoke is on, because those controls serve both yokes.
    ''' </summary>
    Friend Sub EnableFrontYokes()
        Dim bEnabled As Boolean = False

        Try

            LoadFrontNecklinesListBox()
            If udtStyle.FYoke = True Or udtStyle.BYoke = True Then bEnabled = True
            If udtStyle.FYoke = True Then
                EnableFrontDarts(False)
                Select Case udtStyleText.UStyle
                    Case Is = "Sundress"

                    Case Else
                        Select Case udtStyle.YokeSeam

                            Case enumYokeLocation.YokeLocation_Armscye
                                UFDartBtns(0).Enabled = True
                                UFDartBtns(8).Enabled = True

                        End Select
                End Select
            Else
                EnableFrontDarts(True)
            End If

            If udtStyle.FYoke = True Or udtStyle.BYoke = True Then bEnabled = True
            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = False
            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            ' Seam button 5 follows the front yoke alone. Without a front yoke, a
            ' YokeLocation_FrontLine seam falls back to Armscye, with its label and checked button
            ' updated.
            YokeSeamBtns(5).Enabled = udtStyle.FYoke
            If udtStyle.FYoke = False And udtStyle.YokeSeam = enumYokeLocation.YokeLocation_FrontLine Then
                udtStyle.YokeSeam = enumYokeLocation.YokeLocation_Armscye
                udtStyleText.YokeSeam = "Armscye"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            End If
            cmbYokeGathers.Enabled = bEnabled
            ' The front depth combo is off for an armscye seam; for any other seam it follows
            ' bEnabled.
            If udtStyle.YokeSeam = enumYokeLocation.YokeLocation_Armscye Then
                cmbFYokeDepth.Enabled = False
            Else
                cmbFYokeDepth.Enabled = bEnabled
            End If

            ' With a front yoke, the chevron style (button 4) is offered only on an armscye seam.
            ' A chest seam also sets the front torso dart count to 0, and any seam other than
            ' armscye turns a chevron style into 1 "Straight".
            If udtStyle.FYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case enumYokeLocation.YokeLocation_Armscye
                        YokeStyleBtns(4).Enabled = True
                        cmbFYokeDepth.Enabled = False
                    Case enumYokeLocation.YokeLocation_Chest
                        udtStyle.NumFTorsoDarts = 0
                        FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                        If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                    Case Else
                        If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                End Select
            End If
            ' Front closures are rebuilt from the style unless the yoke style is chevron or
            ' gbSetFrontClosure is True; EnableYokeSeamStyles disables the closures for a chevron
            ' yoke.
            If udtStyle.YokeStyle <> enumYokeStyleType.YokeStyle_Chevron Then
                If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
            End If

            ' Sundress and Dolman lock the seam at code 1 "Chest" with all seam buttons off.
            ' Dolman offers the chevron button when there is a front yoke; Sundress does not. In
            ' every branch a front yoke resets the front neckline, and otherwise the necklines
            ' come from the style unless gbSetFrontNeck is True.
            Select Case udtStyleText.UStyle
                Case Is = "Sundress"
                    YokeSeamBtns(1).Enabled = False
                    YokeSeamBtns(2).Enabled = False
                    YokeSeamBtns(3).Enabled = False
                    YokeSeamBtns(4).Enabled = False
                    YokeSeamBtns(5).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    udtStyle.YokeSeam = 1
                    udtStyleText.YokeSeam = "Chest"
                    YokeSeamBtns(udtStyle.YokeSeam).Checked = True
                    If udtStyle.FYoke Then
                        ResetFrontNecklineOption()
                    Else
                        If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
                    End If
                Case Is = "Dolman"
                    YokeSeamBtns(1).Enabled = False
                    YokeSeamBtns(2).Enabled = False
                    YokeSeamBtns(3).Enabled = False
                    YokeSeamBtns(4).Enabled = False
                    YokeSeamBtns(5).Enabled = False
                    udtStyle.YokeSeam = 1
                    udtStyleText.YokeSeam = "Chest"
                    YokeSeamBtns(udtStyle.YokeSeam).Checked = True
                    If udtStyle.FYoke Then
                        YokeStyleBtns(4).Enabled = True
                        ResetFrontNecklineOption()
                    Else
                        If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
                    End If
                Case Else
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then bEnabled = True
                    YokeSeamBtns(1).Enabled = bEnabled
                    YokeSeamBtns(2).Enabled = bEnabled
                    YokeSeamBtns(3).Enabled = bEnabled
                    YokeSeamBtns(4).Enabled = bEnabled
                    YokeSeamBtns(5).Enabled = udtStyle.FYoke
                    If udtStyle.FYoke Then
                        ResetFrontNecklineOption()
                    Else
                        If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
                    End If
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of EnableFrontYokes. A back yoke turns back darts off, keeping dart buttons
    ''' 0 and 1 on an armscye seam outside Sundress; the shared style and gathers controls and the
    ''' seam-dependent chevron and torso-dart rules follow, then back closures and necklines. On an
    ''' armscye seam, chevron is offered only if a front yoke also exists.
    ''' </summary>
    Friend Sub EnableBackYokes()
        Dim bEnabled As Boolean = False

        Try
            If udtStyle.FYoke = True Or udtStyle.BYoke = True Then bEnabled = True
            If udtStyle.BYoke = True Then
                EnableBackDarts(False)
                Select Case udtStyleText.UStyle
                    Case Is = "Sundress"

                    Case Else
                        Select Case udtStyle.YokeSeam
                            Case enumYokeLocation.YokeLocation_Armscye
                                UBDartBtns(0).Enabled = True
                                UBDartBtns(1).Enabled = True
                        End Select
                End Select
            Else
                EnableBackDarts(True)
            End If

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = False
            cmbYokeGathers.Enabled = bEnabled

            If udtStyle.BYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case enumYokeLocation.YokeLocation_Armscye
                        EnableBackNecklines(False)
                        YokeStyleBtns(4).Enabled = udtStyle.FYoke
                    Case enumYokeLocation.YokeLocation_Chest
                        YokeStyleBtns(4).Enabled = False
                        If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                        ' A chest seam also sets the back torso dart count to 0 and checks the
                        ' matching button.
                        udtStyle.NumBTorsoDarts = 0
                        BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                    Case Else
                        YokeStyleBtns(4).Enabled = False
                        If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                End Select
            End If

            ' Dolman disables seam buttons 1 to 4 whatever the yoke state; any other style has
            ' them follow bEnabled. Seam button 5 is not touched here.
            Select Case udtStyleText.UStyle
                Case Is = "Dolman"
                    YokeSeamBtns(1).Enabled = False
                    YokeSeamBtns(2).Enabled = False
                    YokeSeamBtns(3).Enabled = False
                    YokeSeamBtns(4).Enabled = False
                Case Else
                    YokeSeamBtns(1).Enabled = bEnabled
                    YokeSeamBtns(2).Enabled = bEnabled
                    YokeSeamBtns(3).Enabled = bEnabled
                    YokeSeamBtns(4).Enabled = bEnabled
            End Select

            ' Back closures are rebuilt from the style first unless gbSetBackClosure is True.
            ' Button 4 is then disabled while a back yoke exists, and a Closure_Shelby choice is
            ' reset whether or not there is a yoke.
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()
            BClosureBtns(4).Enabled = Not udtStyle.BYoke
            If udtStyle.BClosure = enumBackClosureType.Closure_Shelby Then ResetBackClosureOption()

            ' With a back yoke, the depth combo is off for an armscye seam. A straight yoke style
            ' disables the back necklines, while other styles restore them from the style and
            ' reset back neckline codes 7 and 14.
            If udtStyle.BYoke = True Then
                If udtStyle.YokeSeam = enumYokeLocation.YokeLocation_Armscye Then
                    cmbBYokeDepth.Enabled = False
                Else
                    cmbBYokeDepth.Enabled = bEnabled
                End If
                Select Case udtStyle.YokeStyle
                    Case enumYokeStyleType.YokeStyle_Straight
                        EnableBackNecklines(False)
                    Case Else
                        If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                        Select Case udtStyle.BNeckline
                            Case 7, 14
                                ResetBackNecklineOption()
                        End Select
                End Select
            Else
                If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen yoke seam. Common steps run first: front neckline list reload, dart
    ''' defaults, ChangeFrontYokeDepth and enabling the neckline list. Each seam case can then
    ''' override these steps, for example the waist seam disables the list again. Front necklines
    ''' are rebuilt from the style at the end unless gbSetFrontNeck is True.
    ''' </summary>
    Friend Sub EnableYokeSeams()

        Try
            LoadFrontNecklinesListBox()
            If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
            If gbSetBackDarts = False Then EnableBackDartsByStyle()
            ChangeFrontYokeDepth()
            lstFNeckStyles.Enabled = True

            Select Case udtStyle.YokeSeam
                Case enumYokeLocation.YokeLocation_FrontLine
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = False
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.FYoke = True Then ResetFrontDartOption()

                    If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                    ' A front-line seam sets the front yoke depth to half of udtMeas.Cf, replacing
                    ' any earlier depth, and shows it in display units. For example, Cf 14 gives
                    ' depth 7, displayed as 7 times dUnits rounded to RoundUnits decimals. Gathers
                    ' are reset to 0.
                    udtSetting.FYokeDepth = udtMeas.Cf / 2
                    cmbFYokeDepth.Text = Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.YokeGathers = 0
                    cmbYokeGathers.Text = "0"
                    cmbShoulderDartPos.Enabled = True
                    ' Dresses and jumpsuits lose the midriff options and length buttons 2 and 3,
                    ' and a length of 2 or 3 falls back to 1 "Waist Length". The chest seam case
                    ' below repeats the same rule.
                    Select Case giGarmentType
                        Case gGarment.Dress, gGarment.Jumpsuit
                            EnableMidriffStyles(False)
                            ULengthBtns(3).Enabled = False
                            ULengthBtns(2).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select
                    End Select
                ' Waist seam: the front neckline list and every yoke depth, gathers and style
                ' control are disabled, and the yoke style is forced to 1 "Straight".
                Case enumYokeLocation.YokeLocation_Waist
                    lstFNeckStyles.Enabled = False
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    cmbYokeGathers.Enabled = False
                    YokeStyleBtns(1).Enabled = False
                    YokeStyleBtns(3).Enabled = False
                    YokeStyleBtns(2).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    udtStyle.YokeStyle = 1
                    udtStyleText.YokeStyle = "Straight"
                    YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                Case enumYokeLocation.YokeLocation_Armscye
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(4).Enabled = True
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    ' Armscye seam: all four yoke styles are offered and both depth combos are
                    ' off. Gathers are allowed only when the front dart code is 0.
                    If udtStyle.FDarts = 0 Then
                        cmbYokeGathers.Enabled = True
                    Else
                        cmbYokeGathers.Enabled = False
                    End If
                Case enumYokeLocation.YokeLocation_Chest
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True

                    If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    ' Depths outside 3 to 5 are set to 3, not to the nearer bound: 2.5 becomes 3,
                    ' 6 also becomes 3, and 4 is kept. Stored depths are multiplied by dUnits only
                    ' for display.
                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then
                        udtSetting.FYokeDepth = 3
                    End If
                    cmbFYokeDepth.Text = Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then
                        udtSetting.BYokeDepth = 3
                    End If

                    cmbBYokeDepth.Text = Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    ' A front yoke removes front torso darts and resets the front darts. A back
                    ' yoke removes back torso darts and sets BDarts directly to 0 "No Darts".
                    If udtStyle.FYoke Then
                        EnableFrontTorsoDarts(False, 0)
                        ResetFrontDartOption()
                    End If

                    If udtStyle.BYoke Then
                        EnableBackTorsoDarts(False, 0)
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If

                    Select Case giGarmentType
                        Case gGarment.Dress, gGarment.Jumpsuit
                            EnableMidriffStyles(False)
                            ULengthBtns(2).Enabled = False
                            ULengthBtns(3).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select
                    End Select
                ' Waistline seam: tiered and chevron are both unavailable and fall back to 1
                ' "Straight". The depth clamp matches the chest seam, but torso darts are not
                ' touched here.
                Case enumYokeLocation.YokeLocation_Waistline
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Tiered Or udtStyle.YokeStyle = enumYokeStyleType.YokeStyle_Chevron Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then
                        udtSetting.FYokeDepth = 3
                    End If
                    cmbFYokeDepth.Text = Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then
                        udtSetting.BYokeDepth = 3
                    End If

                    cmbBYokeDepth.Text = Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    If udtStyle.FYoke Then
                        ResetFrontDartOption()
                    End If

                    If udtStyle.BYoke Then
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If
            End Select

            If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts darts and closures for the chosen yoke style. Straight yokes keep front dart buttons
    ''' 0 and 8 and back dart buttons 0 and 1 on an armscye seam; on other seams they disable those
    ''' buttons and reset the darts. Gathered and tiered yokes remove all darts on each yoked side.
    ''' Chevron disables and resets the front closures whether or not a front yoke is set, and other
    ''' style codes change nothing.
    ''' </summary>
    Friend Sub EnableYokeSeamStyles()

        Select Case udtStyle.YokeStyle
            Case enumYokeStyleType.YokeStyle_Straight

                If udtStyle.FYoke Then
                    Select Case udtStyle.YokeSeam
                        Case enumYokeLocation.YokeLocation_Armscye
                            UFDartBtns(0).Enabled = True
                            UFDartBtns(8).Enabled = True
                        Case Else
                            UFDartBtns(0).Enabled = False
                            UFDartBtns(8).Enabled = False
                            ResetFrontDartOption()
                    End Select
                End If
                If udtStyle.BYoke Then
                    Select Case udtStyle.YokeSeam
                        Case enumYokeLocation.YokeLocation_Armscye
                            UBDartBtns(0).Enabled = True
                            UBDartBtns(1).Enabled = True
                        Case Else
                            UBDartBtns(0).Enabled = False
                            UBDartBtns(1).Enabled = False
                            ResetBackDartOption()
                    End Select
                End If

            Case enumYokeStyleType.YokeStyle_Gathered, enumYokeStyleType.YokeStyle_Tiered
                If udtStyle.FYoke Then
                    EnableFrontDarts(False)
                    ResetFrontDartOption()
                End If
                If udtStyle.BYoke Then
                    EnableBackDarts(False)
                    ResetBackDartOption()
                End If

            Case enumYokeStyleType.YokeStyle_Chevron
                EnableFrontClosures(False)
                ResetFrontClosureOption()

        End Select
    End Sub

    ''' <summary>
    ''' The kick-pleat depth combo follows the front and back kick-pleat flags. The box-pleat block
    ''' runs last, so its result is the one cmbPleatWidth keeps.
    ''' </summary>
    Friend Sub EnablePleatSettings()

        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
            cmbKickPleat.Enabled = True
            cmbPleatWidth.Enabled = True
        Else
            cmbKickPleat.Enabled = False
            cmbPleatWidth.Enabled = False
        End If

        If udtStyle.CbBoxPleat = True Or udtStyle.CFBoxPleat = True Or udtStyle.SsBoxPleat = True Then
            cmbPleatWidth.Enabled = True
        Else
            cmbPleatWidth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles the armhole reset buttons and the front and back spin edits together. Disabling
    ''' outside a load also restores the default chest level and width through ResetArmShape.
    ''' </summary>
    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)
        btnFArmReset.Enabled = bEnabled
        btnBArmReset.Enabled = bEnabled
        seFArmLeftRight.Enabled = bEnabled
        seBArmLeftRight.Enabled = bEnabled
        seFArmUpDown.Enabled = bEnabled
        seBArmUpDown.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then ResetArmShape()
    End Sub

    ''' <summary>
    ''' Toggles the crotch reset buttons and spin edits. Disabling outside a load restores the
    ''' default crotch height and width through ResetCrotchShape.
    ''' </summary>
    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)
        btnFPantReset.Enabled = bEnabled
        btnBPantReset.Enabled = bEnabled
        seFPantLeftRight.Enabled = (bEnabled)
        seBPantLeftRight.Enabled = (bEnabled)
        seFPantUpDown.Enabled = (bEnabled)
        seBPantUpDown.Enabled = (bEnabled)
        If bEnabled = False And gbLoadStyle = False Then ResetCrotchShape()
    End Sub

    ''' <summary>
    ''' Front neckline codes in the first list enable the neck shape controls for both front and
    ''' back; back neckline codes in the second list enable only the back controls. The back codes
    ''' with empty cases change nothing. The reset runs only when neither list matched, so a
    ''' back-only match leaves the front values unchanged while their controls are disabled.
    ''' </summary>
    Friend Sub EnableNeckShape()
        Dim bEnabled As Boolean = False

        Select Case udtStyle.FNeckline
            Case 2, 5, 6, 16, 17, 19, 28, 35, 42, 47
                bEnabled = True
        End Select

        btnFNeckReset.Enabled = bEnabled
        btnBNeckReset.Enabled = bEnabled
        seFNeckLeftRight.Enabled = bEnabled
        seBNeckLeftRight.Enabled = bEnabled
        seFNeckUpDown.Enabled = bEnabled
        seBNeckUpDown.Enabled = bEnabled

        Select Case udtStyle.BNeckline

            Case 4, 20, 21, 23, 25, 26, 27, 31, 32, 36, 37, 40, 41, 42, 44, 45
                bEnabled = True
                btnBNeckReset.Enabled = bEnabled
                seBNeckLeftRight.Enabled = bEnabled
                seBNeckUpDown.Enabled = bEnabled
            Case 22
            Case 24
            Case 28
            Case 29
            Case 30
            Case 33
            Case 34
            Case 35
            Case 38
            Case 39
            Case 43
        End Select
        If bEnabled = False And gbLoadStyle = False Then ResetNeckShape()
    End Sub

    ''' <summary>
    ''' Copies the default front and back neck heights and widths from udtDefault into udtSetting
    ''' and shows them in the spin edits as text. Nothing is reset while a style loads;
    ''' EnableNeckShape tests gbLoadStyle too, and this check covers any other caller.
    ''' </summary>
    Friend Sub ResetNeckShape()

        If gbLoadStyle = False Then
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString

            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString
        End If
    End Sub

    ''' <summary>
    ''' Restores the default front and back chest level and width in udtSetting and the spin edits,
    ''' then clears gbArmholeFlag. Like the other Reset procedures, it does nothing while a style
    ''' loads.
    ''' </summary>
    Friend Sub ResetArmShape()

        If gbLoadStyle = False Then
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString

            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString
            gbArmholeFlag = False
        End If

    End Sub

    ''' <summary>
    ''' Restores the default front and back crotch height and width in udtSetting and the spin
    ''' edits, then clears gbCrotchToolFlag; skipped entirely while a style loads.
    ''' </summary>
    Friend Sub ResetCrotchShape()

        If gbLoadStyle = False Then
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString

            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString
            gbCrotchToolFlag = False
        End If
    End Sub

End Module
