' Draws the left front center edge of a skirt, pants or dress skirt pattern into the active CAD
' drawing: the center-front line, any closure extension or wrap overlap, a box pleat, the hem
' edge, and the seam or hem allowance corners. It first works out shared sizes from the style and
' setting records: hem allowance, waistband height, and front and back extensions. It then moves
' the CF hem point, picks a drawing branch by the lower closure code, and finally hands
' non-straight wraps to SkirtFrontFacing. It reads and writes module-level state (HemAllowance,
' FExtension, BExtension, the hemline extension fields, FSideHem, the dpP0 to dpP2 scratch points
' and udtStyle.LClosure), so these values stay set after it returns. The x values grow away from
' center front, and y falls toward the hem, since allowances below the hem are drawn at CfHem.y
' minus a depth.
Imports ElraDor.modStructures
Partial Module modSkirtStylesNEW
    ''' <summary>
    ''' Both points are ByRef, so the caller gets them back changed: CfHem has x reset to 0 and y
    ''' lowered, and CfWaistPt.y can be raised for wraps.
    ''' </summary>
    Friend Sub NEWSkirtFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)
        ' CfCount serves only as the counter of the ten-step scallop loop.
        Dim CfCount As Integer = 0
        Dim WhichPleat As Integer = 0
        ' BButtonExt is the extra allowance added beyond half the button width when the button
        ' extensions are sized.
        Dim BButtonExt As Double = 0
        ' WaistbandWidthIfAny is how far the top of a CF box pleat rises above the waist. It stays
        ' 0 for dresses and for unlisted waist codes.
        Dim WaistbandWidthIfAny As Double = 0
        Try
            'Determine if buttons wider than 3/4" need more allowance above CF3" for passementerie closings.
            If udtSetting.ButtonWidth < 0.75 Then BButtonExt = 0.25
            If udtSetting.ButtonWidth >= 0.75 Then BButtonExt = 0.5
            'Set default Waist strap width.
            If udtStyleText.LStyle = "Wrap" Then udtStyle.LClosure = 4
            'Hem Allowances
            If udtStyleText.TrainStyle = "Cut On" Then
                HemAllowance = udtSetting.SeamAll
            Else
                ' Only hem shape 1 without a hemline treatment gets the full HemWidth. Within
                ' that, a Scarf Hem gets HemWidth only when FlareDepth is non-zero, so a flat
                ' Scarf Hem falls back to SeamAll like every other shape.
                Select Case udtStyle.HemShape
                    Case 1
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Scarf Hem"
                                    If udtSetting.FlareDepth = 0 Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        HemAllowance = udtSetting.HemWidth
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.HemWidth
                            End Select
                        End If
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
            End If

            'ORIENTATION/ WAISTLINE.
            Select Case udtStyle.LWaist
                Case 1
                    WaistbandWidthIfAny = udtSetting.WaistbandWidth * 2.0#
                Case 3
                    WaistbandWidthIfAny = udtSetting.WaistbandWidth + 0.5
                Case 5
                    WaistbandWidthIfAny = udtSetting.WaistbandWidth
                Case Else
                    WaistbandWidthIfAny = 0
            End Select 'Select Case UDTCADStyle.LWaist

            'FRONT SKIRT LAYOUT
            Select Case giGarmentType
                Case gtDress
                    ' Dresses never raise the box pleat top above the waist, whatever the waist
                    ' code.
                    WaistbandWidthIfAny = 0
                    ' The lower closure follows the upper closure, except that codes 10 and 11
                    ' both become 1.
                    Select Case udtStyle.UClosure
                        Case 10, 11
                            udtStyle.LClosure = 1
                        Case Else
                            udtStyle.LClosure = udtStyle.UClosure
                    End Select
                    Select Case udtStyleText.LStyle
                        Case "Wrap"
                            ' Example with FDartPosition 3: Diagonal, Rounded, Scalloped and
                            ' Curved give 3, Petal gives 6, and any other shape, such as Straight,
                            ' gives 3 * 2 + 2 = 8.
                            Select Case udtStyleText.SkirtWrapShape
                                Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                    FExtension = udtSetting.FDartPosition
                                Case "Petal"
                                    ' GetHip fills FHip. The petal arc drawn later ends at
                                    ' FSideHem, which is the point FHip to the left of CF at y 0.
                                    GetHip(FHip) 'Sets global angle variables.
                                    FSideHem.x = -FHip
                                    FSideHem.y = 0.0#
                                    FExtension = udtSetting.FDartPosition * 2
                                Case Else
                                    FExtension = udtSetting.FDartPosition * 2.0# + 2
                            End Select
                            BExtension = 0.0#
                            gdFHemlineExt = 0.0#
                            gdBHemlineExt = 0.0#
                        Case Else
                            ' Non-wrap dresses take both extensions from GetExtensions, and on
                            ' this path the two hemline extension fields are not reset.
                            GetExtensions(FExtension, BExtension)
                    End Select
                Case gtPants, gtSkirt
                    Select Case udtStyle.LClosure
                        Case 3
                            ' Example: with ButtonWidth 0.5, BButtonExt is 0.25, so FExtension =
                            ' ((0.25 + 0.25) * 2) + 2 = 3.0.
                            FExtension = (((udtSetting.ButtonWidth / 2.0#) + BButtonExt) * 2) + 2.0#
                            BExtension = 0.0#
                            ' The hemline extension gets the same formula as FExtension, so waist
                            ' and hem reach the same distance past CF.
                            gdFHemlineExt = ((udtSetting.ButtonWidth / 2.0#) + BButtonExt) * 2 + 2.0#
                            gdBHemlineExt = 0.0#
                        Case 4
                            ' This uses the same wrap sizing as dresses, so the wrap drawing below
                            ' sees the same FExtension for either garment type.
                            Select Case udtStyleText.SkirtWrapShape
                                Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                    FExtension = udtSetting.FDartPosition
                                Case "Petal"
                                    GetHip(FHip) 'Sets global angle variables.
                                    FSideHem.x = -FHip
                                    FSideHem.y = 0.0#
                                    FExtension = udtSetting.FDartPosition * 2
                                Case Else
                                    FExtension = udtSetting.FDartPosition * 2.0# + 2
                            End Select
                            BExtension = 0.0#
                            gdFHemlineExt = 0.0#
                            gdBHemlineExt = 0.0#
                        ' Codes 2, 9 and 14 have no overlap. Their drawing branch below draws only
                        ' the CF edge and its allowance.
                        Case 2, 9, 14
                            FExtension = 0.0#
                            BExtension = 0.0#
                            gdFHemlineExt = 0.0#
                            gdBHemlineExt = 0.0#
                        Case 5
                            ' Example: with ButtonWidth 1.0, BButtonExt is 0.5, so FExtension =
                            ' 0.5 + 0.5 = 1.0, half of what code 3 gives before adding its extra
                            ' 2.
                            FExtension = (udtSetting.ButtonWidth / 2.0#) + BButtonExt
                            BExtension = 0.0#
                            gdFHemlineExt = (udtSetting.ButtonWidth / 2.0#) + BButtonExt
                            gdBHemlineExt = 0.0#
                        ' Any other closure code starts with no extensions. The wrap sizing inside
                        ' repeats the case 4 rules for a Wrap style.
                        Case Else
                            FExtension = 0.0#
                            BExtension = 0.0#
                            gdFHemlineExt = 0.0#
                            gdBHemlineExt = 0.0#
                            'Wrap without waistband front facing.
                            If udtStyleText.LStyle = "Wrap" Then
                                Select Case udtStyleText.SkirtWrapShape
                                    Case "Diagonal", "Rounded", "Scalloped", "Curved"
                                        FExtension = udtSetting.FDartPosition
                                    Case "Petal"
                                        GetHip(FHip) 'Sets global angle variables.
                                        FSideHem.x = -FHip
                                        FSideHem.y = 0.0#
                                        FExtension = udtSetting.FDartPosition * 2
                                    Case Else
                                        FExtension = udtSetting.FDartPosition * 2.0# + 2
                                End Select 'Select Case UDTCADStyle.WrapBottom
                                BExtension = 0.0#
                                gdFHemlineExt = 0.0#
                                gdBHemlineExt = 0.0#
                            End If
                    End Select 'SELECT CASE UDTCADStyle.LClosure
            End Select 'Select Case giGarmentType

            ' The front layer and color are set before drawing, so every entity added below lands
            ' on the left front layer.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            'GENERAL LAYOUT- FRONT LEFT
            'Hem shape.
            Select Case udtStyle.HemShape
                ' Because CfHem is ByRef, the caller's point moves too. Example: with CfHem.y 0
                ' and CfExtension 1, the CF hem point becomes (0, -1). Hem shape 3 subtracts
                ' FrontHemDepth instead.
                Case 3
                    CfHem.x = 0
                    CfHem.y = CfHem.y - udtSetting.FrontHemDepth
                Case Else
                    CfHem.x = 0
                    CfHem.y = CfHem.y - udtSetting.CfExtension
            End Select 'Select Case UDTCADStyle.HemShape

            'FRONT SKIRT LAYOUT
            'Wrap front facing. It can be just a waistband less than 1 3/4 inches or any wrap more than 1 3/4 with a facing.
            If udtStyleText.LStyle = "Wrap" Then
                ' This re-forces closure 4 for every wrap, including dresses whose LClosure was
                ' just copied from UClosure, so every wrap takes the case 4 drawing branch below.
                udtStyle.LClosure = 4
                ' The wrap waist point is raised by RaiseWaist only when ULength is 3, and the
                ' caller's CfWaistPt changes with it.
                If udtStyle.ULength = 3 Then CfWaistPt.y = CfWaistPt.y + udtSetting.RaiseWaist
            End If

            'Draw front CF marking line and centerfront
            Select Case udtStyle.LClosure
                Case 0, 1, 6, 15, 16
                    'These blocks are drawn for GarmentType 1, CFBoxPleat Fisrt quad.
                    'Open and 1" Overlapp and buttons, also buttons under Patches.
                    If udtStyle.CFBoxPleat Then
                        ' The pleat's outer side sits PleatWidth from CF and runs from
                        ' WaistbandWidthIfAny above the waist down to the hem.
                        dpP0.x = udtSetting.PleatWidth
                        dpP0.y = CfWaistPt.y + WaistbandWidthIfAny
                        dpP1.x = udtSetting.PleatWidth
                        dpP1.y = CfHem.y
                        AddLineBP(dpP0, dpP1)
                        'Top of pleat
                        dpP0.x = 0.0#
                        dpP0.y = CfWaistPt.y + WaistbandWidthIfAny
                        dpP1.x = udtSetting.PleatWidth
                        dpP1.y = CfWaistPt.y + WaistbandWidthIfAny
                        AddLineBP(dpP0, dpP1)
                        'Center Front of pleat
                        dpP1.x = udtSetting.PleatWidth
                        dpP1.y = CfHem.y
                        ' With a hemline treatment the pleat bottom is a plain line; otherwise it
                        ' is drawn as a hemline.
                        If udtStyle.HemlineTreatment > 0 Then
                            AddLineBP(CfHem, dpP1)
                        Else
                            DrawHemline(CfHem, dpP1)
                        End If
                    End If

                    'CF.
                    If udtStyleText.LStyle = "Gored" Then
                        dpP0.x = 0
                        dpP0.y = CfWaistPt.y
                        DrawCF(dpP0, CfHem)
                        ' The mirror tag is attached only when there is no box pleat. glEHandle0
                        ' is filled by gActiveCAD.Last right after DrawCF, and SetMirrorLineXData
                        ' then marks that handle.
                        If udtStyle.CFBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If
                        dpP0.x = 0
                        dpP0.y = 2
                        ' The fold text is placed at (0, 2) on CF, rotated by gdRAngle.
                        DrawPlaceOnFoldText(dpP0, gdRAngle)
                    Else
                        dpP0.x = 0
                        dpP0.y = CfWaistPt.y
                        ' A Fish Tail hem, or a CF drop that differs from the side seam drop, gets
                        ' a plain CF line with no mirror tag and no fold text.
                        Select Case udtStyleText.HemShape
                            Case "Fish Tail"
                                AddLineBP(dpP0, CfHem)
                            Case Else
                                If udtSetting.CfDrop <> udtSetting.SsDrop Then
                                    AddLineBP(dpP0, CfHem)
                                Else
                                    DrawCF(dpP0, CfHem)
                                    If udtStyle.CFBoxPleat = False Then
                                        bReturnVal = gActiveCAD.Last(glEHandle0)
                                        SetMirrorLineXData(glEHandle0)
                                    End If
                                    dpP0.x = 0
                                    dpP0.y = 2
                                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                                End If
                        End Select 'Select Case UDTCADStyle.HemShape
                    End If 'If UDTCADStyle.LStyle = "Gored" Then

                    ' Allowance corners are drawn only when SeamAll is positive, so a zero seam
                    ' allowance leaves the edge without them.
                    If udtSetting.SeamAll > 0.0# Then
                        'Marking not on a fold
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtStyleText.LStyle = "Gored" Then
                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                    If udtStyle.CFBoxPleat = False Then
                                        dpP1.x = 0
                                        dpP1.y = CfWaistPt.y + udtSetting.SeamAll
                                        DrawCF(CfWaistPt, dpP1)
                                    End If
                                End If
                            Else 'NON GORED
                                If udtStyle.CFBoxPleat = False Then
                                    dpP1.x = CfWaistPt.x
                                    dpP1.y = CfWaistPt.y + udtSetting.SeamAll
                                    ' The waist mark is skipped for unequal drops, matching the
                                    ' plain CF line drawn above in that case, and also for V-Back
                                    ' hems.
                                    If (udtSetting.CfDrop = udtSetting.SsDrop) And udtStyleText.HemShape <> "V-Back" Then DrawCF(CfWaistPt, dpP1)
                                End If
                            End If   'If udtStyleText.LStyle = "Gored" Then
                        End If 'If udtStyleText.HemlineTreatment = "None" Then

                        'CF SEAM FOR CF BOX PLEAT
                        If udtStyle.CFBoxPleat Then
                            ' Example with PleatWidth 2, SeamAll 0.625 and HemAllowance 2: a
                            ' vertical line at x 2.625 drops 2 below the hem, then a horizontal
                            ' line joins CF to its lower end.
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.x = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP0.y = CfHem.y
                                dpP1.x = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP1.y = CfHem.y - HemAllowance
                                DrawCF(dpP0, dpP1)
                                dpP0.x = CfHem.x
                                dpP0.y = CfHem.y - HemAllowance
                                dpP1.x = udtSetting.PleatWidth + udtSetting.SeamAll
                                dpP1.y = CfHem.y - HemAllowance
                                DrawCF(dpP0, dpP1)
                            End If
                        Else 'If Not udtStyle.CFBoxPleat Then
                            'GRAINLINE:  CF Seam or CF/Hemline- For NON BOXPLEAT Cf Seams
                            If udtStyle.HemlineTreatment > 0 Then 'If hemlinetreatment is <> none
                                dpP1.x = CfHem.x
                                dpP1.y = CfHem.y - udtSetting.SeamAll
                                DrawHemline(CfHem, dpP1)
                            Else 'If Not UDTCADStyle.HemlineTreatment Then
                                ' Slopers get no hem allowance mark at CF.
                                If giGarmentType <> gtSloper Then
                                    If udtStyleText.LStyle = "Gored" Then
                                        dpP1.x = CfHem.x
                                        dpP1.y = CfHem.y - HemAllowance
                                        DrawCF(CfHem, dpP1)
                                    Else
                                        Select Case udtStyleText.HemShape
                                            ' V-Front, V-Side and Fish Tail hems take only SeamAll
                                            ' depth below the hem.
                                            Case "V-Front", "V-Side", "Fish Tail"
                                                dpP1.x = CfHem.x
                                                dpP1.y = CfHem.y - udtSetting.SeamAll
                                                DrawCF(CfHem, dpP1)
                                            Case Else
                                                ' With unequal drops (and not V-Center or V-Back),
                                                ' the hem allowance becomes a corner SeamAll right
                                                ' of CF and HemAllowance deep. With equal drops,
                                                ' only a vertical HemAllowance line is drawn down
                                                ' from CfHem.
                                                If ((udtSetting.CfDrop <> udtSetting.SsDrop) And udtStyleText.HemShape <> "V-Center") And udtStyleText.HemShape <> "V-Back" Then
                                                    dpP0.x = CfHem.x + udtSetting.SeamAll
                                                    dpP0.y = CfHem.y
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                    dpP0.x = CfHem.x
                                                    dpP0.y = CfHem.y - HemAllowance
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                Else
                                                    If ((udtSetting.CfDrop = udtSetting.SsDrop) And udtStyleText.HemShape <> "V-Center") And udtStyleText.HemShape <> "V-Back" And udtStyleText.HemShape <> "Shirred" Then
                                                        dpP1.x = CfHem.x
                                                        dpP1.y = CfHem.y - HemAllowance
                                                        DrawCF(CfHem, dpP1)
                                                    Else
                                                        dpP1.x = CfHem.x
                                                        dpP1.y = CfHem.y - udtSetting.SeamAll
                                                        DrawCF(CfHem, dpP1)
                                                    End If
                                                End If
                                        End Select 'Select Case udtStyleText.HemShape
                                    End If
                                End If
                            End If 'If UDTCADStyle.HemlineTreatment > 0 Then
                        End If 'If udtStyle.CFBoxPleat Then
                    End If 'If UDTCADStyle.SeamAll > 0 Then

                ' The wrap overlap is drawn as the CF line, the top edge out to FExtension, and
                ' then an outer edge whose shape follows SkirtWrapShape.
                Case 4 'ELSE NOT OPENNED OR OVERLAP AND category Is Not categDress Or Not Ballgown
                    dpP0.x = 0
                    dpP0.y = CfWaistPt.y
                    ' A Petal wrap draws CF only from the waist down half of KneeDepth, because
                    ' its outer arc runs off toward FSideHem instead of reaching the CF hem.
                    If udtStyleText.SkirtWrapShape = "Petal" Then
                        dpP1.x = CfHem.x
                        dpP1.y = CfWaistPt.y - udtSetting.KneeDepth / 2.0#
                        DrawCF(dpP0, dpP1)
                    Else
                        DrawCF(dpP0, CfHem)
                    End If
                    dpP0.x = 0
                    dpP0.y = CfWaistPt.y
                    'Wrap without waistband front facing.
                    dpP1.x = FExtension
                    dpP1.y = CfWaistPt.y
                    ' For LWaist 1 outside dresses, the extension top is drawn as a marking
                    ' instead of an added line.
                    Select Case udtStyle.LWaist
                        Case 1
                            If giGarmentType = gtDress Then
                                AddLineBP(dpP0, dpP1)
                            Else
                                DrawMarkings(dpP0, dpP1)
                            End If
                        Case Else
                            AddLineBP(dpP0, dpP1)
                    End Select 'Select Case UDTCADStyle.LWaist

                    Select Case udtStyleText.SkirtWrapShape
                        ' A Straight wrap draws the hem from CF out to FExtension, then the outer
                        ' edge back up to the waist. V-Front and V-Side hems use a plain line
                        ' there instead of a hemline.
                        Case "Straight"
                            dpP1.x = FExtension
                            dpP1.y = CfHem.y
                            If udtStyleText.HemShape = "V-Front" Or udtStyleText.HemShape = "V-Side" Then
                                AddLineBP(CfHem, dpP1)
                            Else
                                DrawHemline(CfHem, dpP1)
                            End If
                            dpP0.x = FExtension
                            dpP0.y = CfHem.y
                            dpP1.x = FExtension
                            dpP1.y = CfWaistPt.y
                            AddLineBP(dpP0, dpP1)
                        ' A Curved wrap is one arc from the top of the extension, through a point
                        ' 0.25 below it, ending at CF on the hem line.
                        Case "Curved"
                            dpP0.x = FExtension
                            dpP0.y = CfWaistPt.y
                            dpP1.x = FExtension
                            dpP1.y = CfWaistPt.y - 0.25
                            dpP2.x = 0.0#
                            dpP2.y = CfHem.y
                            AddArcBP(dpP0, dpP1, dpP2)
                        Case "Petal"
                            dpP0.x = FExtension
                            dpP0.y = CfWaistPt.y
                            dpP1.x = FExtension
                            dpP1.y = CfWaistPt.y - 0.25
                            ' A Petal wrap is one arc from the top of the extension, through a
                            ' point 0.25 below it, ending at FSideHem to the left of CF.
                            AddArcBP(dpP0, dpP1, FSideHem)
                        Case "Scalloped"
                            Dim SingleCurveLen As Double = 0.0#
                            dpP0.x = FExtension
                            dpP0.y = CfWaistPt.y
                            ' The waist height is split into ten equal scallops. Example:
                            ' CfWaistPt.y 25 gives 2.5 per scallop, each bulging 0.5 outward at
                            ' its middle, and after ten steps dpP0.y has walked from 25 down to 0.
                            SingleCurveLen = CfWaistPt.y / 10.0#
                            For CfCount = 1 To 10
                                dpP1.x = FExtension + 0.5
                                dpP1.y = dpP0.y - (SingleCurveLen / 2)
                                dpP2.x = FExtension
                                dpP2.y = dpP0.y - (SingleCurveLen)
                                AddArcBP(dpP0, dpP1, dpP2)
                                dpP0.y = dpP0.y - (SingleCurveLen)
                            Next 'CfCount
                            dpP0.x = FExtension
                            dpP0.y = CfHem.y
                            ' The hem is then closed with a straight line from CF out to the
                            ' extension at CfHem.y.
                            AddLineBP(CfHem, dpP0)
                        Case "Diagonal"
                            dpP0.x = FExtension
                            dpP0.y = CfWaistPt.y
                            dpP1.x = 0.0#
                            dpP1.y = CfHem.y
                            AddLineBP(dpP0, dpP1)
                        ' A Rounded wrap runs straight down to 3 above the hem, then arcs through
                        ' 2.75 above the hem to a hem point halfway across the extension, and a
                        ' line joins CF to that point. Example: with FExtension 3, the arc ends at
                        ' (1.5, CfHem.y).
                        Case "Rounded"
                            dpP0.x = FExtension
                            dpP0.y = CfWaistPt.y
                            dpP1.x = FExtension
                            dpP1.y = CfHem.y + 3.0#
                            AddLineBP(dpP0, dpP1)
                            dpP0.x = FExtension
                            dpP0.y = CfHem.y + 3.0#
                            dpP1.x = FExtension
                            dpP1.y = CfHem.y + 2.75
                            dpP2.x = FExtension / 2
                            dpP2.y = CfHem.y
                            AddArcBP(dpP0, dpP1, dpP2)
                            AddLineBP(CfHem, dpP2)
                    End Select  'Select Case UDTCADStyle.WrapBottom

                    ' For a Straight wrap skirt, a marking runs at twice FDartPosition, which is 2
                    ' inside the extension edge. Example: with FDartPosition 3, the edge is at 8
                    ' and the marking at 6.
                    If giGarmentType = gtSkirt Then
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight"
                                dpP0.x = udtSetting.FDartPosition * 2
                                dpP0.y = CfHem.y
                                dpP1.x = udtSetting.FDartPosition * 2
                                dpP1.y = CfWaistPt.y
                                DrawMarkings(dpP0, dpP1)
                        End Select 'Select Case udtStyleText.SkirtWrapShape
                    End If

                    ' With a hemline treatment, the allowance box uses CfHem.x (0 after the hem
                    ' step) and -SeamAll as its y values, so it spans from 0 down to -SeamAll and
                    ' reaches x FExtension + SeamAll.
                    If udtSetting.SeamAll > 0.0# Then
                        If udtStyle.HemlineTreatment > 0 Then
                            dpP0.x = FExtension + udtSetting.SeamAll
                            dpP0.y = CfHem.x
                            dpP1.x = FExtension + udtSetting.SeamAll
                            dpP1.y = -udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                            dpP0.x = CfHem.x
                            dpP0.y = -udtSetting.SeamAll
                            dpP1.x = FExtension + udtSetting.SeamAll
                            dpP1.y = -udtSetting.SeamAll
                            AddLineBP(dpP0, dpP1)
                        Else
                            ' Hem shapes 3 and 5 get no hem allowance corner, and among wrap
                            ' shapes only Straight gets one here.
                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                If udtStyleText.SkirtWrapShape = "Straight" Then 'Added Straight because of arc of petal looked off.
                                    dpP0.x = FExtension + udtSetting.SeamAll
                                    dpP0.y = CfHem.x
                                    dpP1.x = FExtension + udtSetting.SeamAll
                                    dpP1.y = CfHem.y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                    dpP0.x = CfHem.x
                                    dpP0.y = CfHem.y - HemAllowance
                                    dpP1.x = FExtension + udtSetting.SeamAll
                                    dpP1.y = CfHem.y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If
                            End If
                        End If
                    End If
                ' Button and overlap closures draw the CF line, the top of the extension, the hem
                ' across it and the outer edge, all spanning x 0 to FExtension.
                Case 3, 5, 12, 13
                    dpP0.x = 0
                    dpP0.y = CfWaistPt.y
                    DrawCF(dpP0, CfHem)

                    dpP0.x = 0
                    dpP0.y = CfWaistPt.y
                    dpP1.x = FExtension
                    dpP1.y = CfWaistPt.y
                    ' Gathered fronts with LWaist 1 draw the extension top as a CF marking unless
                    ' the closure is 3. Other styles with ULength 3 draw it only when HemlineSweep
                    ' is 2.
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            Select Case udtStyle.LWaist
                                Case 1
                                    Select Case udtStyle.LClosure
                                        Case 3
                                            AddLineBP(dpP0, dpP1)
                                        Case Else
                                            DrawCF(dpP0, dpP1)
                                    End Select
                                Case Else
                                    AddLineBP(dpP0, dpP1)
                            End Select 'Select Case UDTCADStyle.LWaist
                        Case Else
                            Select Case udtStyle.ULength
                                Case 3
                                    If udtStyle.HemlineSweep = 2 Then AddLineBP(dpP0, dpP1)
                                Case Else
                                    AddLineBP(dpP0, dpP1)
                            End Select 'Select Case UDTCADStyle.ULength
                    End Select

                    dpP1.x = FExtension
                    dpP1.y = CfHem.y
                    ' Hem shapes 3 and 5 get a plain line across the bottom of the extension; all
                    ' others get a hemline.
                    If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                        AddLineBP(CfHem, dpP1)
                    Else
                        DrawHemline(CfHem, dpP1)
                    End If
                    dpP0.x = FExtension
                    dpP0.y = CfHem.y
                    dpP1.x = FExtension
                    dpP1.y = CfWaistPt.y
                    AddLineBP(dpP0, dpP1)
                    'DART FOR PRINCES
                    If giGarmentType = gtSkirt Then
                        ' For code 3 on skirts, a CF mark runs at ButtonWidth / 2 + BButtonExt.
                        ' Example: with ButtonWidth 1.0, the mark is at 1.0 inside an extension
                        ' 4.0 wide.
                        If udtStyle.LClosure = 3 Then
                            dpP0.x = (udtSetting.ButtonWidth / 2.0#) + BButtonExt
                            dpP0.y = CfHem.y
                            dpP1.x = (udtSetting.ButtonWidth / 2.0#) + BButtonExt
                            dpP1.y = CfWaistPt.y
                            DrawCF(dpP0, dpP1)
                        End If 'If UDTCADStyle.LClosure = 3 Then
                    End If 'If giGarmentType = categSkirtBallgown Then

                    ' These are the same allowance rules as the wrap branch, but without its
                    ' Straight-only limit.
                    If udtSetting.SeamAll > 0.0# Then
                        If udtStyle.HemlineTreatment > 0 Then
                            dpP0.x = FExtension + udtSetting.SeamAll
                            dpP0.y = CfHem.x
                            dpP1.x = FExtension + udtSetting.SeamAll
                            dpP1.y = -udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                            dpP0.x = CfHem.x
                            dpP0.y = -udtSetting.SeamAll
                            dpP1.x = FExtension + udtSetting.SeamAll
                            dpP1.y = -udtSetting.SeamAll
                            AddLineBP(dpP0, dpP1)
                        Else
                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then 'If HemShape is not shirt
                                dpP0.x = FExtension + udtSetting.SeamAll
                                dpP0.y = CfHem.x
                                dpP1.x = FExtension + udtSetting.SeamAll
                                dpP1.y = CfHem.y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.x = CfHem.x
                                dpP0.y = CfHem.y - HemAllowance
                                dpP1.x = FExtension + udtSetting.SeamAll
                                dpP1.y = CfHem.y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                ' Codes 2, 9 and 14 have no extension, so only the CF edge and its allowance are
                ' drawn. Every path draws the CF line except a Gored front with HemlineSweep 2 and
                ' a gore count other than 1 or 2, which draws none.
                Case 2, 9, 14
                    'creates left side of the front skirt.
                    dpP0.x = 0
                    dpP0.y = CfWaistPt.y
                    Select Case giGarmentType
                        Case gtDress, gtSkirt
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    If udtStyle.HemlineSweep = 2 Then
                                        If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                            dpP0.x = 0
                                            dpP0.y = CfWaistPt.y
                                            AddLineBP(dpP0, CfHem)
                                        End If
                                    Else
                                        dpP0.x = 0
                                        dpP0.y = CfWaistPt.y
                                        AddLineBP(dpP0, CfHem)
                                    End If 'If udtStyle.HemlineSweep = 2 Then
                                Case Else
                                    dpP0.x = 0
                                    dpP0.y = CfWaistPt.y
                                    AddLineBP(dpP0, CfHem)
                            End Select 'Select Case udtStyleText.LStyle
                        Case Else
                            dpP0.x = 0
                            dpP0.y = CfWaistPt.y
                            AddLineBP(dpP0, CfHem)
                    End Select 'Select Case giGarmentType

                    ' With no treatment, the corner is SeamAll wide and HemAllowance deep; with a
                    ' treatment, it is SeamAll both ways.
                    If udtSetting.SeamAll > 0.0# Then 'and creates the seam allowance if any and not on a hemfold.
                        If udtStyleText.HemlineTreatment = "None" Then
                            Select Case giGarmentType
                                Case gtDress, gtSkirt
                                    Select Case udtStyleText.LStyle
                                        Case "Gored"
                                            If udtStyle.HemlineSweep = 2 Then
                                                ' One or two gores with sweep 2 draw the corner with
                                                ' DrawCF and DrawHemline instead of hemline seams,
                                                ' and hem shape is not checked.
                                                If udtStyle.NumGores = 1 Or udtStyle.NumGores = 2 Then
                                                    dpP0.x = CfHem.x + udtSetting.SeamAll
                                                    dpP0.y = CfHem.y
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawCF(dpP0, dpP1)
                                                    dpP0.x = CfHem.x
                                                    dpP0.y = CfHem.y - HemAllowance
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawHemline(dpP0, dpP1)
                                                End If
                                            Else
                                                ' On the other no-treatment paths, hem shapes 3 and
                                                ' 5 skip the corner.
                                                If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                                    dpP0.x = CfHem.x + udtSetting.SeamAll
                                                    dpP0.y = CfHem.y
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                    dpP0.x = CfHem.x
                                                    dpP0.y = CfHem.y - HemAllowance
                                                    dpP1.x = CfHem.x + udtSetting.SeamAll
                                                    dpP1.y = CfHem.y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                                End If
                                            End If 'If udtStyle.HemlineSweep = 2 Then
                                        Case Else
                                            If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                                dpP0.x = CfHem.x + udtSetting.SeamAll
                                                dpP0.y = CfHem.y
                                                dpP1.x = CfHem.x + udtSetting.SeamAll
                                                dpP1.y = CfHem.y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)
                                                dpP0.x = CfHem.x
                                                dpP0.y = CfHem.y - HemAllowance
                                                dpP1.x = CfHem.x + udtSetting.SeamAll
                                                dpP1.y = CfHem.y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)
                                            End If
                                    End Select 'Select Case udtStyleText.LStyle
                                Case Else
                                    If udtStyle.HemShape <> 3 And udtStyle.HemShape <> 5 Then
                                        dpP0.x = CfHem.x + udtSetting.SeamAll
                                        dpP0.y = CfHem.y
                                        dpP1.x = CfHem.x + udtSetting.SeamAll
                                        dpP1.y = CfHem.y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                        dpP0.x = CfHem.x
                                        dpP0.y = CfHem.y - HemAllowance
                                        dpP1.x = CfHem.x + udtSetting.SeamAll
                                        dpP1.y = CfHem.y - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                            End Select
                        Else 'If Not UDTCADStyle.HemlineTreatment Then
                            ' With a hemline treatment, the corner is SeamAll wide and deep
                            ' whatever the garment type or style.
                            dpP0.x = CfHem.x + udtSetting.SeamAll
                            dpP0.y = CfHem.y
                            dpP1.x = CfHem.x + udtSetting.SeamAll
                            dpP1.y = CfHem.y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.x = CfHem.x
                            dpP0.y = CfHem.y - udtSetting.SeamAll
                            dpP1.x = CfHem.x + udtSetting.SeamAll
                            dpP1.y = CfHem.y - udtSetting.SeamAll
                            DrawHemlineSeam(dpP0, dpP1)
                        End If 'treatment
                    End If 'If SeamAll then
            End Select 'closure

            ' Only wraps whose shape is not Straight get a separate facing from SkirtFrontFacing.
            ' FSideHem is passed as it stands, and this method sets it only for Petal shapes.
            Select Case giGarmentType
                Case gtDress
                    If udtStyleText.LStyle = "Wrap" And udtStyleText.SkirtWrapShape <> "Straight" Then
                        SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
                    End If
                Case gtSkirt
                    ' For skirts the test is the closure code, which every Wrap style has as 4
                    ' after the wrap step above.
                    If udtStyle.LClosure = 4 Then
                        If udtStyleText.SkirtWrapShape <> "Straight" Then
                            SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
                        End If
                    End If
            End Select 'Select Case giGarmentType

            ' The layer and color are set again after the facing call, so the front settings are
            ' the active ones on return.
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)
        Catch ex As Exception
            ' Errors are reported with this method's name and not rethrown. The caller then
            ' carries on with whatever was drawn and with any ByRef point changes already made.
            Dim sMsg As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMsg, ex)
        End Try
    End Sub
#Region "Skirt soft wrap, Front facing and Front hems"

#End Region

End Module
