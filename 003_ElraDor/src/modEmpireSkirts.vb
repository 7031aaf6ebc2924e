''' <summary>
''' Drafts the empire-waist skirt pattern pieces into the active CAD drawing, one pair of routines
''' per style: sheath, princess, gathered, eight-panel, flounced, yoked and scarf hem. Each front
''' routine follows the same path. It computes the side hip, side waist and hem points, then calls
''' EmpireFrontSeams to draw the center-front edge, closure extension, pleat and hem-allowance
''' guides. It then draws the waist and side edges, adds seams and a label, and ends by calling its
''' back routine, which repeats the pattern through EmpireBackSeams and moves the finished piece
''' with SeparatePieces. Coordinates put center front at X = 0 and center back at X = -gdBodyWidth,
''' with the hem below the waist at negative Y. The module-level points and lengths are shared
''' scratch state, and several back routines read values that their front routine left behind, so
''' each front routine must run before its back routine.
''' </summary>
Module modEmpireSkirts
    ''' <summary>
    ''' Receives the Boolean result of gActiveCAD.Last, which stores the handle of the entity just
    ''' drawn in glEHandle0 so that entity can be tagged as a mirror line.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Fin lengths come either from GetEmpireFinLength's outputs or from -udtSetting.FinLength.
    ''' Negative values put the hem below the waist line at Y = 0.
    ''' </summary>
    Private FrontFinLength, BackFinLength As Double
    ''' <summary>
    ''' The dart points are filled by GetFrontDartPoint and GetBackDartPoint. Only the lower points
    ''' are passed on to the princess skirt drawing.
    ''' </summary>
    Private FMidSideWaist, FUDartPoint, FLDartPoint As Point2d
    Private BUDartPoint, BLDartPoint As Point2d
    ''' <summary>
    ''' Copied from udtSetting.PleatWidth at the start of each seams routine. It offsets the
    ''' box-pleat line to positive X from center front, or further negative from center back.
    ''' </summary>
    Private dPleatWidth As Double
    ''' <summary>
    ''' EmpireFrontSeams and the back seams routines take ByRef parameters with the same names as
    ''' these fields. Callers pass the fields themselves, so the Y values those routines write into
    ''' the waist points land back in these fields.
    ''' </summary>
    Private FSideWaist, CfWaistPt, CbWaistPt, BSideHip, FSideHip As Point2d
    Private WaistRightDart, WaistLeftDart, dpP0, dpP1, dpP2 As Point2d
    Private FSideHem, CfHem, CbHem, BSideHem As Point2d
    ''' <summary>
    ''' The seams routines choose this from HemShape, HemlineTreatment, LStyle and TrainStyle. It
    ''' gives the depth of each hem-allowance guide, so any value a caller presets is replaced once
    ''' a seams routine runs.
    ''' </summary>
    Private HemAllowance As Double
    Private BSideWaist As Point2d
    ''' <summary>
    ''' GetHip and GetWaist refill these at the start of each style routine. Front values are
    ''' measured out from center front, and back values are measured in from the side toward center
    ''' back.
    ''' </summary>
    Private FHip, BHip, FWaist, BWaist As Double
    ''' <summary>
    ''' Scratch length, reused for the waist-to-hem span (scalloped wrap, flounce tiers) and for the
    ''' panel's waist width.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' The flounced routines place tier break points here with Locate. EmpirePanelSkirtFront
    ''' declares its own local P0, which hides this field inside that routine.
    ''' </summary>
    Private P0, P1, P2, P3, P4 As Point2d
    ''' <summary>
    ''' GetExtensions fills both values. The petal branch of EmpireFrontSeams replaces FExtension
    ''' with a value derived from the bust point and button width.
    ''' </summary>
    Private FExtension, BExtension As Double
    ''' <summary>
    ''' Draws the front's center-front treatment for the current closure or wrap style on the given
    ''' layer and color. CfWaistPt gets its Y from GetEmpireFinLength and its X forced to 0. CfHem
    ''' must already hold the hem point, and callers rely on CfWaistPt being updated after the call.
    ''' </summary>
    Friend Sub EmpireFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d, ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)
        Dim SideAngle As Double = 0
        ' Every line, arc and marking drawn below goes onto this layer and color until a caller
        ' switches them.
        gActiveCAD.SetLayer(-1, LayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.UClosure
            Case 10, 11        'do nothing
            Case Else : udtStyle.LClosure = 1
        End Select

        udtStyle.LClosure = udtStyle.UClosure

        ' SideAngle is 0.25 for buttons narrower than 0.75 and 0.5 otherwise. It only affects the
        ' petal wrap extension below; for example, ButtonWidth 1 gives 0.5.
        If udtSetting.ButtonWidth < 0.75 Then SideAngle = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then SideAngle = 1 / 2

        ' Must run before the branches below read FExtension and BExtension.
        GetExtensions(FExtension, BExtension)

        ' The first output of GetEmpireFinLength goes straight into the waist point's Y, which
        ' fixes the height of the waistline on this piece.
        GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
        CfWaistPt.X = 0
        dPleatWidth = udtSetting.PleatWidth
        ' A yoked formal gown uses only the plain seam allowance at the hem, so the HemShape
        ' selection is skipped by jumping to the label.
        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyle.LStyle = enLKneeStyles.Yoked Then HemAllowance = udtSetting.SeamAll : GoTo a
        ' HemShape 1 gives the full HemWidth unless there is a hemline treatment or a
        ' sheath-styled skirt, which both use SeamAll. Every other hem shape uses SeamAll.
        Select Case udtStyle.HemShape
            Case 1
                If udtStyle.HemlineTreatment > 0 Then HemAllowance = udtSetting.SeamAll : GoTo a
                Select Case udtStyle.LStyle
                    Case enLKneeStyles.SheathStyled
                        HemAllowance = udtSetting.SeamAll
                    Case Else : HemAllowance = udtSetting.HemWidth
                End Select
            Case Else : HemAllowance = udtSetting.SeamAll
        End Select

' The label is reached on every path, so a cut-on train always ends with SeamAll, whatever was
' chosen above.
a:      If udtStyleText.TrainStyle = "Cut On" Then HemAllowance = udtSetting.SeamAll


        Select Case udtStyle.LStyle
            ' FExtension is the bust point less 1, plus half the button width and SideAngle, taken
            ' once or twice by wrap shape. For example, BustPoint 4 and ButtonWidth 1 (SideAngle
            ' 0.5) give 4 for shapes 2–5, 5 for shape 6 and 7 for shape 1. Other shape numbers
            ' keep the GetExtensions value.
            Case enLKneeStyles.Petal
                Select Case udtStyle.SkirtWrapShape
                    Case 1 : FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + SideAngle) * 2 + 2
                    Case 2, 3, 4, 5 : FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + SideAngle)
                    Case 6 : FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + SideAngle) * 2
                End Select

                ' The petal style has no back extension, so the back hemline extension is also
                ' zero.
                BExtension = 0

                ' The front hemline extension always uses the single-width amount, whichever wrap
                ' shape set FExtension.
                gdFHemlineExt = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + SideAngle)
                gdBHemlineExt = 0

                'Start Construction 
                dpP0.X = CfHem.X
                ' Draws the waistline from center front out to the wrap edge at FExtension.
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)

                ' The petal wrap shape gets no center-front line. Its edge is the arc drawn
                ' further down.
                If udtStyleText.SkirtWrapShape <> "Petal" Then
                    dpP0.X = CfHem.X
                    dpP0.Y = CfWaistPt.Y

                    DrawCF(dpP0, CfHem)
                End If

                ' The wrap shape text picks the outline of the overlapping edge from waist to hem.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        ' Hem shapes 3 and 5 get a plain line along the hem; every other shape
                        ' goes through DrawHemline.
                        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 5 Then
                            AddLineBP(CfHem, dpP1)
                        Else : DrawHemline(CfHem, dpP1)
                        End If

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y

                        AddLineBP(dpP0, dpP1)
                    Case "Diagonal"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = 0
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                    ' Runs straight down the wrap edge to 3 above the hem, then arcs through a
                    ' point 0.25 lower back to the center-front hem.
                    Case "Rounded"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 3

                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y + 3
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y + 2.75
                        dpP2.X = 0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    ' One arc from the wrap edge at the waist, through a point 0.25 below it, to
                    ' the center-front hem.
                    Case "Curved"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        dpP2.X = 0
                        dpP2.Y = CfHem.Y
                        AddArcBP(dpP0, dpP1, dpP2)
                    ' The arc ends at the FSideHem field, so the caller must have set it with
                    ' CalcFrontSkirtHemline before this routine runs.
                    Case "Petal"
                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y - 0.25
                        AddArcBP(dpP0, dpP1, FSideHem)
                    ' Splits the waist-to-hem distance into ten scallops, each bulging 0.5 beyond
                    ' the wrap edge at its midpoint. For example, LegLength 30 gives a step of 3:
                    ' the first arc runs from the waist Y down 3, passing X = FExtension + 0.5 at
                    ' 1.5 down.
                    Case "Scalloped"
                        'Prepare for the next arc
                        Dim dpDeltaY As Double = 0
                        LegLength = LINELENGTH(CfWaistPt, CfHem)
                        dpDeltaY = LegLength / 10

                        dpP0.X = FExtension
                        dpP0.Y = CfWaistPt.Y

                        For cnt As Integer = 1 To 10
                            dpP1.X = FExtension + 1 / 2
                            dpP1.Y = dpP0.Y - (dpDeltaY / 2)
                            dpP2.X = FExtension
                            dpP2.Y = dpP0.Y - dpDeltaY

                            AddArcBP(dpP0, dpP1, dpP2)

                            ' Steps the start point down so each scallop begins where the previous
                            ' one ended.
                            dpP0.Y = dpP0.Y - dpDeltaY
                        Next cnt

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y

                        AddLineBP(CfHem, dpP0)
                End Select

                ' The hem-allowance box at the wrap edge is drawn only for a straight hem with no
                ' treatment, a non-zero seam allowance and a straight wrap. It sits SeamAll
                ' outside the extension and HemAllowance deep.
                If udtStyleText.HemShape = "Straight" Then
                    If udtStyle.HemlineTreatment = 0 Then
                        If udtSetting.SeamAll > 0 Then
                            If udtStyleText.SkirtWrapShape = "Straight" Then
                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If
                End If

                ' Every wrap shape except Straight gets a facing along its shaped edge.
                If udtStyleText.SkirtWrapShape <> "Straight" Then
                    SkirtFrontFacing(CfWaistPt, CfHem, FSideHem, FExtension)
                End If

            Case Else
                ' Without a petal style, the lower closure code decides between a folded center
                ' front and various extension layouts.
                Select Case udtStyle.LClosure
                    ' Closures 0 and 6 cut the front on the fold. A box pleat adds a line at
                    ' dPleatWidth and lowers the pleat's hem by CfExtension.
                    Case 0, 6
                        If udtStyle.CFBoxPleat = True Then
                            'Draw the front of the pleat.
                            dpP0.X = dPleatWidth
                            dpP0.Y = CfWaistPt.Y
                            dpP1.X = dPleatWidth
                            dpP1.Y = CfHem.Y

                            AddLineBP(dpP0, dpP1)

                            dpP1.X = dPleatWidth
                            dpP1.Y = CfWaistPt.Y
                            AddLineBP(CfWaistPt, dpP1)

                            dpP1.X = dPleatWidth
                            dpP1.Y = CfHem.Y - udtSetting.CfExtension

                            ' A hemline treatment other than godets gets a plain line across the
                            ' pleat hem; godets and untreated hems use DrawHemline.
                            If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                AddLineBP(CfHem, dpP1)
                            Else : DrawHemline(CfHem, dpP1)
                            End If
                        End If

                        '========= Mark the front.
                        DrawCF(CfWaistPt, CfHem)
                        ' Tags the center-front line as the mirror line. It has to follow DrawCF
                        ' directly, because Last fetches whatever entity was drawn most recently.
                        If udtStyle.CFBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If

                        '========= Place "On Fold" text since it would about
                        '          anywhere.
                        dpP0.X = CfWaistPt.X
                        ' Places the fold text 2 above the hem, on the center-front line.
                        dpP0.Y = CfHem.Y + 2
                        DrawPlaceOnFoldText(dpP0, gdRAngle)

                        ' A yoked formal gown gets seam-allowance guides of SeamAll going up from
                        ' the waist and down from the hem.
                        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyleText.LStyle = "Yoked" Then
                            dpP1.X = 0
                            dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CfWaistPt, dpP1)

                            dpP1.X = 0
                            dpP1.Y = CfHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(CfHem, dpP1)
                        Else
                            If udtSetting.SeamAll > 0 Then
                                'Draw the waist seam.
                                If udtStyle.CFBoxPleat = False Then
                                    dpP1.X = 0
                                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                                    DrawHemlineSeam(CfWaistPt, dpP1)
                                End If

                                'Draw the hemline seam.
                                If udtStyle.CFBoxPleat = True Then
                                    If udtStyleText.HemlineTreatment = "None" Then
                                        dpP0.X = dPleatWidth + udtSetting.SeamAll
                                        dpP0.Y = CfHem.Y
                                        dpP1.X = dPleatWidth + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                        dpP0.X = CfHem.X
                                        dpP0.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                        dpP1.X = dPleatWidth + udtSetting.SeamAll
                                        dpP1.Y = CfHem.Y - udtSetting.CfExtension - HemAllowance
                                        DrawHemlineSeam(dpP0, dpP1)
                                    End If
                                Else
                                    ' A treated hem other than godets takes its guide length from
                                    ' CfExtension and SeamAll instead of HemAllowance.
                                    If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                                        dpP1.X = 0
                                        dpP1.Y = CfHem.Y - udtSetting.CfExtension + udtSetting.SeamAll
                                        DrawHemlineSeam(CfHem, dpP1)
                                    Else
                                        dpP1.X = 0
                                        dpP1.Y = CfHem.Y - HemAllowance
                                        DrawHemlineSeam(CfHem, dpP1)
                                    End If
                                End If
                            End If
                        End If

                    ' These closures draw a rectangle of width FExtension beside center front,
                    ' made of the waist line, the hem line and the outer edge.
                    Case 3, 4, 5, 8, 12, 13
                        DrawCF(CfWaistPt, CfHem)

                        'Adjust the top side of the pleat to hit the useworld point.
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y
                        AddLineBP(CfWaistPt, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        ' For a yoked gown the bottom of the extension is a plain line; otherwise
                        ' it is drawn as a hemline seam.
                        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyleText.LStyle = "Yoked" Then
                            AddLineBP(CfHem, dpP1)
                        Else : DrawHemlineSeam(CfHem, dpP1)
                        End If

                        dpP0.X = FExtension
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfWaistPt.Y

                        AddLineBP(dpP0, dpP1)

                        ' The yoked gown gets no hem-allowance box. Otherwise the box sits SeamAll
                        ' outside the extension edge and HemAllowance deep.
                        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyleText.LStyle = "Yoked" Then
                            'do nothing
                        ElseIf udtSetting.SeamAll > 0 Then
                            dpP0.X = (FExtension + udtSetting.SeamAll)
                            dpP0.Y = CfHem.Y
                            dpP1.X = (FExtension + udtSetting.SeamAll)
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = (FExtension + udtSetting.SeamAll)
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    ' Closure 2 draws only a straight center-front seam and no extension, but its
                    ' allowance box is still placed at FExtension + SeamAll. Closure values with
                    ' no Case here draw nothing at center front.
                    Case 2
                        AddLineBP(CfWaistPt, CfHem)

                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = (FExtension + udtSetting.SeamAll)
                            dpP0.Y = CfHem.Y
                            dpP1.X = (FExtension + udtSetting.SeamAll)
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = (FExtension + udtSetting.SeamAll)
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of EmpireFrontSeams. It works on the center-back line at X = -gdBodyWidth,
    ''' and pleats and extensions reach further into negative X. CbWaistPt gets its Y from
    ''' GetEmpireFinLength and its X set here; CbHem must already be set by the caller.
    ''' </summary>
    Friend Sub EmpireBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d, ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, LayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetExtensions(FExtension, BExtension)
        ' Here the second output of GetEmpireFinLength becomes the center-back waist height, and
        ' the first goes into the FrontFinLength field.
        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        CbWaistPt.X = -gdBodyWidth
        dPleatWidth = udtSetting.PleatWidth
        ' Hem allowance is chosen as in the front, except that the yoked check compares the LStyle
        ' text rather than the enumeration value.
        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyleText.LStyle = "Yoked" Then HemAllowance = udtSetting.SeamAll : GoTo a
        Select Case udtStyle.HemShape
            Case 1
                If udtStyle.HemlineTreatment > 0 Then HemAllowance = udtSetting.SeamAll : GoTo a
                Select Case udtStyle.LStyle
                    Case enLKneeStyles.SheathStyled
                        HemAllowance = udtSetting.SeamAll
                    Case Else : HemAllowance = udtSetting.HemWidth
                End Select
            Case Else : HemAllowance = udtSetting.SeamAll
        End Select

' With a cut-on train, the back gets only a single line down center back, ending 0.5 below
' gdpMidFSideWaist.Y. No closure, pleat or hem guides are drawn.
a:      If udtStyleText.TrainStyle = "Cut On" Then
            'Added 4/9/06 to put a seam line on the back if the base pattern is encountered.
            dpP0.X = -gdBodyWidth
            dpP0.Y = CbWaistPt.Y
            dpP1.X = -gdBodyWidth
            dpP1.Y = gdpMidFSideWaist.Y - 1 / 2
            AddLineBP(dpP0, dpP1)
        Else
            ' BClosure 0 treats center back as a fold: an optional box pleat and a center-back
            ' line tagged as the mirror line.
            Select Case udtStyle.BClosure
                Case 0
                    If udtStyle.CbBoxPleat = True Then
                        dpP0.X = -(gdBodyWidth + dPleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y

                        AddLineBP(dpP0, dpP1)

                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbWaistPt.Y

                        AddLineBP(CbWaistPt, dpP1)

                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension

                        ' As in the front, a treated hem other than godets gets a plain line. All
                        ' other pleat hems are drawn as hemline seams here.
                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                            AddLineBP(CbHem, dpP1)
                        Else : DrawHemlineSeam(CbHem, dpP1)
                        End If
                    End If

                    DrawCB(CbWaistPt, CbHem)

                    ' Must directly follow DrawCB so that Last returns the center-back line's
                    ' handle.
                    If udtStyle.CbBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXdata(glEHandle0)
                    End If

                    If udtSetting.SeamAll > 0 Then
                        'Draw the waist seam.
                        If udtStyle.CbBoxPleat = False Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                        End If

                        'Draw the hemline seam.
                        If udtStyle.CbBoxPleat = True Then
                            ' The stepped pleat hem guide extends outward to the pleat edge plus
                            ' SeamAll and drops by CbExtension plus HemAllowance.
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                dpP1.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If

                        Else
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                            ' A treated hem uses a SeamAll-deep guide; an untreated hem uses
                            ' HemAllowance.
                            If udtStyle.HemlineTreatment > 0 Then
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - udtSetting.SeamAll

                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance

                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If

                ' Closures 1 and 2 make center back a plain seam, with the allowance box placed
                ' SeamAll beyond it toward negative X.
                Case 1, 2
                    AddLineBP(CbWaistPt, CbHem)

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP0.Y = CbHem.Y
                        dpP1.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                ' Closures 3 and 4 draw an extension rectangle BExtension wide beyond center back,
                ' with the allowance box beyond that. For example, gdBodyWidth 20, BExtension 1.5
                ' and SeamAll 0.625 put the box edge at X = -22.125.
                Case 3, 4
                    DrawCB(CbWaistPt, CbHem)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + BExtension)
                    dpP1.Y = CbHem.Y

                    AddLineBP(dpP0, dpP1)
                    DrawHemlineSeam(CbHem, dpP1)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    AddLineBP(dpP0, CbWaistPt)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbHem.Y

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Dress variant of EmpireBackSeams. It always draws on the skirt-back layer and never tags a
    ''' mirror line. Its HemShape 1 choice ignores the sheath style, and its cut-on train line ends
    ''' 0.75 below the mid side waist instead of 0.5.
    ''' </summary>
    Friend Sub DressEmpireBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)

        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)
        GetExtensions(FExtension, BExtension)
        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        CbWaistPt.X = -gdBodyWidth
        dPleatWidth = udtSetting.PleatWidth
        If giGarmentType = enGarment.FormalDress And udtStyle.ULength = enGarLength.Gown And udtStyleText.LStyle = "Yoked" Then HemAllowance = udtSetting.SeamAll : GoTo a
        Select Case udtStyle.HemShape
            Case 1
                If udtStyle.HemlineTreatment > 0 Then HemAllowance = udtSetting.SeamAll : GoTo a
                ' When SeamAll is 0, HemAllowance is not assigned on this path and keeps whatever
                ' value an earlier routine left in the field.
                If udtSetting.SeamAll > 0 Then HemAllowance = udtSetting.HemWidth
            Case Else : HemAllowance = udtSetting.SeamAll
        End Select

