' Builds CAD pattern drawings for pockets and accessories from the current style and settings, and
' decides whether front facings are combined. DrawPocket and DrawAccessories both hide the shared
' gActiveCAD control, clear it, dispatch on style names or codes to the individual drawing
' routines, and show the control again only for interface style 1 or outside release mode.
' DrawPocket works through numbered slots, rewriting the shared udtSetting pocket size before each
' slot's routine runs. SetCombinationFacing reads neckline, sleeve and style values and returns a
' flag without drawing anything.
Option Explicit On

Imports DevExpress.XtraEditors
Imports CADEngine.CADControl
Imports DevExpress.LookAndFeel

Partial Module modPatterns

    ''' <summary>
    ''' Draws every selected pocket and flap into an emptied drawing, then any lower pocket, then
    ''' groups the result into blocks and spaces the symbols apart. Slots 1 to 4 hold pocket styles
    ''' and slots 5 to 8 hold flap styles, so the same name, such as "Chevron", calls a pocket
    ''' routine in one range and a flap routine in the other.
    ''' </summary>
    Friend Sub DrawPocket()
        Dim Ndx As Integer = 0
        Dim Style As String = ""

        ' Hidden first so the clearing and redrawing below are not shown step by step; it stays
        ' hidden at the end unless the final visibility test passes.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        For Ndx = 1 To 4
            Select Case Ndx
                Case 1
                    Style = udtStyleText.Pocket1
                Case 2
                    Style = udtStyleText.Pocket2
                Case 3
                    Style = udtStyleText.Pocket3
                Case 4
                    Style = udtStyleText.Pocket4
            End Select
            ' Skipped slots leave the shared pocket size untouched. A style name that matches no
            ' case below still overwrites the size but draws nothing.
            If Style <> "No Pocket" Then
                ' With Option Strict off, the combo text is converted implicitly before division.
                ' For example, text "6" with dUnits 1 gives 6. Non-numeric text raises a
                ' conversion error here.
                udtSetting.UPocketHeight = cmbPocketHeight(Ndx).Text / udtGlobal.dUnits
                udtSetting.UPocketWidth = cmbPocketWidth(Ndx).Text / udtGlobal.dUnits

                Select Case Style
                    Case "Accordion"
                        AccordionPocket((Ndx))
                    Case "Angled"
                        AngledPocket((Ndx))
                    Case "Banded"
                        BandedPocket((Ndx))
                    Case "Baseball"
                        BaseballPocket((Ndx))
                    Case "Bellows"
                        BellowsPocket((Ndx))
                    Case "Box"
                        BoxPocket((Ndx))
                    Case "Cargo"
                        UpperCargoPocket((Ndx))
                    Case "Chevron"
                        ChevronPocket((Ndx))
                    Case "Diamond"
                        DiamondPocket((Ndx))
                    Case "Gathered"
                        GatheredBandPocket((Ndx))
                    Case "Gusset"
                        GussetPatchPocket((Ndx))
                    Case "Hoodie"
                        HoodiePocket((Ndx))
                    Case "Jeans"
                        JeansPatchPocket((Ndx))
                    Case "Patch"
                        PatchPocket((Ndx))
                    Case "Pleated Horizontal"
                        PleatedHorizontalPocket((Ndx))
                    Case "Pleated Vertical"
                        PleatedVerticalPocket((Ndx))
                    Case "Pointed"
                        PointedPocket((Ndx))
                    Case "Round"
                        RoundPocket((Ndx))
                    Case "Scalloped"
                        ScallopedPocket((Ndx))
                    Case "Tab"
                        TabPocket((Ndx))
                    Case "Tulip"
                        TulipPocket((Ndx))
                    Case "Tucked"
                        BandedTuckedPocket((Ndx))
                    Case "Vee Patch"
                        VeePatchPocket((Ndx))
                    Case "Welt"
                        ' Welt is the one pocket routine called without the slot index.
                        WeltPocket()
                    Case "Zip Patch"
                        ZipPatchPocket((Ndx))

                End Select
            End If

        Next Ndx
        For Ndx = 5 To 8
            Select Case Ndx
                Case 5
                    Style = udtStyleText.Pocket5
                Case 6
                    Style = udtStyleText.Pocket6
                Case 7
                    Style = udtStyleText.Pocket7
                Case 8
                    Style = udtStyleText.Pocket8
            End Select
            ' The flap slots are skipped on "No Flap" rather than "No Pocket". The size is
            ' rewritten the same way as for pocket slots.
            If Style <> "No Flap" Then
                udtSetting.UPocketHeight = cmbPocketHeight(Ndx).Text / udtGlobal.dUnits
                udtSetting.UPocketWidth = cmbPocketWidth(Ndx).Text / udtGlobal.dUnits
                Select Case Style
                    Case "Rectangle"
                        RectangleFlap((Ndx))
                    Case "Triangle"
                        TriangleFlap((Ndx))
                    Case "Chevron"
                        ChevronFlap((Ndx))
                    Case "Pleated"
                        PleatedFlap((Ndx))
                    Case "Angled"
                        SlantFlap((Ndx))
                    Case "Tucked"
                        TuckedFlap((Ndx))
                    Case "Bellows"
                        BellowsFlap((Ndx))
                    Case "Round"
                        RoundFlap((Ndx))
                    Case "Tulip"
                        TulipFlap((Ndx))
                    Case "Scalloped"
                        ScallopedFlap((Ndx))
                    Case "Pointed"
                        PointedFlap((Ndx))
                    Case "Diamond"
                        DiamondFlap((Ndx))
                    Case "Tab"
                        TabFlap((Ndx))
                    Case "Welt"
                        WeltPocket()
                End Select
            End If

        Next Ndx

        ' Default lower-pocket sizes are requested only for interface style 0, before the numeric
        ' LPocket code chooses a routine.
        If udtGlobal.InterfaceStyle = 0 Then
            Call GetDefaultPocketSizes(udtStyleText.LPocket, udtSetting.LPocketHeight, udtSetting.LPocketWidth)
        End If
        ' Codes outside 1 to 10 draw no lower pocket. Codes 5, 6, 7 and 9 share one bag routine.
        Select Case udtStyle.LPocket
            Case 1
                ZipPouchPocket()
            Case 2
                WeltPocket()
            Case 3
                Select Case giGarmentType
                    Case gtTop
                        ' For tops, a finished length of no more than one unit below hip depth
                        ' uses the upper variant. With HipDepth 8, a FinLength of 9 gives
                        ' UpperInseamPocket and 9.5 gives InseamPocket.
                        If udtSetting.FinLength <= udtSetting.HipDepth + 1 Then
                            UpperInseamPocket()
                        Else
                            InseamPocket()
                        End If
                    Case Else
                        InseamPocket()
                End Select
            Case 4
                ControlPocketBag()
            Case 5, 6, 7, 9
                PocketBag()
            Case 8
                SlashPocket()
            Case 10
                FrontHipPocket()
        End Select

        ' minX is handed to NonOverlapSymbols as its spacing argument. That step runs only after
        ' CreateBlocks and only when something was drawn.
        Dim minX As Double = 1
        CreateBlocks(gActiveCAD)

        If Not gActiveCAD.IsDrawingEmpty Then
            gActiveCAD.NonOverlapSymbols(minX)
        End If


        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            gActiveCAD.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Replaces the drawing with the accessory named by the style text. Some accessories come from
    ''' stored .las drawings under the system path; the others are drawn by their own routines. An
    ''' unmatched name leaves the drawing empty.
    ''' </summary>
    Friend Sub DrawAccessories()
        ' Never assigned, so its default value is what the scaling calls receive as their base
        ' point.
        Dim pt2 As Point2d
        Dim sPath As String = ""
        Dim Success As Boolean = False

        gActiveCAD.Visible = False

        gActiveCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                SpaWrap()
            Case "Neck Roll"
                sPath = gsSystemPath & "\Drawings\Accessories\NeckRoll.las"
                ' The load result is kept in Success but not examined afterwards.
                Success = gActiveCAD.LoadLAS(sPath)
            Case "Neck Pillow"
                NeckPillow()
            Case "Eye Mask"
                sPath = gsSystemPath & "\Drawings\Accessories\EyeMask.las"
                Success = gActiveCAD.LoadLAS(sPath)
            Case "Bath Mitt"
                sPath = gsSystemPath & "\Drawings\Accessories\BathMitt.las"
                Success = gActiveCAD.LoadLAS(sPath)
            Case "Turban"
                sPath = gsSystemPath & "\Drawings\Accessories\Turban.las"
                Success = gActiveCAD.LoadLAS(sPath)
            Case "Evening Gloves"
                ' The glove drawing is a fixed pattern sized for a circumference and length of 6.
                ' The upper pieces are scaled from it.
                gActiveCAD.LoadLAS(gsSystemPath & "\Drawings\Accessories\Straight_Gloves.las")
                Dim ptScale As Point2d
                ' Width scale is the relative increase over 6, plus 1. For example, Circum 9 gives
                ' (9-6)/6 = 0.5, so the scale is 1.5.
                ptScale.X = (udtAccess.Circum - 6) / 6
                ptScale.X = Math.Round(ptScale.X, 4) + 1
                ' Length for the front, back and side-front pieces grows by 0.0357 per whole unit
                ' over 6. CInt rounds half to even, so Length 13 gives 7 units and a scale of
                ' 1.2499, while 8.5 gives 2 units.
                ptScale.Y = CInt(udtAccess.Length - 6) * 0.0357 + 1
                ScaleSelectedPieces(lyUFront, pt2, ptScale)
                ScaleSelectedPieces(lyUBack, pt2, ptScale)
                ScaleSelectedPieces(lyUSFront, pt2, ptScale)
                ptScale.X = (udtAccess.Circum - 6) / 6
                ptScale.X = Math.Round(ptScale.X, 4) + 1
                ' The cuff-front piece scales length in proportion instead. Length 13 gives 7/6,
                ' rounded to 1.1667, so the scale is 2.1667.
                ptScale.Y = (udtAccess.Length - 6) / 6
                ptScale.Y = Math.Round(ptScale.Y, 4) + 1
                ScaleSelectedPieces(lyUCFront, pt2, ptScale)
                ' The narrower seam must be set before AddSeams reads it; afterwards it is set back
                ' to whatever it held before.
                Dim dPrevSeam As Double = udtSetting.SeamAll
                udtSetting.SeamAll = 0.125
                AddSeams(lyUFront, colUFront, True)
                AddSeams(lyUSFront, colUSFront, True)
                AddSeams(lyUCFront, colUCFront, True)
                AddSeams(lyUBack, colUBack, True)
                udtSetting.SeamAll = dPrevSeam
            Case "Thumbed Mitts"
                ThumbedMitts()
            Case "Chapel Mitts"
                ChapelMitts()
            Case "Oval Veil"
                OvalVeil()
            Case "Pointed Veil"
                PointedVeil()
            Case "Brimmed Hat"
                LargeBrimHat()
            Case "Shaped Hat"
                ShapedHat()
            Case "Sun Hat"
                SunHat()
            Case "Rain Hat"
                RainHat()
            Case "Winter Hat"
                WinterHat()
            Case "Scalloped Clutch"
                TieredScallopsPurse()
            Case "Gathered Clutch"
                GatheredClutch()
            Case "Clam Shell Purse"
                ClamShellPurse()
            Case "Reticule"
                BarrelPurse()
            Case "Hand Warmer"
                MuffReticule()
            Case "Garment Bag"
                GarmentBag()
            Case "Bottle Carrier"
                BottleCarrier()

        End Select

        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            gActiveCAD.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Returns True when front pieces should be combined for facing. Neckline codes 12, 14, 34 and
    ''' 35 always return False. Neckline 22 returns True except for "Sundress", which goes on to the
    ''' later tests. Neckline 23 returns True only with sleeve style 1. Reaching End Function
    ''' returns False by default.
    ''' </summary>
    Friend Function SetCombinationFacing() As Boolean
        ' The global is cleared on every call, before any return.
        gbComboFacing = False
        Select Case udtStyle.FNeckline
            Case 12, 14, 34, 35
                Return False
            Case 22
                If udtStyleText.UStyle = "Sundress" Then
                Else
                    Return True
                End If
            Case 23
                If udtStyle.SleeveStyle = 1 Then
                    Return True
                End If

        End Select
        'Don't pair 2 front garment pieces together
        If udtSetting.ShoulderLength < 0 And udtStyle.SleeveStyle = 1 Then
            ' With sleeve style 1, a negative shoulder length alone is enough to combine.
            Return True
        End If

        Select Case udtStyleText.UStyle
            ' For these style names, combination again depends only on sleeve style 1. Any other
            ' name or sleeve style ends with the default False.
            Case "Ballet", "Off Shoulder", "Strapped", "Halter", "Sleeveless", "Tank", "Jumper"
                'These styles line up front panels for PRINTING
                If udtStyle.SleeveStyle = 1 Then
                    Return True
                End If
        End Select

    End Function

End Module
