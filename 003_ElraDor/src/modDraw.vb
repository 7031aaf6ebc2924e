''' <summary>
''' Drives pattern generation for women's garments. CreateStyle closes the calling form, runs
''' DrawWomen to derive body globals from the shared udtMeas and udtSetting records, and then shows
''' a garment form or the welcome form. UpdateStyle and UpdateDesignerPatterns redraw the current
''' garment component on the active CAD control, chosen by giGarmentType and giComponentFlag. For
''' many sleeve styles they raise udtSetting.Armdrop in 1/8 steps and redraw while CalcArmhole
''' leaves its flag True. UpdateStyle also rebuilds the summary and dimension HTML pages and loads
''' them into the form's browser controls. The remaining routines count layers with data and scan
''' text on the print form's CAD control, and set the tummy adjustment, the wild-cut angle and a
''' sleeve check from measurements and style.
''' </summary>
Module modDraw

    ''' <summary>
    ''' Switches from the current form to a garment form or the welcome form, in a fixed order:
    ''' recalculate measurements (except for print and save), dispose the calling form, settle the
    ''' previous-form bookkeeping, then show the target. gsFormFlag picks both the form to dispose
    ''' and, if it already names a garment form, the form to show. For example, coming from
    ''' frmMeasure disposes that form and shows frmWelcome.
    ''' </summary>
    Friend Sub CreateStyle()

        ' Print and save skip DrawWomen and keep the derived globals from the last calculation.
        ' Any other value of gsFormFlag, including a garment form name, recalculates.
        If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmSave" Then DrawWomen()

        ' Only these four form names are disposed. A garment form named in gsFormFlag stays alive
        ' and is shown again below. Coming from frmWelcome disposes it and then shows it again,
        ' because it also falls to Case Else below.
        Select Case gsFormFlag
            Case "frmMeasure"
                frmMeasure.Dispose()
            Case "frmPrint"
                frmPrint.Dispose()
            Case "frmSave"
                frmSave.Dispose()
            Case "frmWelcome"
                frmWelcome.Dispose()
        End Select

        'Reload GarmentType form 
        If gsPrevFormLoadedFlag = "" Then UnloadForms()

        ' After a save, gsPrevFormLoadedFlag still reads frmSave, so it is replaced with the name
        ' GetFormNameForCreateStyle returns. An empty flag instead unloads the forms on the line
        ' above.
        If gsPrevFormLoadedFlag = "frmSave" Then gsPrevFormLoadedFlag = GetFormNameForCreateStyle()

        ' Any name outside the seven garment forms, such as frmMeasure or frmPrint, becomes
        ' frmWelcome, so ShowForm receives either a garment form or the welcome form.
        Select Case gsFormFlag
            Case "frmSlopers", "frmBlouses", "frmDresses", "frmJumpsuits", "frmPants", "frmSkirts", "frmAccessories"
            Case Else
                gsFormFlag = "frmWelcome"
        End Select

        ShowForm(gsFormFlag)

    End Sub

    ''' <summary>
    ''' Derives body globals in an order that matters. Side seam and crotch depth feed the inseam,
    ''' the bra-cup underbust feeds the bust radius, back values are copied to the front before
    ''' shoulder length, and the slope and width globals add the user settings. The measure form is
    ''' read only when it is the caller; otherwise udtMeas is used as it stands. Example: Height 64,
    ''' Cb 16, CrotchLength 26 and HipCir 40 give side seam 64 - 16 - 8 = 40, crotch depth (26 - 5)
    ''' / 1.95 ≈ 10.77, and inseam CInt(29.23) = 29. CInt rounds halves to even, so 28.5 would give
    ''' 28.
    ''' </summary>
    Friend Sub DrawWomen()
        'draws women

        If gsFormFlag = "frmMeasure" Then GetMeasures()

        'rough calculations before drawing starts
        gdSideseam = udtMeas.Height - udtMeas.Cb - 8 '114 Finished Height - btm of block

        'crotch depth calcs
        gdCrotchDepth = (udtMeas.CrotchLength - (udtMeas.HipCir * 0.125)) / 1.95

        'COMPUTE INSEAM
        giInseam = CInt(gdSideseam - gdCrotchDepth)

        ' UnderBust is overwritten from BraCupSize on every call and must be set before the bust
        ' radius. For example, ChestCir 36 and UnderBust 32 give 3.5 + (36 - 32) × 0.125 = 4.0.
        udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.BraCupSize)

        'Get Bust Radius
        udtMeas.BustRadius = 3.5 + (((udtMeas.ChestCir - udtMeas.UnderBust) * 0.125))

        'Front neck to waist
        udtMeas.Cf = udtMeas.Cb - 2

        'we need to draw the shoulder at least 1/4" below the bustline so the
        'shoulder will be Cb+1/4" noting the FSlope = BSlope
        'the shoulder line may slope down an 1/8 in the back and 1/8 in the front - design elements
        ' 05/07/1995 changed Slope to 3/8 inches to start shoulder slope to meet neck line
        udtMeas.BSlope = udtMeas.Cb + 0.5
        ' Cf is Cb - 2, and both slopes are Cb + 0.5, so Cb 16 gives 16.5 for each. Front width
        ' copies back width next, so front values set elsewhere are overwritten here.
        udtMeas.FSlope = udtMeas.BSlope
        '05/07/1995 make back and front shoulders equal
        udtMeas.FWidth = udtMeas.BWidth
        'get shoulder length
        udtMeas.ShLth = ((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2) - 0.625 'neck width
        ' Shoulder length is half of what is left of the width after taking off the neck diameter
        ' (circumference / π), minus 0.625. For example, FWidth 14 and NeckCir 14 give (14 -
        ' 4.456) / 2 - 0.625 ≈ 4.147 before RoundQtr. A narrow width or large neck makes it
        ' negative, and the value is kept as computed.
        udtMeas.ShLth = RoundQtr(udtMeas.ShLth)   'END SHOULDER LGTH CALCS

        'Width of Thigh
        gdThighCir = udtMeas.HipCir * 0.6
        ' Thigh circumference is 0.6 × HipCir (40 gives 24), and shoulder-to-wrist is 0.35 ×
        ' Height (64 gives 22.4).
        gdShWrist = udtMeas.Height * 0.35
        ' Wrist circumference and the front and back crotch values are fixed constants, not taken
        ' from the measurements.
        gdWristCir = 7
        'Front Crotch
        gdFCrotch = 0.25
        'Back Crotch
        gdBCrotch = 0.5

        'gdFSlope & gdBSlope is the top point in the slaper and referened off Bustline
        'shoulder height
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        ' Both slope globals are the measured slope plus the user's ShoulderHeight, so a
        ' ShoulderHeight of 0 leaves them equal to udtMeas.FSlope and BSlope.
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        ' Half of chest plus ease, e.g. ChestCir 36 and ChestEase 4 give 20. The sloper width
        ' starts from the same value, and both redraw routines recompute the pair the same way
        ' before drawing.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2 'Bust Point
        gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2

        'GET WILDCUT ANGLE
        GetWildCut()

        'get Tummy Adjustment
        GetTummyAdjustment()

    End Sub

    ''' <summary>
    ''' Redraws the current garment component and refreshes its form. Steps: reset the arm-drop and
    ''' body-side globals, recompute width and design ease, name an unnamed style, draw by type and
    ''' component, clear the one-pass zoom flags, redraw the view, run the per-type Get...Drawing
    ''' step, then rebuild and load the summary page and (except for accessories) the dimensions
    ''' page. An exception goes to GeneralError, and the remaining steps are skipped.
    ''' </summary>
    Friend Sub UpdateStyle()

        ' CalcArmhole writes this flag after each drawing, and the arm-drop loops below keep
        ' raising Armdrop and redrawing while it stays True.
        Dim bValue As Boolean

        Try
            ' Zeroing gdBicepArmDrop makes each update start its armhole search at the user's
            ' ArmDropSetting, not at the drop reached by the previous update.
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            ' Both body-side counters are zeroed before any drawing call runs in this update.
            giFBodySide = 0
            giBBodySide = 0
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2 'Bust Point
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2

            ' Only ease above 3 counts, at one eighth of the excess. ChestEase 5 gives (5 - 3) / 8
            ' = 0.25, and 3 or less gives 0.
            If udtSetting.ChestEase > 3 Then
                gdDesignEase = (udtSetting.ChestEase - 3) / 8
            Else
                gdDesignEase = 0
            End If

            ' A default name is built only when no saved style is loading and the name is still
            ' empty, so a named style keeps its name. Pants and skirts use the lower style text,
            ' and every other type uses the upper. For example, UStyle Classic becomes Classic_
            ' followed by the GetGarmentTypeForStyleName result.
            If Not gbLoadStyle And udtStyle.StyleName = "" Then
                Select Case giGarmentType
                    Case gtPants, gtSkirt
                        udtStyle.StyleName = udtStyleText.LStyle & "_" & GetGarmentTypeForStyleName()
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle & "_" & GetGarmentTypeForStyleName()
                End Select
            End If

            Select Case giGarmentType

                Case gtSloper 'sloper

                    ' The module-level browser references are pointed at this garment form's
                    ' controls, so the HTML loading at the end of the method reaches the visible
                    ' form.
                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions

                    Select Case udtStyleText.UStyle

                        Case "Fitting Top"

                            ' The search starts at the user setting, because gdBicepArmDrop was
                            ' zeroed above.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawSlopers()

                            Call CalcArmhole(bValue)

                            ' Each pass adds 1/8 and redraws. The cap is checked before the step,
                            ' so starting from 3.5 the last drawing is made at 4.125, and then the
                            ' loop stops whatever CalcArmhole reports. gdBicepArmDrop holds the
                            ' whole drop reached, not just the added part.
                            Do While bValue = True
                                If udtSetting.Armdrop > 4 Then Exit Do
                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                Call CalcArmhole(bValue)
                            Loop

                            ' Fitting the view to the whole drawing is skipped while either the
                            ' armhole or the neck flag is set, so the current view is kept.
                            If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()

                            ' The box shows the user's setting, not the drop the loop reached. It
                            ' is scaled by udtGlobal.dUnits and rounded to RoundUnits digits, e.g.
                            ' 1.5 × 2.54 at 1 digit shows 3.8.
                            cmbArmhole.Text = (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString

                        ' The pants and skirt fittings draw once, with no armhole search. The
                        ' pants view is fitted only when the crotch tool flag is off; the skirt
                        ' view is always fitted.
                        Case "Fitting Pants"

                            DrawSlopers()

                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                        Case "Fitting Skirt"

                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()

                    End Select

                Case gtTop 'blouse

                    webSummary = frmBlouses.webSummary
                    webDimensions = frmBlouses.webDimensions

                    ' Per the case labels, 1 is the bodice, 2 the collar, 3 the sleeve and 4 the
                    ' pocket. Any other value draws nothing for blouses, but the fit below still
                    ' runs.
                    Select Case giComponentFlag

                        Case 1 'bodice

                            ' Same arm-drop search as the fitting top, with DrawBlouse redrawing
                            ' the bodice at each step.
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()

                            Select Case udtStyle.SleeveStyle
                                ' Only these sleeve styles run the search. The empty cases below,
                                ' like any unlisted value, keep the single drawing at the starting
                                ' drop. This list differs from UpdateDesignerPatterns: there 3,
                                ' 17, 22 and 23 also search, while 41 searches only here.
                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41

                                    CalcArmhole(bValue)
                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29

                            End Select

                        ' DrawSleeve runs only after the bodice is drawn and any armhole search
                        ' for this pass has finished.
                        Case 3 'sleeve

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()
                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41

                                    CalcArmhole(bValue)
                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29

                            End Select

                            DrawSleeve()

                            ' The cap-ease label shows gdCapDiff to one decimal and is left
                            ' unchanged in full-screen mode.
                            If gbFullScreenFlag = False Then lblCapEase.Text = (Math.Round(gdCapDiff, 1)).ToString

                        Case 2 'collar

                            ' For Raglan styles the bodice and sleeve are redrawn before the
                            ' collar; other styles call only DrawCollar.
                            If udtStyleText.UStyle = "Raglan" Then

                                DrawBlouse()
                                DrawSleeve()

                            End If
                            DrawCollar()

                        Case 4   'pocket

                            DrawPocket()

                    End Select

                    ' Runs after every blouse component, so collar and pocket updates are fitted
                    ' too unless the armhole or neck flag is set.
                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()

                    cmbArmhole.Text = (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString

                Case gtDress 'dress

                    webSummary = frmDresses.webSummary
                    webDimensions = frmDresses.webDimensions

                    ' Dresses follow the blouse cases with DrawDressBodice, and add component 5,
                    ' the skirt.
                    Select Case giComponentFlag

                        Case 1 'bodice

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()

                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29

                            End Select

                        Case 3 'sleeve

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()    'draw bodice

                            Select Case udtStyle.SleeveStyle
                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41
                                    CalcArmhole(bValue)
                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29
                            End Select
                            DrawSleeve()

                            If gbFullScreenFlag = False Then lblCapEase.Text = (Math.Round(gdCapDiff, 1)).ToString

                        Case 2   'collar

                            If udtStyleText.UStyle = "Raglan" Then
                                DrawDressBodice()
                                DrawSleeve()
                            End If
                            DrawCollar()

                        Case 4   'pocket

                            DrawPocket()

                        ' The dress skirt is drawn once, with no arm-drop search.
                        Case 5

                            DrawDressSkirt()

                    End Select

                    If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()

                    cmbArmhole.Text = (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString

                Case gtJumpsuit   'jumpsuit

                    webSummary = frmJumpsuits.webSummary
                    webDimensions = frmJumpsuits.webDimensions

                    ' Unlike blouses and dresses, jumpsuits fit the view inside each component
                    ' case rather than once after the Select.
                    Select Case giComponentFlag

                        Case 1   'bodice

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()

                            Select Case udtStyle.SleeveStyle

                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41

                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29

                            End Select

                            ' Only the bodice fit honours the armhole and neck flags; the sleeve,
                            ' collar and pocket cases fit unconditionally.
                            If gbArmholeFlag = False And gbNeckFlag = False Then gActiveCAD.ZoomAllTool()

                        Case 3 'sleeve

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()    'draw bodice
                            Select Case udtStyle.SleeveStyle

                                Case 2, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 18, 19, 26, 30, 31, 32, 33, 34, 41
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bValue)
                                    Loop

                                Case 3

                                Case 8

                                Case 12

                                Case 13

                                Case 17

                                Case 20

                                Case 21

                                Case 22

                                Case 23

                                Case 24

                                Case 25

                                Case 27

                                Case 28

                                Case 29

                            End Select
                            DrawSleeve()

                            If gbFullScreenFlag = False Then lblCapEase.Text = (Math.Round(gdCapDiff, 1)).ToString
                            gActiveCAD.ZoomAllTool()

                        Case 2   'collar

                            If udtStyleText.UStyle = "Raglan" Then

                                DrawJumpsuit()
                                DrawSleeve()

                            End If

                            DrawCollar()
                            gActiveCAD.ZoomAllTool()

                        Case 4   'pocket
                            DrawPocket()
                            gActiveCAD.ZoomAllTool()

                        ' Component 5 redraws the whole jumpsuit, and the view is kept while the
                        ' crotch tool flag is set.
                        Case 5
                            DrawJumpsuit()

                            If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                    End Select

                    cmbArmhole.Text = (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString

                Case gtPants   'pants

                    webSummary = frmPants.webSummary
                    webDimensions = frmPants.webDimensions

                    ' Pants draw only for component 5 or the pocket. Any other value draws
                    ' nothing, but the view is still fitted unless the crotch tool flag is set.
                    Select Case giComponentFlag
                        Case 5
                            DrawPants()
                        Case 4   'pocket
                            DrawPocket()

                    End Select

                    If gbCrotchToolFlag = False Then gActiveCAD.ZoomAllTool()

                Case gtSkirt   'skirt

                    webSummary = frmSkirts.webSummary
                    webDimensions = frmSkirts.webDimensions

                    ' Only component 5 and the pocket draw for skirts here, and the view is fitted
                    ' whatever the component.
                    Select Case giComponentFlag
                        Case 5

                            DrawSkirt()

                        Case 4   'pocket

                            DrawPocket()

                    End Select
                    gActiveCAD.ZoomAllTool()

                Case gtAccessories   'accessories

                    ' Accessories set no dimensions browser; webDimensions keeps its earlier value
                    ' but is not loaded, because the dimensions step is skipped below.
                    webSummary = frmAccessories.webSummary
                    Select Case giComponentFlag
                        Case 4 'pockets

                            ' Pockets are drawn on CAD3. Afterwards the active control goes back
                            ' to CAD1 and the component resets to 1, so the next update draws the
                            ' accessory itself and the fit after this Select applies to CAD1.
                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()

                            giComponentFlag = 1
                            gActiveCAD = CAD1

                        Case Else
                            DrawAccessories()

                    End Select

                    gActiveCAD.ZoomAllTool()

            End Select

            ' These flags last for one update. They suppress fitting in this pass and are cleared
            ' here, so the next update fits again. gbNeckFlag is not cleared in this method.
            gbCrotchToolFlag = False
            gbArmholeFlag = False

            ' The view is redrawn once, after all drawing and fitting and before the per-type
            ' Get...Drawing step.
            gActiveCAD.RedrawTool()

            Select Case giGarmentType
                Case gtAccessories 'Accessories
                    GetAccessoriesDrawing()
                Case gtSloper 'Slopers
                    GetSloperDrawing()
                Case gtTop 'Blouses
                    GetBlouseDrawing()
                Case gtDress 'Dresses
                    GetDressDrawing()
                Case gtJumpsuit 'Jumpsuits
                    GetJumpsuitDrawing()
                Case gtPants 'Pants
                    GetPantsDrawing()
                Case gtSkirt 'Skirts
                    GetSkirtDrawing()
            End Select

            ' The summary page is rebuilt by HTMLDesignSettings and then loaded. If the file is
            ' missing or the form has no summary browser, the browser is left as it was.
            Dim sNavigateURL As String = gsSystemPath & "\Contents\HTML\Summary.htm"

            HTMLDesignSettings() 'create style settings HTML page

            If IO.File.Exists(sNavigateURL) Then
                If webSummary IsNot Nothing Then
                    webSummary.Navigate(sNavigateURL)
                End If
            End If

            ' Accessories jump to Line10 at the end of the Try, skipping the dimensions page.
            If giGarmentType = gtAccessories Then GoTo Line10
            sNavigateURL = gsSystemPath & "\Contents\HTML\Dimensions.htm"

            ' The dimensions page is rebuilt and loaded into webDimensions under the same two
            ' checks as the summary.
            GarmentMeasurementsHTML() 'create pattern dimensions

            If IO.File.Exists(sNavigateURL) Then
                If webDimensions IsNot Nothing Then
                    webDimensions.Navigate(sNavigateURL)
                End If
            End If

            ' Returning here and reaching Line10 both end the method; the label is only the GoTo
            ' target for accessories.
            Exit Sub

Line10:

        Catch ex As Exception
            ' The method name is taken by reflection, so the report stays correct if the method is
            ' renamed.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Redraws the current component like UpdateStyle, but does not name the style, build or load
    ''' the HTML pages, set the cap-ease label or the arm-drop box, or clear the armhole and crotch
    ''' flags. It ends with an unconditional fit and redraw of the active CAD control, so those
    ''' flags do not keep the view unfitted here.
    ''' </summary>
    Friend Sub UpdateDesignerPatterns()

        Dim bValue As Boolean = False
        Dim sNavigateURL As String = gsSystemPath & "\Contents\HTML\Summary.htm"

        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            giFBodySide = 0   '5/8/97 always init this before creating FBodySide and BBodySide
            giBBodySide = 0   '5/8/97 always init this before creating FBodySide and BBodySide
            gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2 'Bust Point
            gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2

            If udtSetting.ChestEase > 3 Then
                gdDesignEase = (udtSetting.ChestEase - 3) / 8
            Else
                gdDesignEase = 0
            End If

            Select Case giGarmentType

                Case gtSloper 'Slopers

                    Select Case udtStyleText.UStyle

                        ' Fitting Pants is drawn once with no fit in this case; the fit at the end
                        ' of the method covers it.
                        Case "Fitting Pants"

                            DrawSlopers()

                        Case "Fitting Skirt"

                            DrawSlopers()
                            gActiveCAD.ZoomAllTool()

                        ' Every sloper name other than the pants and skirt fittings, including
                        ' Fitting Top and any unknown name, takes the armhole search. The cap is
                        ' checked before each 1/8 step, as in UpdateStyle.
                        Case Else

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawSlopers()
                            CalcArmhole(bValue)
                            Do While bValue = True
                                If udtSetting.Armdrop > 4 Then Exit Do
                                udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                gdBicepArmDrop = udtSetting.Armdrop
                                DrawSlopers()
                                CalcArmhole(bValue)
                            Loop

                    End Select

                Case gtTop 'Blouses

                    Select Case giComponentFlag
                        Case 1 'bodice
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse()

                            Select Case udtStyle.SleeveStyle
                                ' This list also searches for sleeve styles 3, 17, 22, 23, 47 and
                                ' 100. Style 41 is only among the empty cases here, so it keeps
                                ' the single drawing.
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select

                        Case 3 'sleeve
                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawBlouse() 'always draw bodice

                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawBlouse()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select

                            ' The sleeve is drawn after the bodice and after any armhole search
                            ' has settled the arm drop for this pass.
                            DrawSleeve()

                        Case 2 'collar

                            If udtStyleText.UStyle = "Raglan" Then
                                DrawBlouse()
                                DrawSleeve()

                            End If

                            DrawCollar()

                        Case 4 'pockets

                            DrawPocket()

                    End Select

                Case gtDress 'Dresses
                    Select Case giComponentFlag
                        Case 1 'bodice

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()

                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select

                        Case 3 'sleeve

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawDressBodice()    'always draw bodice
                            Select Case udtStyle.SleeveStyle
                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100
                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawDressBodice()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select
                            DrawSleeve()

                        Case 2 'collar

                            If udtStyleText.UStyle = "Raglan" Then

                                DrawDressBodice()
                                DrawSleeve()

                            End If

                            DrawCollar()

                        Case 4 'pockets

                            DrawPocket()

                        Case 5 'skirt

                            DrawDressSkirt()

                    End Select

                Case gtJumpsuit 'Jumpsuits

                    Select Case giComponentFlag

                        Case 1 'bodice

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()

                            Select Case udtStyle.SleeveStyle

                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100

                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select

                        Case 3 'sleeve

                            udtSetting.Armdrop = gdBicepArmDrop + udtSetting.ArmDropSetting
                            DrawJumpsuit()    'draw bodice
                            Select Case udtStyle.SleeveStyle

                                Case 2, 3, 4, 5, 6, 7, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 26, 30, 31, 32, 33, 34, 47, 100

                                    CalcArmhole(bValue)

                                    Do While bValue = True
                                        If udtSetting.Armdrop > 4 Then Exit Do
                                        udtSetting.Armdrop = udtSetting.Armdrop + 0.125
                                        gdBicepArmDrop = udtSetting.Armdrop
                                        DrawJumpsuit()
                                        CalcArmhole(bValue)
                                    Loop
                                Case 8
                                Case 12
                                Case 13
                                Case 20
                                Case 21
                                Case 24
                                Case 25
                                Case 27
                                Case 28
                                Case 29
                                Case 35
                                Case 36
                                Case 37
                                Case 38
                                Case 39
                                Case 40
                                Case 41
                                Case 42
                                Case 43
                                Case 44
                                Case 45
                                Case 46
                            End Select
                            DrawSleeve()

                        Case 2 'collar

                            If udtStyleText.UStyle = "Raglan" Then

                                DrawJumpsuit()
                                DrawSleeve()

                            End If

                            DrawCollar()
                            ' Jumpsuit collar and pocket are fitted here and again at the end of
                            ' the method.
                            gActiveCAD.ZoomAllTool()

                        Case 4 'pockets

                            DrawPocket()
                            gActiveCAD.ZoomAllTool()

                        ' Component 5 redraws the full jumpsuit with no crotch-flag check, because
                        ' the final fit runs regardless.
                        Case 5 'crotch tool

                            DrawJumpsuit()

                    End Select

                Case gtPants  '   Pants

                    ' As in UpdateStyle, only component 5 and the pocket draw for pants; other
                    ' values leave the drawing as it is.
                    Select Case giComponentFlag
                        Case 5
                            DrawPants()
                        Case 4 'pocket
                            DrawPocket()
                    End Select

                Case gtSkirt  '   Skirts

                    ' Unlike UpdateStyle, every skirt component other than the pocket draws the
                    ' skirt.
                    Select Case giComponentFlag
                        Case 4 'pocket
                            DrawPocket()
                        Case Else
                            DrawSkirt()
                    End Select
                    gActiveCAD.ZoomAllTool()

                Case gtAccessories  '   Accessories

                    Select Case giComponentFlag
                        Case 4 'pockets

                            gActiveCAD = CAD3
                            DrawPocket()
                            CAD3.ZoomAllTool()

                            ' Resetting to 1 and restoring CAD1 means the next redraw draws the
                            ' accessory, and the final fit below targets CAD1, not CAD3.
                            giComponentFlag = 1

                            gActiveCAD = CAD1

                        Case Else   'belts,  gardener's apron, plastic bag
                            DrawAccessories()

                    End Select

            End Select

            ' This fit runs for every garment type, after any fits inside the cases, followed by
            ' one redraw.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Counts the layers numbered 0 to 200 (201 in all) on the print form's CAD control that hold
    ''' data, so layers above 200 are never counted and an empty drawing gives 0. It first selects
    ''' everything, explodes it and unloads unused symbol definitions, so calling it changes
    ''' frmPrint.CADAll as a side effect.
    ''' </summary>
    Friend Function GetPatternCount() As Integer

        Dim bSelect As Boolean = False
        Dim lLayoutNumber As Integer = 0
        Dim lPatternCount As Integer = 0

        Dim CADEngine As CADEngine.NET.CADControl = frmPrint.CADAll 'declare to global

        CADEngine.SelectAll()
        CADEngine.ExplodeTool()
        CADEngine.UnloadUnusedSymbolDefinitions()
        ' Deselecting leaves no selection for the caller. The returned value is overwritten in the
        ' loop and not read.
        bSelect = CADEngine.DeSelectAll()

        For lLayoutNumber = 0 To 200
            bSelect = CADEngine.GetLayerHasData(lLayoutNumber)
            If bSelect = True Then
                lPatternCount = lPatternCount + 1
            End If
        Next

        Return lPatternCount

    End Function

    ''' <summary>
    ''' Explodes everything on the print form's CAD control, unloads unused symbols and purges
    ''' erased items. It then walks every entity and, for each text entity whose text lacks
    ''' Pattern:, takes the part after its last colon and adds one to gnBlockCount. The count is
    ''' never reset here, so it adds to whatever earlier calls left. CreateBlocks then runs with the
    ''' same control; an exception anywhere goes to GeneralError and skips CreateBlocks.
    ''' </summary>
    Friend Sub GetPatternNames()

        'needs to happen after accudraw arrange when most function are complete
        'from create aadxf - find all layouts containing patterns and create symbols    
        'add title block 

        Dim bSelect As Boolean
        Dim lNextObject As Integer = 0
        Dim lEntityType As Long
        Dim sLayoutName As String = ""
        Dim sPatternName As String = ""
        Dim sPath As String = ""

        Dim CADEngine As CADEngine.NET.CADControl = frmPrint.CADAll 'declare to global

        Try
            'get selection set of just ploted objects
            CADEngine.SelectAll()

            CADEngine.ExplodeTool()
            CADEngine.UnloadUnusedSymbolDefinitions()

            CADEngine.PurgeErased()

            ' The selection is rebuilt after exploding and purging, so the walk covers the
            ' entities as they now stand.
            bSelect = CADEngine.SelectAll()

            'iterate through selection n delete query, symbol call, layers when found
            bSelect = CADEngine.FirstSelected(lNextObject)

            ' The walk continues while FirstSelected or NextSelected returns True, using the
            ' entity handle each leaves in lNextObject.
            Do While bSelect = True

                lEntityType = CADEngine.GetKind(lNextObject)

                If lEntityType = 7 Then ' text

                    sLayoutName = CADEngine.GetTextString(lNextObject)

                    'get each pattern name n place in respective layer
                    If InStr(sLayoutName, "Pattern:", CompareMethod.Text) = 0 Then  'if commenttext not found

                        Dim sReversed As String = StrReverse(sLayoutName)
                        ' Takes the text after the last colon and drops the one character right
                        ' after that colon. For "Size: M" the reversed text is "M :eziS", the
                        ' colon is at position 3, and Left keeps 1 character, giving "M". If there
                        ' is no colon, or the colon is the last character, the length passed to
                        ' Left is held at 0, so the name is empty.
                        Dim sTrimmed As String = Left(sReversed, Math.Max(0, InStr(1, sReversed, ":", CompareMethod.Binary) - 2))
                        sPatternName = StrReverse(sTrimmed)
                        gnBlockCount = gnBlockCount + 1
                        ' The text is cleared so the next entity starts from an empty string.
                        sLayoutName = ""

                    End If
                End If
                bSelect = CADEngine.NextSelected(lNextObject)
            Loop

            CreateBlocks(CADEngine)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets both the default and the current tummy adjustment to half the amount by which the waist
    ''' exceeds the chest, e.g. WaistCir 38 and ChestCir 34 give 2. An equal or smaller waist gives
    ''' 0. Because udtSetting is written too, each call from DrawWomen replaces any slider value
    ''' already chosen.
    ''' </summary>
    Friend Sub GetTummyAdjustment()

        If udtMeas.WaistCir > udtMeas.ChestCir Then
            'try to compensate for extra 
            udtDefault.TummyAdj = (udtMeas.WaistCir - udtMeas.ChestCir) / 2
            'sets the tummy adjust sliders setting
            udtSetting.TummyAdj = udtDefault.TummyAdj
        Else
            udtDefault.TummyAdj = 0
            udtSetting.TummyAdj = udtDefault.TummyAdj
        End If

    End Sub

    ''' <summary>
    ''' Picks gdWildCutAngle from HipCir in bands of 5. Below 35 gives 4; the bands starting at 35,
    ''' 40 and 45 give 5, 6 and 7; 50 or more gives 8.25. For example, HipCir 42 falls in 40 to
    ''' under 45 and gives 6. The bands meet without gaps, so any ordinary number sets the angle.
    ''' </summary>
    Friend Sub GetWildCut()
        'called by DrawWomen and DrawMen

        'In high-tension fabrications (raised fabrications, cords + some tissues) the wild-cut angle can influence the quality of the piece.
        'You know, the "tilt" in the long thread of raised fabrics (tricot, fleece cordobès, imperial satin, peau de poule, etc.), the direction of
        ' the small waves in fabric fringes (lumberjack, viennese, flannel, etc.) the height of this small waves in flannel, the angle of the wild
        ' weft in parallel raids cloths (satin damask, croisé), etc. And to know how much, perhaps the best way is to compare the 2 angles: living
        'duplicate. In fact, in most cases, in natural products, the angle of the wild weft is the "zero degree", or "zero spin" default angle for
        'parallel lines in special bands and ribs.
        'FROM the Threads after following forums on line
        'http://www.fr.threads-fashion.com/conceptique-academie/17/angle-de-lisiere-motif-a-rep3750.html

        If udtMeas.HipCir < 35 Then
            gdWildCutAngle = 4
        ElseIf udtMeas.HipCir >= 35 And udtMeas.HipCir < 40 Then
            gdWildCutAngle = 5
        ElseIf udtMeas.HipCir >= 40 And udtMeas.HipCir < 45 Then
            gdWildCutAngle = 6
        ElseIf udtMeas.HipCir >= 45 And udtMeas.HipCir < 50 Then
            gdWildCutAngle = 7
        ElseIf udtMeas.HipCir >= 50 Then
            gdWildCutAngle = 8.25
        End If

    End Sub

    ''' <summary>
    ''' Returns True for every garment type other than tops, dresses and jumpsuits, and for those
    ''' types whenever the style is not one of the eight listed. For a listed style it returns True
    ''' only if SleeveStyle is 1 or more or ShoulderLength is negative. Otherwise nothing is
    ''' assigned and the function returns the default False. For example, Classic with SleeveStyle 0
    ''' and ShoulderLength 0.5 gives False; with ShoulderLength -0.25 it gives True.
    ''' </summary>
    Friend Function CheckForSleeve() As Boolean

        Select Case giGarmentType

            Case gtTop, gtDress, gtJumpsuit   'if blouse, dress or jumpsuit

                Select Case udtStyleText.UStyle
                    Case "Classic", "Tee Shirt", "Ballerina", "Criss Cross", "Scarf Wrap", "Deco", "Puzzle", "Peplum" 'centeredfront labels

                        If udtStyle.SleeveStyle >= 1 Then
                            CheckForSleeve = True
                            Exit Function
                        Else
                            If udtSetting.ShoulderLength < 0 Then
                                CheckForSleeve = True
                                Exit Function
                            End If
                        End If

                    Case Else

                        CheckForSleeve = True
                        Exit Function

                End Select

            Case Else

                CheckForSleeve = True
                Exit Function

        End Select

    End Function

End Module