a:
        If udtStyleText.TrainStyle = "Cut On" Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = CbWaistPt.Y
            dpP1.X = -gdBodyWidth
            dpP1.Y = gdpMidFSideWaist.Y - 3 / 4
            AddLineBP(dpP0, dpP1)
        Else
            Select Case udtStyle.BClosure
                Case 0
                    If udtStyle.CbBoxPleat = True Then
                        dpP0.X = -(gdBodyWidth + dPleatWidth)
                        dpP0.Y = CbWaistPt.Y
                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y

                        AddLineBP(dpP0, dpP1)

                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbWaistPt.Y

                        AddLineBP(CbWaistPt, dpP1)

                        dpP1.X = -(gdBodyWidth + dPleatWidth)
                        dpP1.Y = CbHem.Y - udtSetting.CbExtension

                        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                            AddLineBP(CbHem, dpP1)
                        Else : DrawHemlineSeam(CbHem, dpP1)
                        End If
                    End If

                    DrawCB(CbWaistPt, CbHem)

                    If udtSetting.SeamAll > 0 Then
                        'Draw the waist seam.
                        If udtStyle.CbBoxPleat = False Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                        End If

                        'Draw the hemline seam.
                        If udtStyle.CbBoxPleat = True Then
                            If udtStyleText.HemlineTreatment = "None" Then
                                dpP0.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP0.Y = CbHem.Y
                                dpP1.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X
                                dpP0.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                dpP1.X = -(gdBodyWidth + dPleatWidth + udtSetting.SeamAll)
                                dpP1.Y = CbHem.Y - udtSetting.CbExtension - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If

                        Else
                            dpP1.X = CbWaistPt.X
                            dpP1.Y = CbWaistPt.Y + udtSetting.SeamAll
                            DrawHemlineSeam(CbWaistPt, dpP1)
                            If udtStyle.HemlineTreatment > 0 Then
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - udtSetting.SeamAll

                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbWaistPt.X
                                dpP1.Y = CbHem.Y - HemAllowance

                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                        End If
                    End If

                Case 1, 2
                    AddLineBP(CbWaistPt, CbHem)

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP0.Y = CbHem.Y
                        dpP1.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = (CbWaistPt.X - udtSetting.SeamAll)
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                Case 3, 4
                    DrawCB(CbWaistPt, CbHem)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    dpP1.X = -(gdBodyWidth + BExtension)
                    dpP1.Y = CbHem.Y

                    AddLineBP(dpP0, dpP1)
                    DrawHemlineSeam(CbHem, dpP1)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbWaistPt.Y
                    AddLineBP(dpP0, CbWaistPt)

                    dpP0.X = -(gdBodyWidth + BExtension)
                    dpP0.Y = CbHem.Y

                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbWaistPt.X - BExtension - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select

            ' Reapplies the back layer and color at the end of the closure path; the cut-on train
            ' path skips this.
            gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        End If
    End Sub
    ''' <summary>
    ''' Sheath front: a fitted piece from the empire waist to the hem. It draws waist darts when the
    ''' bodice has them, then chains to the sheath back.
    ''' </summary>
    Friend Sub EmpireSheathSkirtFront()
        GetHip(FHip, BHip)

        ' The side hip is FHip out from center front at hip depth, and the side waist is 0.75
        ' inside it. For example, FHip 10 and HipDepth 8 give (-10, -8) and (-9.25, 0).
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideWaist.X = FSideHip.X + 3 / 4
        FSideWaist.Y = 0

        ' Must come before EmpireFrontSeams, which reads the CfHem this call produces.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        EmpireFrontSeams(CfWaistPt, CfHem, lyLFront, colLFront)
        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

        ' WaistFit 3 snaps the side waist and side hip to the bodice side-waist X, giving a
        ' straight side. This happens after the hemline was computed from the unsnapped hip point.
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = gdpFSideWaist.X
            FSideHip.X = gdpFSideWaist.X
        End If

        ' Joins the bodice side waist point to the skirt's side waist.
        AddLineBP(gdpFSideWaist, FSideWaist)

        ' With no darts the waistline is a single line from center front to the side. Otherwise it
        ' is two lines with a gap between the dart legs, which is closed below and fitted with the
        ' waist darts.
        Select Case udtStyle.NumFTorsoDarts
            Case 0
                AddLineBP(CfWaistPt, gdpFSideWaist)
            Case Else
                AddLineBP(CfWaistPt, gdpEmpireFRDart)
                AddLineBP(gdpEmpireFLDart, gdpFSideWaist)
        End Select

        If udtStyle.NumFTorsoDarts > 0 Then AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)
        If udtStyle.NumFTorsoDarts > 0 Then EmpireSkirtFrontWaistDarts()

        ' Draws the side seam and hem of the sheath from the side waist, using the front hip
        ' width.
        DrawSheathFrontSkirt(FSideWaist, FHip)

        ' Centers the label at half the hip width, 5 below the waist.
        dpP0.X = -(FHip / 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

        ' The back reads FSideHip.X from this routine for its separation offset, so it must run
        ' after the front.
        EmpireSheathSkirtBack()
    End Sub
    ''' <summary>
    ''' Back sheath counterpart, drawn on the back layer. It finishes by moving the back piece away
    ''' from the front.
    ''' </summary>
    Friend Sub EmpireSheathSkirtBack()
        GetHip(FHip, BHip)
        ' Back hip X is measured in from the side, and the side waist sits 0.75 nearer center
        ' back. For example, gdBodyWidth 20 and BHip 9 give -11 and -11.75.
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        BSideWaist.X = BSideHip.X - 3 / 4
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        EmpireBackSeams(CbWaistPt, CbHem, lyLBack, colLBack)

        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)

        Select Case udtStyle.NumBTorsoDarts
            Case 0
                AddLineBP(CbWaistPt, gdpBSideWaist)
            Case Else
                AddLineBP(CbWaistPt, gdpEmpireBLDart)
                AddLineBP(gdpEmpireBRDart, gdpBSideWaist)
        End Select

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = gdpBSideWaist.X
            BSideHip.X = gdpBSideWaist.X
        End If

        If udtStyle.NumBTorsoDarts > 0 Then AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        If udtStyle.NumBTorsoDarts > 0 Then EmpireSkirtBackWaistDarts()

        AddLineBP(BSideWaist, gdpBSideWaist)

        DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        ' The separation offset uses the front's FSideHip.X, including any WaistFit 3 snapping the
        ' front applied.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub
    ''' <summary>
    ''' Princess front: splits the sheath front into a center-front panel on lyLFront and a
    ''' side-front panel on lyLSFront, joined along a seam through the dart points.
    ''' </summary>
    Friend Sub EmpireSheathPrincessSkirtFront()

        ' FLDartPoint later sets the lower end of the princess seam.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideWaist.X = FSideHip.X + 3 / 4
        FSideWaist.Y = 0

        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        EmpireFrontSeams(CfWaistPt, CfHem, lyLFront, colLFront)

        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

        AddLineBP(CfWaistPt, gdpEmpireFRDart)

        ' For a seated figure, a dart center line is drawn at hip level from center front to the
        ' right dart X, with markings 0.5 above and 0.5 below it.
        If udtMeas.SeatedFigure = True Then
            'Mark the dart center.
            dpP0.X = CfWaistPt.X
            dpP0.Y = FSideHip.Y
            dpP1.X = gdpEmpireFRDart.X
            dpP1.Y = FSideHip.Y
            DrawDartCenter(dpP0, dpP1)

            dpP0.X = gdpEmpireFRDart.X
            dpP0.Y = FSideHip.Y + 1 / 2
            dpP1.X = CfWaistPt.X
            dpP1.Y = FSideHip.Y + 1 / 2
            DrawMarkings(dpP0, dpP1)

            dpP0.X = gdpEmpireFRDart.X
            dpP0.Y = FSideHip.Y - 1 / 2
            dpP1.X = CfWaistPt.X
            dpP1.Y = FSideHip.Y - 1 / 2
            DrawMarkings(dpP0, dpP1)
        End If

        ' Everything drawn from here until the seams goes onto the side-front piece.
        gActiveCAD.SetLayer(-1, lyLSFront) : gActiveCAD.SetColor(-1, colLSFront)

        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = gdpFSideWaist.X
            FSideHip.X = gdpFSideWaist.X
        End If

        AddLineBP(gdpFSideWaist, FSideWaist)
        AddLineBP(gdpEmpireFLDart, gdpFSideWaist)

        ' The grainline runs 2 inside the side hip, from 2 below the waist to 2 above the hem.
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideWaist.Y - 2
        dpP1.X = FSideHip.X + 2
        dpP1.Y = FSideHem.Y + 2

        DrawGrainline(dpP0, dpP1)

        ' The same two empire dart points are passed as both pairs of dart arguments.
        EmpireSkirtPrincessFrontWaistDarts(gdpEmpireFRDart, gdpEmpireFLDart, gdpEmpireFRDart, gdpEmpireFLDart)

        DrawSheathPrincessFrontSkirt(FLDartPoint, gdpEmpireFRDart, gdpEmpireFLDart, FSideWaist, FHip)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)

        dpP0.X = WaistRightDart.X - 1
        dpP0.Y = -5
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, lyLFront)

        dpP0.X = FSideHip.X + 2
        dpP0.Y = -5
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, lyLSFront)

        ' The side-front piece is moved by a fixed offset, unlike the sheath back, which uses a
        ' hip X.
        dpP0.X = -3
        dpP0.Y = 0
        SeparatePieces(lyLSFront, dpP0)

        EmpireSheathPrincessSkirtBack()
    End Sub
    ''' <summary>
    ''' Princess back: a center-back panel on lyLBack and a side-back panel on lyLSBack. Each gets
    ''' seams, a label and its own fixed separation offset.
    ''' </summary>
    Friend Sub EmpireSheathPrincessSkirtBack()

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetHip(FHip, BHip)

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        BSideWaist.X = BSideHip.X - 3 / 4
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        EmpireBackSeams(CbWaistPt, CbHem, lyLBack, colLBack)

        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)
        AddLineBP(CbWaistPt, gdpEmpireBLDart)

        gActiveCAD.SetLayer(-1, lyLSBack) : gActiveCAD.SetColor(-1, colLSBack)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = gdpBSideWaist.X
            BSideHip.X = gdpBSideWaist.X
        End If

        AddLineBP(BSideWaist, gdpBSideWaist)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        EmpireSkirtPrincessBackWaistDarts(gdpEmpireBLDart, gdpEmpireBRDart, gdpEmpireBLDart, gdpEmpireBRDart)
        DrawSheathPrincessBackSkirt(BLDartPoint, gdpEmpireBRDart, gdpEmpireBLDart, BSideWaist, BHip)

        ' The side-back grainline runs 2 toward center back from the side hip, spanning 2 below
        ' the waist to 2 above the hem.
        dpP0.X = BSideHip.X - 2
        dpP0.Y = BSideWaist.Y - 2
        dpP1.X = BSideHip.X - 2
        dpP1.Y = BSideHem.Y + 2

        'The grain lines for the skirt back side and center back are 2, not 1.5.
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        dpP0.X = BSideHip.X - 4
        dpP0.Y = -5
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, lyLSBack)

        ' The two back panels are moved by different fixed offsets so they do not overlap.
        dpP0.X = -14
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

        dpP0.X = -11
        dpP0.Y = 0
        SeparatePieces(lyLSBack, dpP0)
    End Sub

    ''' <summary>
    ''' Gathered front: a rectangle whose width is the gather ratio times a quarter of the eased
    ''' waist. For example, WaistCir 28, WaistEase 1 and SkirtGathers 2 give 14.5.
    ''' </summary>
    Friend Sub EmpireSkirtGatheredFront()
        Dim sngSeam As Double = 0
        Dim sngFullness As Double = 0

        ' The side runs from RaiseWaist height down to -FinLength.
        FrontFinLength = -udtSetting.FinLength
        sngSeam = udtSetting.SeamAll
        sngFullness = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        ' EmpireFrontSeams later chooses HemAllowance again from the style settings, replacing
        ' this value.
        HemAllowance = udtSetting.HemWidth

        FSideHip.X = -sngFullness
        FSideHip.Y = udtSetting.RaiseWaist
        FSideHem.X = FSideHip.X
        FSideHem.Y = FrontFinLength

        'Added 10/23/06
        CfHem.X = 0
        ' The center-front hem drops CfExtension below the side hem. A handkerchief hem drops it a
        ' further FrontHemDepth.
        CfHem.Y = (FrontFinLength - udtSetting.CfExtension)

        Select Case udtStyle.HemShape
            Case 2      'handkerchief
                CfHem.X = 0
                CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
        End Select

        ' This call sets CfWaistPt's Y, which the waistline drawn next depends on.
        EmpireFrontSeams(CfWaistPt, CfHem, lyLFront, colLFront)

        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

        AddLineBP(CfWaistPt, FSideHip)
        AddLineBP(FSideHip, FSideHem)

        ' A cut-on train replaces the normal hem shape along the front hem.
        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else : SkirtFrontHemShapes(CfHem, FSideHem)
        End Select

        dpP0.X = -8
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, lyLFront)

        ' Gathered pieces call AddSeams with False, whereas the fitted styles pass True.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, False)

        EmpireGatheredSkirtBack()
    End Sub
    ''' <summary>
    ''' Gathered back: mirrors the front width from center back, sharing the front's hem handling.
    ''' It adds its own center-back hem box and moves the piece by 1.5 times the fullness.
    ''' </summary>
    Friend Sub EmpireGatheredSkirtBack()
        Dim sngFullness As Double = 0

        BackFinLength = -udtSetting.FinLength
        sngFullness = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.CbExtension

        ' The side edge is sngFullness in from -gdBodyWidth. For example, gdBodyWidth 20 and
        ' fullness 14.5 give X = -5.5.
        BSideHip.X = -(gdBodyWidth - sngFullness)
        BSideHip.Y = udtSetting.RaiseWaist
        BSideHem.X = BSideHip.X
        BSideHem.Y = BackFinLength

        Select Case udtStyle.HemShape
            Case 2      'handkerchief
                CbHem.X = -gdBodyWidth
                CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth
        End Select

        EmpireBackSeams(CbWaistPt, CbHem, lyLBack, colLBack)
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)

        AddLineBP(CbWaistPt, BSideHip)
        AddLineBP(BSideHip, BSideHem)

        Select Case udtStyleText.TrainStyle
            Case "Cut On"
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else : SkirtBackHemShapes(CbHem, BSideHem)
                ' The center-back hem box uses HemWidth directly, not HemAllowance.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = (CbHem.X - udtSetting.SeamAll)
                    dpP0.Y = CbHem.Y
                    dpP1.X = (CbHem.X - udtSetting.SeamAll)
                    dpP1.Y = CbHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - udtSetting.HemWidth
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - udtSetting.HemWidth

                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, False)

        dpP0.X = -(sngFullness * 1.5)
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)

    End Sub

    ''' <summary>
    ''' Eight-panel front: one flared panel with a waist marking line, a notched hip and a pointed
    ''' hem. Errors are reported instead of propagated.
    ''' </summary>
    Friend Sub EmpirePanelSkirtFront()
        Dim dFSideWaist As Double = 0

        Dim P0, P5 As Point2d

        Try
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

            dFSideWaist = udtSetting.FinLength + 3

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            FSideWaist.X = FSideHip.X + 3 / 4
            FSideWaist.Y = 0

            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.FinLength

            'Update the garment and segment dimensions.
            FHip = Math.Abs(FSideHip.X)
            ' The panel's waist spans half the front waist, and the hip widens by half the
            ' hip-waist difference. For example, FWaist 6 and FHip 10 give a side waist X of -3
            ' and a side hip X of -5.
            FSideWaist.X = CfWaistPt.X - (FWaist / 2)
            FSideWaist.Y = CfWaistPt.Y

            FSideHip.X = FSideWaist.X - ((FHip - FWaist) / 2)
            FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

            ' P0 is the hip point on the center-front side, placed at +(FHip - FWaist)/2, which is
            ' 2 in the example.
            P0.X = ((FHip - FWaist) / 2)
            P0.Y = FSideHip.Y

            ' The hem sits at Y = 0 and flares 2 beyond the hip on both sides.
            FSideHem.X = FSideHip.X - 2
            FSideHem.Y = 0

            P5.X = P0.X + 2
            P5.Y = FSideHem.Y

            'find the location of the markings 
            LegLength = LINELENGTH(CfWaistPt, FSideWaist)
            Dim Dist As Double = 0

            ' Dist is half the gap between a quarter of the combined empire waist lengths and this
            ' panel's waist width. For example, lengths 14 and 14 with a panel waist of 3 give (7
            ' - 3) / 2 = 2. The raised marking line then overhangs each waist end by that amount.
            Dist = (gdEmpireFWaistLength + gdEmpireBWaistLength) * 2 / 8
            Dist = (Dist - LegLength) / 2

            dpP0.X = CfWaistPt.X + Dist
            dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
            dpP1.X = FSideWaist.X - Dist
            dpP1.Y = FSideWaist.Y + udtSetting.RaiseWaist

            AddLineBP(dpP0, dpP1)
            AddLineBP(dpP0, CfWaistPt)
            AddLineBP(dpP1, FSideWaist)

            CircleMarking(CfWaistPt)
            CircleMarking(FSideWaist)

            AddLineBP(FSideWaist, FSideHip)
            AddLineBP(P0, CfWaistPt)
            AddLineBP(FSideHip, FSideHem)
            AddLineBP(P0, P5)

            'draw filled rectangle marking
            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(P0)

            ' The grainline runs down the middle of the panel's waist.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2
            dpP1.Y = FSideHem.Y

            DrawGrainline(dpP0, dpP1)
            ' The hem comes to a point 3 below the hem line at the panel's middle X.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FSideHem.Y - 3

            AddLineBP(FSideHem, dpP0)
            AddLineBP(P5, dpP0)

            'draw filled rounded markings
            FilledCircleMarking(FSideHem)
            FilledCircleMarking(P5)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Eight Panel"
            DrawStyleText(dpP0, lyLFront)

            EightPanelFacing(FSideHip, FSideHem, P0, P5)

        Catch ex As Exception
            ' Passes the routine's own name to GeneralError with the exception.
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Flounced front: a fitted skirt shortened to leave room for tiers of flounces, which are
    ''' drawn after the back.
    ''' </summary>
    Friend Sub EmpireFlouncedSkirtFront()
        Dim dFlounceLength As Double
        Try
            gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

            GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
            CfWaistPt.X = 0
            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.HemWidth
            GetHip(FHip, BHip)

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideWaist.X = FSideHip.X + 3 / 4
            FSideWaist.Y = 0

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            AddLineBP(CfWaistPt, gdpEmpireFRDart)
            AddLineBP(gdpFSideWaist, FSideWaist)
            AddLineBP(gdpEmpireFLDart, gdpFSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)
            If udtStyle.NumFTorsoDarts > 0 Then EmpireSkirtFrontWaistDarts()

            ' LegLength is the vertical distance from the unraised waist to the side hem.
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y - udtSetting.RaiseWaist
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            LegLength = LINELENGTH(dpP0, dpP1)

            ' NumTiers 1, 2 and 3 divide the length below the hip into 3, 4 and 5 equal parts, and
            ' the skirt stops at the second-to-last break. For example, LegLength 30, HipDepth 8
            ' and RaiseWaist 1 give (30 - 8 + 1) / 3 ≈ 7.67 per tier. Any other count leaves
            ' dFlounceLength at 0 and draws no center-front line.
            Select Case udtStyle.NumTiers

                Case 1
                    dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3

                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y

                    Locate(dpP0, dpP1, dFlounceLength, P0)
                    Locate(dpP0, dpP1, dFlounceLength * 2, P1)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = FSideHip.Y

                    ' Marks the hip level and each intermediate tier break across the piece.
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P1.Y
                    AddLineBP(dpP0, P1)

                    ' The side hem moves up to the last break, so the side line and hem below end
                    ' there.
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P1.Y

                    'draw the front center seam.
                    DrawCF(CfWaistPt, P1)
                    ' Tags the center-front line drawn just before as the mirror line.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXdata(glEHandle0)

                Case 2
                    dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4

                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y

                    Locate(dpP0, dpP1, dFlounceLength, P0)
                    Locate(dpP0, dpP1, dFlounceLength * 2, P1)
                    Locate(dpP0, dpP1, dFlounceLength * 3, P2)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P2.Y
                    AddLineBP(dpP0, P2)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y

                    'draw the front center seam.
                    DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXdata(glEHandle0)
                Case 3
                    dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5

                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y

                    Locate(dpP0, dpP1, dFlounceLength, P0)
                    Locate(dpP0, dpP1, dFlounceLength * 2, P1)
                    Locate(dpP0, dpP1, dFlounceLength * 3, P2)
                    Locate(dpP0, dpP1, dFlounceLength * 4, P3)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    DrawMarkings(P2, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P3.Y
                    AddLineBP(dpP0, P3)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y

                    'draw the front center seam.
                    DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXdata(glEHandle0)
            End Select

            ' The side curve from waist to hip passes through a point 0.25 above the hip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 1 / 4

            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)

            AddLineBP(FSideHip, FSideHem)
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            AddLineBP(FSideHem, dpP1)
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            dpP0.X = -(FHip / 2)
            dpP0.Y = -5
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, lyLFront)

            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            ' The back has to be drawn before the flounces, because the petal hemline reads
            ' BSideHip.X from it.
            EmpireFlouncedSkirtBack()

            'Added 11/3/06
            Select Case udtStyleText.SkirtFlounce
                Case "Circular" : CircularRuffles(dFlounceLength)
                Case "Gathered" : StraightRuffles(dFlounceLength)
                Case "Pleated" : KnifePleatedHem(dFlounceLength)
                Case "Handkerchief" : HandkerchiefFlounce(dFlounceLength)
                ' Receives the front hip width and the back hip width. For example, gdBodyWidth 20
                ' and BSideHip.X -11 give a back width of 9.
                Case "Petal" : PetalHemline(dFlounceLength, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
            End Select
        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Flounced back: same tier division as the front, measured down center back. It uses a plain
    ''' center-back line instead of a tagged mirror line.
    ''' </summary>
    Friend Sub EmpireFlouncedSkirtBack()
        Dim dFlounceLength As Double
        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)

        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        GetHip(FHip, BHip)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideWaist.X = BSideHip.X - 3 / 4
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        AddLineBP(CbWaistPt, gdpEmpireBLDart)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        If udtStyle.NumBTorsoDarts > 0 Then EmpireSkirtBackWaistDarts()
        AddLineBP(BSideWaist, gdpBSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y - udtSetting.RaiseWaist
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)

        Select Case udtStyle.NumTiers

            Case 1
                dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y

                Locate(dpP0, dpP1, dFlounceLength, P0)
                Locate(dpP0, dpP1, dFlounceLength * 2, P1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                AddLineBP(dpP0, P1)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y
                AddLineBP(CbWaistPt, P1)

            Case 2
                dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y

                Locate(dpP0, dpP1, dFlounceLength, P0)
                Locate(dpP0, dpP1, dFlounceLength * 2, P1)
                Locate(dpP0, dpP1, dFlounceLength * 3, P2)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                AddLineBP(dpP0, P2)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y
                AddLineBP(CbWaistPt, P2)

            Case 3
                dFlounceLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5

                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y

                Locate(dpP0, dpP1, dFlounceLength, P0)
                Locate(dpP0, dpP1, dFlounceLength * 2, P1)
                Locate(dpP0, dpP1, dFlounceLength * 3, P2)
                Locate(dpP0, dpP1, dFlounceLength * 4, P3)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                DrawMarkings(P2, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                AddLineBP(dpP0, P3)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y
                AddLineBP(CbWaistPt, P3)

        End Select

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 1 / 4
        AddArcBP(BSideWaist, dpP1, BSideHip)
        AddLineBP(BSideHip, BSideHem)
        FilledRectangleMarking(BSideHip)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y

        AddLineBP(BSideHem, dpP1)
        ' Adds gdBHemlineExt, which the petal branch of EmpireFrontSeams sets to 0.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        dpP0.X = BSideHip.X
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub

    ''' <summary>
    ''' Yoked front: a hip-deep yoke on lyLCFront whose lower edge is at hip level and whose side
    ''' follows the skirt side curve.
    ''' </summary>
    Friend Sub EmpireYokedSkirtFront()

        GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.HemWidth

        GetHip(FHip, BHip)

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideWaist.X = FSideHip.X + 3 / 4
        FSideWaist.Y = 0

        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' Forces the yoke bottom to hip depth at both center front and side.
        CfHem.Y = FSideHip.Y

        FSideHem.Y = CfHem.Y
        EmpireFrontSeams(CfWaistPt, CfHem, lyLCFront, colLCFront)

        gActiveCAD.SetLayer(-1, lyLCFront) : gActiveCAD.SetColor(-1, colLCFront)

        AddLineBP(gdpFSideWaist, FSideWaist)
        AddLineBP(CfWaistPt, gdpEmpireFRDart)
        AddLineBP(gdpEmpireFLDart, gdpFSideWaist)
        If udtStyle.NumFTorsoDarts > 0 Then AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)
        If udtStyle.NumFTorsoDarts > 0 Then EmpireSkirtFrontWaistDarts()

        ' FSideHem.Y is -HipDepth here. The first test holds when HipDepth is less than
        ' LFDartLength, the second when CfWaistPt.Y is 0, the third when CfWaistPt.Y is negative,
        ' and the last branch otherwise.
        If FSideHem.Y > -udtSetting.LFDartLength Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 1 / 4

            ' The side point is found LYokeDepth along the side curve, using the absolute value,
            ' and its Y is then set back to the yoke bottom. The third branch passes LYokeDepth as
            ' given.
            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(udtSetting.LYokeDepth), FSideHem)
            FSideHem.Y = CfHem.Y

            ' WaistFit 1 or 2 draws a straight side when the waist point is right of the yoke
            ' side, or within 0.1 of it; otherwise it draws an arc rising 0.25. Other fits always
            ' draw a straight side.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 1 / 4
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else : AddLineBP(FSideWaist, FSideHem)
            End If
            FilledRectangleMarking(FSideHem)
        ElseIf FSideHem.Y = CfWaistPt.Y - udtSetting.HipDepth Then
            FSideHem.Y = CfHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 1 / 4
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else : AddLineBP(FSideWaist, FSideHem)
            End If
            FilledRectangleMarking(FSideHem)
        ElseIf FSideHem.Y > CfWaistPt.Y - udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 1 / 4
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.LYokeDepth, FSideHem)
            FSideHem.Y = CfHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then

                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 1 / 4

                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else : AddLineBP(FSideWaist, FSideHem)
            End If

            FilledRectangleMarking(FSideHem)
        Else
            FSideHem.Y = CfHem.Y

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 1 / 4

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then

                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHip)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
            Else : AddLineBP(FSideWaist, FSideHip)
            End If

            AddLineBP(FSideHip, FSideHem)
            FilledRectangleMarking(FSideHip)
        End If

        AddLineBP(CfHem, FSideHem)

        dpP0.X = -(FHip / 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, lyLCFront)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLCFront, colLCFront, True)

        ' The yoke is lifted by twice RaiseWaist to keep it clear of the bodice.
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist * 2
        SeparatePieces(lyLCFront, dpP0)

        EmpireYokedSkirtBack()
    End Sub
    ''' <summary>
    ''' Yoked back: mirrors the front on lyLCBack. The side comparisons are reversed because the
    ''' back side lies toward less negative X than its waist.
    ''' </summary>
    Friend Sub EmpireYokedSkirtBack()

        gActiveCAD.SetLayer(-1, lyLCBack) : gActiveCAD.SetColor(-1, colLCBack)
        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        GetHip(FHip, BHip)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideWaist.X = BSideHip.X - 3 / 4
        BSideWaist.Y = 0
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Added 10-23-06
        CbHem.Y = BSideHip.Y
        BSideHem.Y = CbHem.Y

        EmpireBackSeams(CbWaistPt, CbHem, lyLCBack, colLCBack)

        AddLineBP(CbWaistPt, gdpEmpireBLDart)
        AddLineBP(gdpBSideWaist, BSideWaist)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        If udtStyle.NumBTorsoDarts > 0 Then EmpireSkirtBackWaistDarts()

        ' Uses the same branch tests as the front, with LBDartLength. The final branch compares
        ' against the arc's mid point and has no 0.1 tolerance.
        If BSideHem.Y > -udtSetting.LBDartLength Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 1 / 4
            LocatePtArc(BSideWaist, dpP1, BSideHip, Math.Abs(udtSetting.LYokeDepth), BSideHem)

            BSideHem.Y = CbHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 1 / 4

                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else : AddLineBP(BSideWaist, BSideHem)
            End If
            FilledRectangleMarking(BSideHem)
        ElseIf BSideHem.Y = CbWaistPt.Y - udtSetting.HipDepth Then
            BSideHem.Y = CbHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 1 / 4

                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else : AddLineBP(BSideWaist, BSideHem)
            End If
            FilledRectangleMarking(BSideHem)
        ElseIf BSideHem.Y > CbWaistPt.Y - udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 1 / 4
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.LYokeDepth, BSideHem)
            BSideHem.Y = CbHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 1 / 4

                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else : AddLineBP(BSideWaist, BSideHem)
            End If

            FilledRectangleMarking(BSideHem)
        Else
            BSideHem.Y = CbHem.Y

            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 1 / 4

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > dpP1.X Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            Else : AddLineBP(BSideWaist, BSideHip)
            End If

            AddLineBP(BSideHip, BSideHem)
            FilledRectangleMarking(BSideHip)
        End If

        AddLineBP(CbHem, BSideHem)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLCBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLCBack, colLCBack, True)

        dpP0.X = -4
        dpP0.Y = udtSetting.RaiseWaist * 2
        SeparatePieces(lyLCBack, dpP0)
    End Sub

    ''' <summary>
    ''' Scarf-hem front: a sheath front whose side runs from the waist out to twice the hip width at
    ''' hem level. The resulting slanted hem length is stored for the back.
    ''' </summary>
    Friend Sub EmpireScarfHemFront()
        Dim FSideScarfHem, CfScarfHem As Point2d

        GetHip(FHip, BHip)

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideWaist.X = FSideHip.X + 3 / 4
        FSideWaist.Y = 0

        CalcFrontSkirtHemline(CfScarfHem, FSideHip, FSideScarfHem)
        EmpireFrontSeams(CfWaistPt, CfScarfHem, lyLFront, colLFront)
        gActiveCAD.SetLayer(-1, lyLFront) : gActiveCAD.SetColor(-1, colLFront)

        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = gdpFSideWaist.X
            FSideHip.X = gdpFSideWaist.X
        End If

        ' For example, FHip 10 pushes the side hem to X = -20.
        FSideScarfHem.X = -(FHip * 2)

        AddLineBP(gdpFSideWaist, FSideWaist)

        Select Case udtStyle.NumFTorsoDarts
            Case 0
                AddLineBP(CfWaistPt, gdpFSideWaist)
            Case Else
                AddLineBP(CfWaistPt, gdpEmpireFRDart)
                AddLineBP(gdpEmpireFLDart, gdpFSideWaist)
        End Select

        If udtStyle.NumFTorsoDarts > 0 Then AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)
        If udtStyle.NumFTorsoDarts > 0 Then EmpireSkirtFrontWaistDarts()

        AddLineBP(FSideWaist, FSideScarfHem)
        AddLineBP(CfScarfHem, FSideScarfHem)
        ' gdFHemline is the sloped hem length from the center-front hem to the outer side point.
        ' EmpireScarfHemBack reuses it.
        gdFHemline = LINELENGTH(CfScarfHem, FSideScarfHem)

        dpP0.X = -(FHip / 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, lyLFront)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

        EmpireScarfHemBack()
    End Sub
    ''' <summary>
    ''' Scarf-hem back: its hem spans the front's hem length, so the front must run first.
    ''' </summary>
    Friend Sub EmpireScarfHemBack()
        Dim CbScarfHem, BSideScarfHem As Point2d

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth

        BSideWaist.X = BSideHip.X - 3 / 4
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbScarfHem, BSideHip, BSideScarfHem)
        ' Places the back side hem gdFHemline from center back. For example, -20 + 20.5 gives X =
        ' 0.5.
        BSideScarfHem.X = CbScarfHem.X + gdFHemline

        EmpireBackSeams(CbWaistPt, CbScarfHem, lyLBack, colLBack)

        gActiveCAD.SetLayer(-1, lyLBack) : gActiveCAD.SetColor(-1, colLBack)

        Select Case udtStyle.NumBTorsoDarts
            Case 0
                AddLineBP(CbWaistPt, gdpBSideWaist)
            Case Else
                AddLineBP(CbWaistPt, gdpEmpireBLDart)
                AddLineBP(gdpEmpireBRDart, gdpBSideWaist)
        End Select

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = gdpBSideWaist.X
            BSideHip.X = gdpBSideWaist.X
        End If

        If udtStyle.NumBTorsoDarts > 0 Then AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        If udtStyle.NumBTorsoDarts > 0 Then EmpireSkirtBackWaistDarts()

        AddLineBP(BSideWaist, gdpBSideWaist)
        AddLineBP(BSideWaist, BSideScarfHem)
        AddLineBP(CbScarfHem, BSideScarfHem)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, lyLBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

        ' Moves the back piece 3 beyond center back.
        dpP0.X = -(gdBodyWidth + 3)
        dpP0.Y = 0
        SeparatePieces(lyLBack, dpP0)
    End Sub

End Module
