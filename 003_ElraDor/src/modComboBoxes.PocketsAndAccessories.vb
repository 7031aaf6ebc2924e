' Fills the drop-down lists of the pocket, flap, pocket-opening, accessory and seam combo boxes,
' then sets each box's Text from the stored values in udtSetting, udtAccess and udtStyleText.
' udtGlobal.iUnits chooses the list ranges: in mode 0 most values are shown as stored, and in mode
' 1 stored values are multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals.
' Every list is cleared before it is filled, so calling either method again does not duplicate
' items. LoadAccessoriesComboBoxes rebuilds only pocket slot 1 and flap slot 5 of the arrays that
' LoadPocketComboBoxes fills in full, and it can change udtSetting.SeamAll. Only
' LoadPocketComboBoxes catches exceptions; it reports them through GeneralError.
Partial Module modComboBoxes
    ''' <summary>
    ''' Expects cmbPocket, cmbPocketHeight and cmbPocketWidth to be indexable from 1 to 8. Slots 1
    ''' to 4 get pocket styles and slots 5 to 8 get flap styles, whatever the comments above each
    ''' loop say.
    ''' </summary>
    Friend Sub LoadPocketComboBoxes()
        Dim dPock As Double = 0
        Dim iPck As Integer = 0
        Try
            For iPck = 1 To 8
                ' Reset FlapStyle combos.
                cmbPocket(iPck).Properties.Items.Clear()
            Next iPck
            ' Slots 1 to 4 get 25 pocket styles, with "No Pocket" as the first entry.
            For iPck = 1 To 4
                ' Reset PocketStyle1 combos.
                cmbPocket(iPck).Properties.Items.Add("No Pocket")
                cmbPocket(iPck).Properties.Items.Add("Accordion")
                cmbPocket(iPck).Properties.Items.Add("Angled")
                cmbPocket(iPck).Properties.Items.Add("Banded")
                cmbPocket(iPck).Properties.Items.Add("Baseball")
                cmbPocket(iPck).Properties.Items.Add("Bellows")
                cmbPocket(iPck).Properties.Items.Add("Box")
                cmbPocket(iPck).Properties.Items.Add("Cargo")
                cmbPocket(iPck).Properties.Items.Add("Chevron")
                cmbPocket(iPck).Properties.Items.Add("Diamond")
                cmbPocket(iPck).Properties.Items.Add("Gathered")
                cmbPocket(iPck).Properties.Items.Add("Gusset")
                cmbPocket(iPck).Properties.Items.Add("Hoodie")
                cmbPocket(iPck).Properties.Items.Add("Jeans")
                cmbPocket(iPck).Properties.Items.Add("Patch")
                cmbPocket(iPck).Properties.Items.Add("Pleated Horizontal")
                cmbPocket(iPck).Properties.Items.Add("Pleated Vertical")
                cmbPocket(iPck).Properties.Items.Add("Pointed")
                cmbPocket(iPck).Properties.Items.Add("Round")
                cmbPocket(iPck).Properties.Items.Add("Scalloped")
                cmbPocket(iPck).Properties.Items.Add("Tab")
                cmbPocket(iPck).Properties.Items.Add("Tucked")
                cmbPocket(iPck).Properties.Items.Add("Tulip")
                cmbPocket(iPck).Properties.Items.Add("Vee Patch")
                cmbPocket(iPck).Properties.Items.Add("Zip Patch")
            Next iPck
            ' Slots 5 to 8 get 14 flap styles, with "No Flap" as the first entry.
            For iPck = 5 To 8
                ' Reset PocketStyle4 combos.
                cmbPocket(iPck).Properties.Items.Add("No Flap")
                cmbPocket(iPck).Properties.Items.Add("Angled")
                cmbPocket(iPck).Properties.Items.Add("Bellows")
                cmbPocket(iPck).Properties.Items.Add("Chevron")
                cmbPocket(iPck).Properties.Items.Add("Diamond")
                cmbPocket(iPck).Properties.Items.Add("Round")
                cmbPocket(iPck).Properties.Items.Add("Pleated")
                cmbPocket(iPck).Properties.Items.Add("Pointed")
                cmbPocket(iPck).Properties.Items.Add("Rectangle")
                cmbPocket(iPck).Properties.Items.Add("Scalloped")
                cmbPocket(iPck).Properties.Items.Add("Tab")
                cmbPocket(iPck).Properties.Items.Add("Triangle")
                cmbPocket(iPck).Properties.Items.Add("Tucked")
                cmbPocket(iPck).Properties.Items.Add("Tulip")
            Next iPck
            ' Text is assigned only after the lists are filled, and each slot takes the
            ' udtStyleText field with the same number.
            cmbPocket(1).Text = udtStyleText.Pocket1
            cmbPocket(2).Text = udtStyleText.Pocket2
            cmbPocket(3).Text = udtStyleText.Pocket3
            cmbPocket(4).Text = udtStyleText.Pocket4
            cmbPocket(5).Text = udtStyleText.Pocket5
            cmbPocket(6).Text = udtStyleText.Pocket6
            cmbPocket(7).Text = udtStyleText.Pocket7
            cmbPocket(8).Text = udtStyleText.Pocket8
            iPck = 0
            For iPck = 1 To 8
                ' Reset PocketHt combos.
                cmbPocketHeight(iPck).Properties.Items.Clear()
                cmbPocketWidth(iPck).Properties.Items.Clear()
            Next iPck
            ' Slots 1 to 4 are pockets, so their Text comes from the UPocket settings. The flap
            ' loop below uses the same ranges with the UFlap settings.
            For iPck = 1 To 4
                Select Case udtGlobal.iUnits
                Case 0
                    ' Mode 0 lists 2, 2.5 and so on up to 15, which is 27 values. 15 is included
                    ' because the loop stops only once dPock is past it.
                    dPock = 2
                    Do Until dPock > 15
                        cmbPocketHeight(iPck).Properties.Items.Add(dPock)
                        cmbPocketWidth(iPck).Properties.Items.Add(dPock)
                        dPock += 0.5
                    Loop
                    ' In mode 0 the stored height and width are shown without scaling by dUnits.
                    cmbPocketHeight(iPck).Text = CStr(udtSetting.UPocketHeight)
                    cmbPocketWidth(iPck).Text = CStr(udtSetting.UPocketWidth)
                Case 1
                    ' Mode 1 lists 5 to 37.5 in steps of 1.25, which is also 27 values. Math.Round
                    ' rounds halves to even, so 6.25 is listed as 6.2 and 8.75 as 8.8.
                    dPock = 5
                    Do Until dPock > 37.5
                        cmbPocketHeight(iPck).Properties.Items.Add(Math.Round(dPock, 1))
                        cmbPocketWidth(iPck).Properties.Items.Add(Math.Round(dPock, 1))
                        dPock += 1.25
                    Loop
                    ' The stored value is scaled by dUnits and rounded to RoundUnits decimals, so
                    ' it may not match a listed entry exactly.
                    cmbPocketHeight(iPck).Text = CStr(Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    cmbPocketWidth(iPck).Text = CStr(Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
                End Select
            Next iPck
            For iPck = 5 To 8
                Select Case udtGlobal.iUnits
                Case 0
                    dPock = 2
                    Do Until dPock > 15
                        cmbPocketHeight(iPck).Properties.Items.Add(dPock)
                        cmbPocketWidth(iPck).Properties.Items.Add(dPock)
                        dPock += 0.5
                    Loop
                    ' Flap slots show the stored flap height and width unscaled in mode 0.
                    cmbPocketHeight(iPck).Text = CStr(udtSetting.UFLapHeight)
                    cmbPocketWidth(iPck).Text = CStr(udtSetting.UFlapWidth)
                Case 1
                    dPock = 5
                    Do Until dPock > 37.5
                        cmbPocketHeight(iPck).Properties.Items.Add(Math.Round(dPock, 1))
                        cmbPocketWidth(iPck).Properties.Items.Add(Math.Round(dPock, 1))
                        dPock += 1.25
                    Loop
                    cmbPocketHeight(iPck).Text = CStr(Math.Round(udtSetting.UFLapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    cmbPocketWidth(iPck).Text = CStr(Math.Round(udtSetting.UFlapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
                End Select
            Next iPck

            ' The single lower-pocket height combo uses the same two ranges as the pocket slots.
            cmbLPocketHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
            Case 0
                dPock = 2
                Do Until dPock > 15
                    cmbLPocketHeight.Properties.Items.Add(dPock)
                    dPock += 0.5
                Loop
            Case 1
                dPock = 5
                Do Until dPock > 37.5
                    cmbLPocketHeight.Properties.Items.Add(Math.Round(dPock, 1))
                    dPock += 1.25
                Loop
            End Select
            ' Unlike the upper pocket slots, this Text is scaled by dUnits in both unit modes.
            cmbLPocketHeight.Text = CStr(Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))

            ' Reset PktOpen combo.
            cmbPktOpen.Properties.Items.Clear()
            ' Reset PktDepth combo.
            cmbPktDepth.Properties.Items.Clear()
            ' Reset BagDepth combo.
            cmbPktBag.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
            Case 0
                ' The largest opening is an eighth of the eased hip minus 1. For example, HipCir
                ' 38 and HipEase 2 give 40 / 8 - 1 = 4, so the list is 1, 1.5 up to 4, which is 7
                ' entries. If the limit is below 1, the list stays empty.
                Dim dMaxWid As Double = (udtMeas.HipCir + udtSetting.HipEase) / 8 - 1
                dPock = 1
                Do Until dPock > dMaxWid
                    cmbPktOpen.Properties.Items.Add(Math.Round(dPock, 2))
                    dPock += 0.5
                Loop
                ' CInt rounds HipDepth to a whole number, with halves going to even, before the
                ' range is taken. For example, HipDepth 8 gives a minimum of 2 and a maximum of
                ' 7.5, so there are 23 entries in quarter steps.
                Dim dMin As Double = CInt(udtSetting.HipDepth) / 4
                Dim dMaxDepth As Double = CInt(udtSetting.HipDepth) - 0.5
                dPock = dMin
                Do Until dPock > dMaxDepth
                    cmbPktDepth.Properties.Items.Add(Math.Round(dPock, 2))
                    dPock += 0.25
                Loop
                ' The bag depth limit is 14 minus HipDepth, rounded to a whole number. HipDepth 8
                ' gives 6, so the list is 1 to 6 in quarter steps, 21 entries. A HipDepth of 13.5
                ' or more gives a limit of 0 or less, and no entries.
                Dim dMaxDepth2 As Double = CInt(14 - udtSetting.HipDepth)
                dPock = 1
                Do Until dPock > dMaxDepth2
                    cmbPktBag.Properties.Items.Add(Math.Round(dPock, 2))
                    dPock += 0.25
                Loop

                ' In mode 0 the three pocket values are shown as stored.
                cmbPktOpen.Text = CStr(udtSetting.PktOpen)
                cmbPktDepth.Text = CStr(udtSetting.PktDepth)
                cmbPktBag.Text = CStr(udtSetting.BagDepth)
            Case 1
                ' Mode 1 offers a fixed opening list that does not depend on hip size: 2.5, 3.75,
                ' 5, 6.25 and 7.5.
                Dim dMaxWid As Double = 7.5
                dPock = 2.5
                Do Until dPock > dMaxWid
                    cmbPktOpen.Properties.Items.Add(Math.Round(dPock, 1))
                    dPock += 1.25
                Loop
                ' The range runs from a third of HipDepth to HipDepth minus 1, both scaled and
                ' rounded, in whole steps. For example, HipDepth 9 with a dUnits of 2 gives 6 to
                ' 16, which is 11 entries.
                Dim dMin As Double = Math.Round(((udtSetting.HipDepth / 3) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                Dim dMaxDepth As Double = Math.Round(((udtSetting.HipDepth - 1) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                dPock = dMin
                Do Until dPock > dMaxDepth
                    cmbPktDepth.Properties.Items.Add(Math.Round(dPock, 1))
                    dPock += 1
                Loop
                ' The bag limit is scaled and then rounded to a whole number. The list starts at 3
                ' in half steps, so it is empty when the limit is below 3.
                Dim dMaxDepth2 As Double = CInt(((14 - udtSetting.HipDepth) * udtGlobal.dUnits))
                dPock = 3
                Do Until dPock > dMaxDepth2
                    cmbPktBag.Properties.Items.Add(Math.Round(dPock, 2))
                    dPock += 0.5
                Loop

                cmbPktOpen.Text = CStr(Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits))
                cmbPktDepth.Text = CStr(Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
                cmbPktBag.Text = CStr(Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            End Select

        Catch ex As Exception
            ' The current method's name is passed along so that GeneralError can identify where
            ' the failure happened.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Has no exception handler, so any error here reaches the caller. Besides filling the
    ''' accessory lists, it rebuilds pocket slot 1, flap slot 5 and the seam combo.
    ''' </summary>
    Friend Sub LoadAccessoriesComboBoxes()
        Dim dGauge As Double

        ' For Seam combo
        ' If SeamAll has not been set, set it to half an inch
        ' Otherwise, the combo box text and stich length might not line up.
        If udtSetting.SeamAll = 0 Then
            udtSetting.SeamAll = 0.5
        End If

        ' For vertical opening measure
        cmbOpenHeight.Properties.Items.Clear()
        Dim dMin, dMax As Double
        ' The list starts at 1 unit scaled and rounded, and steps by 0.5 up to 8 scaled units. If
        ' dMin is not a multiple of 0.5, every entry keeps its fraction. With a dUnits of 1 the
        ' list is 1 to 8, which is 15 entries.
        dMin = Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits)
        dMax = Math.Round(8 * udtGlobal.dUnits, udtGlobal.RoundUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbOpenHeight.Properties.Items.Add(dGauge)
            dGauge += 0.5
        Loop
        ' Text shows the stored height scaled the same way, whether or not it lands on a listed
        ' step.
        cmbOpenHeight.Text = CStr(Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))

        ' For horizontal opening, buttonholes, measure
        cmbOpenWidth.Properties.Items.Clear()
        ' The horizontal opening uses the same range and step as the vertical one.
        dMin = Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits)
        dMax = Math.Round(8 * udtGlobal.dUnits, udtGlobal.RoundUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbOpenWidth.Properties.Items.Add(dGauge)
            dGauge += 0.5
        Loop
        cmbOpenWidth.Text = CStr(Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))

        cmbADepth.Properties.Items.Clear()
        ' These accessory ranges are rounded to whole numbers by CInt and step by 1. The Text is
        ' also passed through CInt, so it lines up with the integer entries.
        dMin = CInt(1 * udtGlobal.dUnits)
        dMax = CInt(20 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbADepth.Properties.Items.Add(dGauge)
            dGauge += 1
        Loop
        ' Depth is shown as a whole number, so any fraction in udtAccess.Depth is rounded away.
        cmbADepth.Text = CStr(CInt(udtAccess.Depth * udtGlobal.dUnits))

        cmbADiameter.Properties.Items.Clear()
        dMin = CInt(1 * udtGlobal.dUnits)
        dMax = CInt(20 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbADiameter.Properties.Items.Add(dGauge)
            dGauge += 1
        Loop
        cmbADiameter.Text = CStr(CInt(udtAccess.Diameter * udtGlobal.dUnits))

        cmbAHeight.Properties.Items.Clear()
        dMin = CInt(1 * udtGlobal.dUnits)
        ' Height runs to 40 scaled units, while depth and diameter stop at 20.
        dMax = CInt(40 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbAHeight.Properties.Items.Add(dGauge)
            dGauge += 1
        Loop
        cmbAHeight.Text = CStr(CInt(udtAccess.Height * udtGlobal.dUnits))

        cmbAWidth.Properties.Items.Clear()
        dMin = CInt(1 * udtGlobal.dUnits)
        ' Width runs to 30 scaled units.
        dMax = CInt(30 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbAWidth.Properties.Items.Add(dGauge)
            dGauge += 1
        Loop
        cmbAWidth.Text = CStr(CInt(udtAccess.Width * udtGlobal.dUnits))

        cmbACircum.Properties.Items.Clear()
        ' Circumference steps by 0.5 from a whole-number start, so with a dUnits of 1 it lists 7
        ' to 30, which is 47 entries. Its Text is still rounded to a whole number.
        dMin = CInt(7 * udtGlobal.dUnits)
        dMax = CInt(30 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbACircum.Properties.Items.Add(dGauge)
            dGauge += 0.5
        Loop
        cmbACircum.Text = CStr(CInt(udtAccess.Circum * udtGlobal.dUnits))

        cmbALength.Properties.Items.Clear()
        dMin = CInt(5 * udtGlobal.dUnits)
        ' Length covers 5 to 50 scaled units in whole steps.
        dMax = CInt(50 * udtGlobal.dUnits)
        dGauge = dMin
        Do Until dGauge > dMax
            cmbALength.Properties.Items.Add(dGauge)
            dGauge += 1
        Loop
        cmbALength.Text = CStr(CInt(udtAccess.Length * udtGlobal.dUnits))

        ' Check Pocket flap
        cmbPocket(1).Properties.Items.Clear()
        ' Only pocket slot 1 and flap slot 5 are rebuilt here, with the same 25 pocket and 14 flap
        ' entries that LoadPocketComboBoxes uses.
        cmbPocket(5).Properties.Items.Clear()
        cmbPocket(1).Properties.Items.Add("No Pocket")
        cmbPocket(1).Properties.Items.Add("Accordion")
        cmbPocket(1).Properties.Items.Add("Angled")
        cmbPocket(1).Properties.Items.Add("Banded")
        cmbPocket(1).Properties.Items.Add("Baseball")
        cmbPocket(1).Properties.Items.Add("Bellows")
        cmbPocket(1).Properties.Items.Add("Box")
        cmbPocket(1).Properties.Items.Add("Cargo")
        cmbPocket(1).Properties.Items.Add("Chevron")
        cmbPocket(1).Properties.Items.Add("Diamond")
        cmbPocket(1).Properties.Items.Add("Gathered")
        cmbPocket(1).Properties.Items.Add("Gusset")
        cmbPocket(1).Properties.Items.Add("Hoodie")
        cmbPocket(1).Properties.Items.Add("Jeans")
        cmbPocket(1).Properties.Items.Add("Patch")
        cmbPocket(1).Properties.Items.Add("Pleated Horizontal")
        cmbPocket(1).Properties.Items.Add("Pleated Vertical")
        cmbPocket(1).Properties.Items.Add("Pointed")
        cmbPocket(1).Properties.Items.Add("Round")
        cmbPocket(1).Properties.Items.Add("Scalloped")
        cmbPocket(1).Properties.Items.Add("Tab")
        cmbPocket(1).Properties.Items.Add("Tucked")
        cmbPocket(1).Properties.Items.Add("Tulip")
        cmbPocket(1).Properties.Items.Add("Vee Patch")
        cmbPocket(1).Properties.Items.Add("Zip Patch")

        cmbPocket(5).Properties.Items.Add("No Flap")
        cmbPocket(5).Properties.Items.Add("Angled")
        cmbPocket(5).Properties.Items.Add("Bellows")
        cmbPocket(5).Properties.Items.Add("Chevron")
        cmbPocket(5).Properties.Items.Add("Diamond")
        cmbPocket(5).Properties.Items.Add("Round")
        cmbPocket(5).Properties.Items.Add("Pleated")
        cmbPocket(5).Properties.Items.Add("Pointed")
        cmbPocket(5).Properties.Items.Add("Rectangle")
        cmbPocket(5).Properties.Items.Add("Scalloped")
        cmbPocket(5).Properties.Items.Add("Tab")
        cmbPocket(5).Properties.Items.Add("Triangle")
        cmbPocket(5).Properties.Items.Add("Tucked")
        cmbPocket(5).Properties.Items.Add("Tulip")

        ' Each rebuilt slot takes its text back from udtStyleText after its list is filled.
        cmbPocket(1).Text = udtStyleText.Pocket1
        cmbPocket(5).Text = udtStyleText.Pocket5

        ' *****************
        ' Pocket Dims
        ' *****************
        dGauge = 0
        cmbPocketHeight(1).Properties.Items.Clear()
        cmbPocketWidth(1).Properties.Items.Clear()

        Select Case udtGlobal.iUnits
        ' Pocket slot 1 uses the 2 to 15 half-step list in mode 0.
        Case 0
            dGauge = 2
            Do Until dGauge > 15
                cmbPocketHeight(1).Properties.Items.Add(dGauge)
                cmbPocketWidth(1).Properties.Items.Add(dGauge)
                dGauge += 0.5
            Loop
        Case 1
            ' In mode 1 this slot lists the whole numbers 5 to 38, which is 34 entries. This
            ' differs from flap slot 5 below, which keeps the 1.25 step.
            dGauge = 5
            Do Until dGauge > 38
                cmbPocketHeight(1).Properties.Items.Add(dGauge)
                cmbPocketWidth(1).Properties.Items.Add(dGauge)
                dGauge += 1
            Loop
        End Select
        ' Here the pocket Text is scaled by dUnits in both unit modes.
        cmbPocketHeight(1).Text = CStr(Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))
        cmbPocketWidth(1).Text = CStr(Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))

        cmbPocketHeight(5).Properties.Items.Clear()
        cmbPocketWidth(5).Properties.Items.Clear()

        Select Case udtGlobal.iUnits
        Case 0
            dGauge = 2
            Do Until dGauge > 15
                cmbPocketHeight(5).Properties.Items.Add(dGauge)
                cmbPocketWidth(5).Properties.Items.Add(dGauge)
                dGauge += 0.5
            Loop
        Case 1
            dGauge = 5
            ' Flap slot 5 repeats the 1.25-step range used in LoadPocketComboBoxes.
            Do Until dGauge > 37.5
                cmbPocketHeight(5).Properties.Items.Add(Math.Round(dGauge, 1))
                cmbPocketWidth(5).Properties.Items.Add(Math.Round(dGauge, 1))
                dGauge += 1.25
            Loop
        End Select
        ' The flap size is scaled and rounded before display, as in mode 1 of
        ' LoadPocketComboBoxes.
        cmbPocketHeight(5).Text = CStr(Math.Round(udtSetting.UFLapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))
        cmbPocketWidth(5).Text = CStr(Math.Round(udtSetting.UFlapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))

        ' Reset Seam combo.
        cmbSeams.Properties.Items.Clear()
        Select Case udtGlobal.iUnits
        Case 0
            ' Mode 0 lists 0 to 1.25 in eighths, which is 11 entries, and shows SeamAll as stored.
            dGauge = 0
            Do Until dGauge > 1.25
                cmbSeams.Properties.Items.Add(dGauge)
                dGauge += 0.125
            Loop
            cmbSeams.Text = CStr(udtSetting.SeamAll)
        Case 1
            ' Mode 1 offers nine fixed seam labels. The first is added as the integer 0 and the
            ' rest as strings.
            cmbSeams.Properties.Items.Add(0)
            cmbSeams.Properties.Items.Add(CStr(0.3))
            cmbSeams.Properties.Items.Add(CStr(0.6))
            cmbSeams.Properties.Items.Add(CStr(1))
            cmbSeams.Properties.Items.Add(CStr(1.3))
            cmbSeams.Properties.Items.Add(CStr(1.6))
            cmbSeams.Properties.Items.Add(CStr(2))
            cmbSeams.Properties.Items.Add(CStr(2.5))
            cmbSeams.Properties.Items.Add(CStr(3))
            ' SeamAll must equal one of these fractions exactly to pick a label, and if none
            ' matches, Text is left as it was. Because a zero SeamAll was replaced by 0.5 at the
            ' top, an unset seam lands on 12/24 and shows 1.3.
            Select Case udtSetting.SeamAll
            Case 0
                cmbSeams.Text = CStr(0)
            Case 3 / 24
                cmbSeams.Text = CStr(0.3)
            Case 6 / 24
                cmbSeams.Text = CStr(0.6)
            Case 9 / 24
                cmbSeams.Text = CStr(1)
            Case 12 / 24
                cmbSeams.Text = CStr(1.3)
            ' Both 0.64 and 5/8 (0.625) select the same label, 1.6.
            Case 0.64, 5 / 8
                cmbSeams.Text = CStr(1.6)
            Case 18 / 24
                cmbSeams.Text = CStr(2)
            Case 21 / 24
                cmbSeams.Text = CStr(2.5)
            Case 24 / 24
                cmbSeams.Text = CStr(3)
            End Select
        End Select
    End Sub

End Module
