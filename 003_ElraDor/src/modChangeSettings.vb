''' <summary>
''' Fills the option lists of the garment-setting combo boxes held in modControlArrays and shows the
''' current setting in each box's Text. Each Change routine clears its combo, picks a range and step
''' from a style code in udtStyle (or udtStyleText, a parameter or the garment type) and the units
''' index udtGlobal.iUnits, and adds the values. It may then clamp or reset the matching field of
''' udtSetting, and writes that field times udtGlobal.dUnits, rounded to RoundUnits digits, into the
''' Text. Many resets are skipped while gbLoadStyle is set, so a loaded style keeps its stored
''' values. ChangeNotchDepth reads the FNeckDepth left by ChangeFrontNeckDepth, and one
''' ChangeFrontNeckDepth branch reads the RaiseWaist set by ChangeRaiseWaistline, so their lists
''' follow whatever those calls last stored.
''' </summary>
Module modChangeSettings
    ''' <summary>
    ''' Rebuilds both collar band lists for the current collar style. It has no exception handler,
    ''' so any error reaches the caller, unlike most routines here that report through GeneralError.
    ''' </summary>
    Friend Sub ChangeCollarBand()
        Dim iBandBase As Integer

        ' Both lists are emptied before branching, so items from the previous style never linger;
        ' every branch below refills both.
        modControlArrays.cmbCollarBandWidth.Properties.Items.Clear()
        modControlArrays.cmbCollarBandHeight.Properties.Items.Clear()

        Select Case modStructures.udtStyle.CollarStyle
            Case 10, 16, 17
                ' The band base is the back and front neck lengths plus one, rounded by CInt to
                ' the nearest whole number, with .5 going to the even neighbour. For example 3.2 +
                ' 4.1 + 1 = 8.3 gives 8.
                iBandBase = CInt(gdBNeckLength + gdFNeckLength + 1)
                ' A width below the band base or above 12 becomes 10, or the band base when that is
                ' larger. There is no lower bound on the height, only the floor of 10 below.
                If modStructures.udtSetting.CollarBandWidth < iBandBase Or modStructures.udtSetting.CollarBandWidth > 12 Then modStructures.udtSetting.CollarBandWidth = System.Math.Max(10, iBandBase)
                If modStructures.udtSetting.CollarBandHeight < 10 Then modStructures.udtSetting.CollarBandHeight = 14
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' The list runs from the whole-number band base up to 12 in half steps. A
                        ' base of 8 gives 8, 8.5 … 12, nine items. A base above 12 leaves the list
                        ' empty.
                        For Sng As Double = iBandBase To 12 Step 0.5
                            modControlArrays.cmbCollarBandWidth.Properties.Items.Add(Sng)
                        Next
                    Case 1
                        ' For unit index 1 the base is scaled by dUnits and rounded to an integer,
                        ' then stepped by 1.25 up to a fixed 30. Each item is rounded to one
                        ' decimal with Math.Round's default to-even rule, so 20 + 1.25 = 21.25 is
                        ' listed as 21.2.
                        For Sng As Double = CInt(iBandBase * modStructures.udtGlobal.dUnits) To 30 Step 1.25
                            modControlArrays.cmbCollarBandWidth.Properties.Items.Add(System.Math.Round(Sng, 1))
                        Next
                End Select
                ' The height list does not depend on the band base. Unit index 0 gives 10 to 16 by
                ' 0.5, and unit index 1 gives 25 to 40 by 1.25; each has 13 items.
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' Do Until tests before each pass, so the upper end is included when the
                        ' steps land on it exactly, as 16 does here.
                        Dim Sng As Double = 10
                        Do Until Sng > 16
                            modControlArrays.cmbCollarBandHeight.Properties.Items.Add(Sng)
                            Sng += 0.5
                        Loop
                    Case 1
                        Dim Sng As Double = 25
                        Do Until Sng > 40
                            modControlArrays.cmbCollarBandHeight.Properties.Items.Add(System.Math.Round(Sng, 1))
                            Sng += 1.25
                        Loop
                End Select
            ' Every other collar style gets a narrow band. Only values that are too large are
            ' reset: a width above 2 becomes 1 and a height above 1 becomes 0.5. Small or negative
            ' stored values are left as they are.
            Case Else
                If modStructures.udtSetting.CollarBandWidth > 2 Then modStructures.udtSetting.CollarBandWidth = 1
                If modStructures.udtSetting.CollarBandHeight > 1 Then modStructures.udtSetting.CollarBandHeight = 0.5
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' The width list is 0.5 to 2 in eighths, 13 items. For unit index 1 it is
                        ' 1.25, 2.5, 3.75, 5, shown after one-decimal rounding as 1.2, 2.5, 3.8
                        ' and 5.
                        Dim Sng As Double = 0.5
                        Do Until Sng > 2
                            modControlArrays.cmbCollarBandWidth.Properties.Items.Add(Sng)
                            Sng += 0.125
                        Loop
                    Case 1
                        Dim Sng As Double = 1.25
                        Do Until Sng > 5
                            modControlArrays.cmbCollarBandWidth.Properties.Items.Add(System.Math.Round(Sng, 1))
                            Sng += 1.25
                        Loop
                End Select
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' The height list starts at zero: 0 to 1 in eighths gives 9 items, and for
                        ' unit index 1, 0 to 2.5 by 0.5 gives 6.
                        Dim Sng As Double = 0
                        Do Until Sng > 1
                            modControlArrays.cmbCollarBandHeight.Properties.Items.Add(Sng)
                            Sng += 0.125
                        Loop
                    Case 1
                        Dim Sng As Double = 0
                        Do Until Sng > 2.5
                            modControlArrays.cmbCollarBandHeight.Properties.Items.Add(System.Math.Round(Sng, 1))
                            Sng += 0.5
                        Loop
                End Select
        End Select
        ' The Text shows the stored setting scaled into display units, not a list entry, so it can
        ' hold a value that none of the items match exactly.
        modControlArrays.cmbCollarBandWidth.Text = System.Math.Round(modStructures.udtSetting.CollarBandWidth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
        modControlArrays.cmbCollarBandHeight.Text = System.Math.Round(modStructures.udtSetting.CollarBandHeight * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' Rebuilds the collar width list. The front neckline is checked first and decides the case
    ''' before the collar style is looked at.
    ''' </summary>
    Friend Sub ChangeCollarWidth()
        Dim sngIncre As Double = 0

        Try

            modControlArrays.cmbCollar.Properties.Items.Clear()

            ' Neckline 31 takes precedence over any collar style and always ends with CollarWidth
            ' set to 1.
            Select Case modStructures.udtStyle.FNeckline
                Case 31
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Unit index 0 lists 1, 1.5 and 2. Unit index 1 lists 2.5, 3.5 and
                            ' 4.5; the next value, 5.5, passes the cap of 5.
                            sngIncre = 1
                            Do Until sngIncre > 2
                                modControlArrays.cmbCollar.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            sngIncre = 2.5
                            Do Until sngIncre > 5
                                modControlArrays.cmbCollar.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                sngIncre += 1
                            Loop
                    End Select
                    ' This assignment ignores gbLoadStyle, so a loaded style's collar width is
                    ' replaced as well.
                    modStructures.udtSetting.CollarWidth = 1
                Case Else
                    Select Case modStructures.udtStyle.CollarStyle
                        Case 19, 20
                            ' Collar styles 19 and 20 keep their width only within 4 to 12
                            ' inclusive; any value outside, including zero, becomes 6.
                            If modStructures.udtSetting.CollarWidth < 4 Or modStructures.udtSetting.CollarWidth > 12 Then modStructures.udtSetting.CollarWidth = 6
                            Select Case modStructures.udtGlobal.iUnits
                                Case 0
                                    ' The list is 4 to 12 by 0.5 (17 items), or 10 to 30 by 1.25
                                    ' for unit index 1 (also 17 items, rounded to one decimal).
                                    sngIncre = 4
                                    Do Until sngIncre > 12
                                        modControlArrays.cmbCollar.Properties.Items.Add(sngIncre)
                                        sngIncre += 0.5
                                    Loop
                                Case 1
                                    sngIncre = 10
                                    Do Until sngIncre > 30
                                        modControlArrays.cmbCollar.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                        sngIncre += 1.25
                                    Loop
                            End Select
                        Case Else
                            ' All other collar styles cap the width at 5 by resetting larger
                            ' values to 2; there is no lower bound.
                            If modStructures.udtSetting.CollarWidth > 5 Then modStructures.udtSetting.CollarWidth = 2
                            Select Case modStructures.udtGlobal.iUnits
                                Case 0
                                    ' The list is 0.5 to 6 in eighths, 45 items, or 1.25 to 15 by
                                    ' 1.25, 12 items, for unit index 1.
                                    sngIncre = 0.5
                                    Do Until sngIncre > 6
                                        modControlArrays.cmbCollar.Properties.Items.Add(sngIncre)
                                        sngIncre += 0.125
                                    Loop
                                Case 1
                                    sngIncre = 1.25
                                    Do Until sngIncre > 15
                                        modControlArrays.cmbCollar.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                        sngIncre += 1.25
                                    Loop
                            End Select
                    End Select
            End Select
            ' The stored width is shown scaled by dUnits and rounded to RoundUnits digits.
            modControlArrays.cmbCollar.Text = System.Math.Round(modStructures.udtSetting.CollarWidth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
        Catch ex As Exception
            ' The current method's name is found by reflection and passed with the exception, so
            ' the report names ChangeCollarWidth.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the finished-length list for a sheath. Every value is the base measurement Cb plus the
    ''' offset kept in FinLength, and iLength chooses the range. The routine also sets
    ''' gbLengthChanged: False for option 1 and for unknown options, True for options 2, 3 and 4.
    ''' </summary>
    Friend Sub ChangeFinishedSheathLength(ByVal iLength As Integer)
        Dim iIncre As Integer = 0

        Try

            ' The list is cleared once here, and every case, including Case Else, refills it.
            modControlArrays.cmbLength.Properties.Items.Clear()

            Select Case iLength
                Case 1
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' The lower end is the rounded Cb plus a third of HipDepth, rounded
                            ' again; the upper end is the rounded Cb plus KneeDepth less 4. With
                            ' Cb 16.4, HipDepth 8 and KneeDepth 22 that is 16 + 2.67 → 19 up to 16
                            ' + 18 = 34, one item per whole unit.
                            Dim iMin As Integer = CInt(CInt(modStructures.udtMeas.Cb) + (modStructures.udtSetting.HipDepth / 3))
                            Dim iMax As Integer = CInt(modStructures.udtMeas.Cb) + CInt(modStructures.udtSetting.KneeDepth - 4)
                            iIncre = iMin
                            Do Until iIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                                iIncre += 1
                            Loop
                        Case 1
                            ' For unit index 1 the same bounds are computed before rounding,
                            ' scaled by dUnits and then rounded to integers. The list steps by 3
                            ' rather than 1.
                            Dim iMin As Integer = CInt((modStructures.udtMeas.Cb + (modStructures.udtSetting.HipDepth / 3)) * modStructures.udtGlobal.dUnits)
                            Dim iMax As Integer = CInt((modStructures.udtMeas.Cb + (modStructures.udtSetting.KneeDepth - 4)) * modStructures.udtGlobal.dUnits)
                            iIncre = iMin
                            Do Until iIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                                iIncre += 3
                            Loop
                    End Select
                    ' Both sides are rounded before comparing. If the finished length would pass
                    ' the knee-based ceiling, the offset is pulled to KneeDepth − 5, one below
                    ' that ceiling.
                    If CInt(modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) > CInt(modStructures.udtMeas.Cb + (modStructures.udtSetting.KneeDepth - 4)) Then
                        modStructures.udtSetting.FinLength = CInt(modStructures.udtSetting.KneeDepth - 5)
                    End If
                    ' This runs after the clamp above and overrides it. Unless a style is loading
                    ' with a nonzero offset, FinLength becomes HipDepth rounded to a whole number.
                    If Not modGlobals.gbLoadStyle Or modStructures.udtSetting.FinLength = 0 Then modStructures.udtSetting.FinLength = CInt(modStructures.udtSetting.HipDepth)
                    ' Unlike most routines here, the length is shown as a whole number: CInt of
                    ' (Cb + FinLength) × dUnits.
                    modControlArrays.cmbLength.Text = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) * modStructures.udtGlobal.dUnits).ToString
                    modGlobals.gbLengthChanged = False
                Case 2
                    ' Option 2 has no units branch. The bounds Cb and Cb + 4 are scaled first, and
                    ' whole-number steps are then taken in display units.
                    Dim iMin As Integer = CInt(modStructures.udtMeas.Cb * modStructures.udtGlobal.dUnits)
                    Dim iMax As Integer = CInt((modStructures.udtMeas.Cb + 4) * modStructures.udtGlobal.dUnits)
                    iIncre = iMin
                    Do Until iIncre > iMax
                        modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                        iIncre += 1
                    Loop
                    ' The offset is zeroed, so the shown length equals Cb, unless a style is
                    ' loading, in which case the stored offset is kept.
                    If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.FinLength = 0
                    modControlArrays.cmbLength.Text = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) * modStructures.udtGlobal.dUnits).ToString
                    modGlobals.gbLengthChanged = True
                Case 3
                    ' Option 3 lists Cb + 2 to Cb + 6 in display units and always sets the offset
                    ' to 2, even while a style is loading.
                    Dim iMin As Integer = CInt((modStructures.udtMeas.Cb + 2) * modStructures.udtGlobal.dUnits)
                    Dim iMax As Integer = CInt((modStructures.udtMeas.Cb + 6) * modStructures.udtGlobal.dUnits)
                    iIncre = iMin
                    Do Until iIncre > iMax
                        modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                        iIncre += 1
                    Loop
                    modStructures.udtSetting.FinLength = 2
                    modControlArrays.cmbLength.Text = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) * modStructures.udtGlobal.dUnits).ToString
                    modGlobals.gbLengthChanged = True
                Case 4
                    ' Option 4 takes its range from the default HipDepth in udtDefault rather than
                    ' the current setting: from Cb plus half of it to Cb plus it plus 3. The
                    ' offset is always set to half the default HipDepth, rounded.
                    Dim iMin As Integer = CInt((modStructures.udtMeas.Cb + (modDefaultStructures.udtDefault.HipDepth / 2)) * modStructures.udtGlobal.dUnits)
                    Dim iMax As Integer = CInt((modStructures.udtMeas.Cb + (modDefaultStructures.udtDefault.HipDepth + 3)) * modStructures.udtGlobal.dUnits)
                    iIncre = iMin
                    Do Until iIncre > iMax
                        modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                        iIncre += 1
                    Loop
                    modStructures.udtSetting.FinLength = CInt(modDefaultStructures.udtDefault.HipDepth / 2)
                    modControlArrays.cmbLength.Text = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) * modStructures.udtGlobal.dUnits).ToString
                    modGlobals.gbLengthChanged = True
                Case Else
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' The default range runs from Cb plus half of HipDepth up to Cb plus
                            ' gdSideseam plus 4. As in option 1, it steps by 1 for unit index 0
                            ' and by 3 for unit index 1.
                            Dim iMin As Integer = CInt(modStructures.udtMeas.Cb) + CInt(modStructures.udtSetting.HipDepth / 2)
                            Dim iMax As Integer = CInt(modStructures.udtMeas.Cb) + CInt(modGlobals.gdSideseam + 4)
                            iIncre = iMin
                            Do Until iIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                                iIncre += 1
                            Loop
                        Case 1
                            Dim iMin As Integer = CInt((modStructures.udtMeas.Cb + (modStructures.udtSetting.HipDepth / 2)) * modStructures.udtGlobal.dUnits)
                            Dim iMax As Integer = CInt((modStructures.udtMeas.Cb + (modGlobals.gdSideseam + 4)) * modStructures.udtGlobal.dUnits)
                            iIncre = iMin
                            Do Until iIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(iIncre)
                                iIncre += 3
                            Loop
                    End Select
                    ' As in option 1, the offset becomes the rounded HipDepth unless a style is
                    ' loading with a nonzero offset.
                    If Not modGlobals.gbLoadStyle Or modStructures.udtSetting.FinLength = 0 Then modStructures.udtSetting.FinLength = CInt(modStructures.udtSetting.HipDepth)
                    modControlArrays.cmbLength.Text = CInt((modStructures.udtMeas.Cb + modStructures.udtSetting.FinLength) * modStructures.udtGlobal.dUnits).ToString
                    modGlobals.gbLengthChanged = False
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve length list around the shoulder-to-wrist length gdShWrist.
    ''' </summary>
    Friend Sub ChangeSleeveLength()
        Dim sngIncre As Double = 0

        Try

            modControlArrays.cmbSleeveLength.Properties.Items.Clear()

            ' Sleeve style 16 gets a short band just below the wrist. Every other style gets a
            ' list from a small fixed start up to past the wrist.
            Select Case modStructures.udtStyle.SleeveStyle
                Case 16
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' For unit index 0 the bounds are gdShWrist − 8 and gdShWrist − 3,
                            ' rounded to whole numbers, stepped by 0.5; a wrist length of 23 gives
                            ' 15 to 20.
                            Dim iMin As Double = CInt(modGlobals.gdShWrist - 8)
                            Dim iMax As Double = CInt(modGlobals.gdShWrist - 3)
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveLength.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            ' For unit index 1 the list starts 6 below the wrist length, not 8.
                            ' Both bounds are scaled and rounded to RoundUnits, and the list steps
                            ' by 1.25.
                            Dim iMin As Double = System.Math.Round((modGlobals.gdShWrist - 6) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            Dim iMax As Double = System.Math.Round((modGlobals.gdShWrist - 3) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveLength.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                sngIncre += 1.25
                            Loop
                    End Select
                    ' A stored length below the list's start shows the default wrist length
                    ' instead. Only the Text changes; SleeveLength itself is not rewritten here.
                    If modStructures.udtSetting.SleeveLength < CInt(modGlobals.gdShWrist - 8) Then
                        modControlArrays.cmbSleeveLength.Text = System.Math.Round(modDefaultStructures.udtDefault.SleeveWristLen * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
                    Else
                        modControlArrays.cmbSleeveLength.Text = System.Math.Round(modStructures.udtSetting.SleeveLength * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
                    End If
                Case Else
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Other styles list from 2, or from 5 for unit index 1, up to 5 past
                            ' the wrist length. The stored length is shown without any clamp.
                            Dim iMax As Double = CInt(modGlobals.gdShWrist + 5)
                            sngIncre = 2
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveLength.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            Dim iMax As Double = System.Math.Round((modGlobals.gdShWrist + 5) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            sngIncre = 5
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveLength.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                sngIncre += 1.25
                            Loop
                    End Select
                    modControlArrays.cmbSleeveLength.Text = System.Math.Round(modStructures.udtSetting.SleeveLength * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pants finished-length list. The range depends on the style name in
    ''' udtStyleText.LStyle, and its top is always the inseam plus 4.
    ''' </summary>
    Friend Sub ChangeFinishedPantLength()
        Dim sngIncre As Double = 0
        Dim sngMax As Double = 0

        Try

            Select Case modStructures.udtStyleText.LStyle
                ' These four named styles start the list at the knee depth.
                Case "Tiered", "Puzzle", "Pegged", "Chevron"
                    modControlArrays.cmbLength.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' The list runs from the rounded KneeDepth to giInseam + 4 in whole
                            ' steps. A KneeDepth of 21.6 and an inseam of 30 give 22 to 34.
                            Dim iMin As Double = CInt(modStructures.udtSetting.KneeDepth)
                            Dim iMax As Double = modGlobals.giInseam + 4
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            ' A stored length below the knee is replaced by the inseam itself.
                            If modStructures.udtSetting.PantsFinLength < CInt(modStructures.udtSetting.KneeDepth) Then modStructures.udtSetting.PantsFinLength = modGlobals.giInseam
                            ' For unit index 0 the stored length is shown without scaling or
                            ' rounding.
                            modControlArrays.cmbLength.Text = modStructures.udtSetting.PantsFinLength.ToString
                        Case 1
                            ' For unit index 1 both bounds are scaled and rounded to RoundUnits
                            ' before stepping by 1, so the items can keep a fractional part from
                            ' the lower bound.
                            Dim iMin As Double = System.Math.Round(modStructures.udtSetting.KneeDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            Dim iMax As Double = System.Math.Round((modGlobals.giInseam + 4) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            If modStructures.udtSetting.PantsFinLength < CInt(modStructures.udtSetting.KneeDepth) Then modStructures.udtSetting.PantsFinLength = modGlobals.giInseam
                            ' The converted length is shown as a whole number.
                            modControlArrays.cmbLength.Text = CInt(modStructures.udtSetting.PantsFinLength * modStructures.udtGlobal.dUnits).ToString
                    End Select
                Case Else
                    ' For other styles the list starts at a quarter of hip circumference plus
                    ' ease, times gdFCrotch. With HipCir 40, HipEase 2 and gdFCrotch 1.5: 42 / 4 =
                    ' 10.5, × 1.5 = 15.75, listed from 16.
                    sngMax = ((modStructures.udtMeas.HipCir + modStructures.udtSetting.HipEase) / 4) * modGlobals.gdFCrotch
                    modControlArrays.cmbLength.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            Dim iMin As Double = CInt(sngMax)
                            Dim iMax As Double = modGlobals.giInseam + 4
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            ' This branch never clamps PantsFinLength, so a value outside the list
                            ' is shown as stored.
                            modControlArrays.cmbLength.Text = modStructures.udtSetting.PantsFinLength.ToString
                        Case 1
                            Dim iMin As Double = System.Math.Round(sngMax * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            Dim iMax As Double = System.Math.Round((modGlobals.giInseam + 4) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                            sngIncre = iMin
                            Do Until sngIncre > iMax
                                modControlArrays.cmbLength.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            modControlArrays.cmbLength.Text = CInt(modStructures.udtSetting.PantsFinLength * modStructures.udtGlobal.dUnits).ToString
                    End Select
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the front neck depth list for the front neckline code and may reset FNeckDepth.
    ''' Most neckline codes clear the list first, but 31, 4 and 7 leave the current items in place.
    ''' </summary>
    Friend Sub ChangeFrontNeckDepth()
        Dim sngIncre As Double = 0
        Dim iMax As Double = 0

        Try

            ' The neck shape is reset for every neckline except 5, 6, 35 and 42, before the depth
            ' is handled.
            Select Case modStructures.udtStyle.FNeckline
                Case 5, 6, 35, 42
                Case Else
                    AllFormSettings.ResetNeckShape()
            End Select
            Select Case modStructures.udtStyle.FNeckline
                Case 31  'Asymm Scoop
                    ' No list is built for this neckline, so the combo keeps its previous items.
                    ' Only the depth is forced to 1, and only when no style is loading.
                    If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.FNeckDepth = 1
                Case 50
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Neckline 50 lists 2 to 4 by quarters (9 items), or 5 to 10 by halves
                            ' (11 items) for unit index 1.
                            sngIncre = 2
                            Do Until sngIncre > 4
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 5
                            Do Until sngIncre > 10
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' VB's And evaluates both sides; a depth above 4 becomes 3 only when no style
                    ' is loading.
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 4 Then modStructures.udtSetting.FNeckDepth = 3
                Case 58
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Neckline 58 lists 3 to 8 by quarters, or 7 to 20 by halves for unit
                            ' index 1.
                            sngIncre = 3
                            Do Until sngIncre > 8
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 7
                            Do Until sngIncre > 20
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' Because of the parentheses, a depth above 8 is reset only when no style is
                    ' loading, but a depth below 3 becomes 5 even while a style loads.
                    If (Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 8) Or modStructures.udtSetting.FNeckDepth < 3 Then modStructures.udtSetting.FNeckDepth = 5
                Case 24, 25
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Necklines 24 and 25 list 1 to 4 in eighths (25 items), or 2.5 to 10
                            ' by halves for unit index 1.
                            sngIncre = 1
                            Do Until sngIncre > 4
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.125
                            Loop
                        Case 1
                            sngIncre = 2.5
                            Do Until sngIncre > 10
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' A depth over 4 falls back to 1 when no style is loading.
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 4 Then modStructures.udtSetting.FNeckDepth = 1
                Case 43
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Neckline 43 lists 3 to 5 by quarters (9 items), or 7 to 12.5 by
                            ' halves for unit index 1.
                            sngIncre = 3
                            Do Until sngIncre > 5
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 7
                            Do Until sngIncre > 12.5
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' The same rule as neckline 58 applies: above 5 resets only when not loading,
                    ' below 3 always resets, and the result is 3 here.
                    If (Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 5) Or modStructures.udtSetting.FNeckDepth < 3 Then modStructures.udtSetting.FNeckDepth = 3
                Case 1, 30, 37
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' These necklines allow negative depths: −0.5 to 2 in eighths, or −1
                            ' to 5 by whole units (7 items) for unit index 1.
                            sngIncre = -0.5
                            Do Until sngIncre > 2
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.125
                            Loop
                        Case 1
                            sngIncre = -1
                            Do Until sngIncre > 5
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                    ' A depth over 2 falls back to the default front depth from udtDefault when no
                    ' style is loading.
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 2 Then modStructures.udtSetting.FNeckDepth = modDefaultStructures.udtDefault.FNeckDepth
                Case 22
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Neckline 22 lists 0 to 1 in eighths, or 0 to 2.5 by halves for unit
                            ' index 1.
                            sngIncre = 0
                            Do Until sngIncre > 1
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.125
                            Loop
                        Case 1
                            modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                            sngIncre = 0
                            Do Until sngIncre > 2.5
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' A depth over 1 becomes 0 when no style is loading.
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.FNeckDepth > 1 Then modStructures.udtSetting.FNeckDepth = 0
                ' Necklines 11 and 12 take their ceiling from the upper-body length. A depth below
                ' 4 or above the ceiling is reset whether or not a style is loading.
                Case 11, 12
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtStyle.ULength
                        Case 1
                            ' For ULength 1 the ceiling is Cf − 1 and a reset depth is one below
                            ' it. With Cf 16, a depth of 3 becomes 14.
                            iMax = modStructures.udtMeas.Cf - 1
                            If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iMax Then modStructures.udtSetting.FNeckDepth = iMax - 1
                        Case 2, 3
                            ' For ULength 2 and 3 the ceiling subtracts RaiseWaist, so the result
                            ' depends on what ChangeRaiseWaistline last stored. Cf 16 with
                            ' RaiseWaist 3 gives a ceiling of 13.
                            iMax = modStructures.udtMeas.Cf - modStructures.udtSetting.RaiseWaist
                            If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iMax Then modStructures.udtSetting.FNeckDepth = iMax - 1
                        Case Else
                            Select Case modStructures.udtStyleText.UStyle
                                Case "Peplum", "Cropped", "Crop Top", "Box", "Classic Vest"
                                    iMax = modStructures.udtMeas.Cf - 1
                                    If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iMax Then modStructures.udtSetting.FNeckDepth = iMax - 1
                                Case Else
                                    ' For other lengths and styles the ceiling reaches half the
                                    ' hip depth past Cf, and an out-of-range depth becomes Cf
                                    ' itself.
                                    iMax = modStructures.udtMeas.Cf + (modStructures.udtSetting.HipDepth / 2)
                                    If modStructures.udtSetting.FNeckDepth < 4 Or modStructures.udtSetting.FNeckDepth > iMax Then modStructures.udtSetting.FNeckDepth = modStructures.udtMeas.Cf
                            End Select
                    End Select
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' The list runs from 4 up to the ceiling in halves for unit index 0.
                            sngIncre = 4
                            Do Until sngIncre > iMax
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            ' For unit index 1 the ceiling is scaled and rounded to an integer,
                            ' and the list still starts at 4 but steps by 1.
                            iMax = CInt(iMax * modStructures.udtGlobal.dUnits)
                            sngIncre = 4
                            Do Until sngIncre > iMax
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                ' Necklines 4 and 7 neither clear nor rebuild the list nor touch the depth; only
                ' the Text below is refreshed.
                Case 4, 7  'skip it
                Case Else
                    modControlArrays.cmbFNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtStyleText.UStyle
                        Case "Sundress"
                            ' Sundress lists 0 up to 3 × dUnits, rounded, in whole steps.
                            iMax = CInt(3 * modStructures.udtGlobal.dUnits)
                            sngIncre = 0
                            Do Until sngIncre > iMax
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            ' A depth under 3 is kept, rounded to RoundUnits. Otherwise it becomes
                            ' 0 when no style is loading.
                            If modStructures.udtSetting.FNeckDepth < 3 Then
                                modStructures.udtSetting.FNeckDepth = System.Math.Round(modStructures.udtSetting.FNeckDepth, modStructures.udtGlobal.RoundUnits)
                            Else
                                If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.FNeckDepth = 0
                            End If
                        Case Else
                            ' The default list runs from 1 to (Cf + HipDepth / 2) × dUnits,
                            ' rounded, in whole steps.
                            iMax = CInt((modStructures.udtMeas.Cf + (modStructures.udtSetting.HipDepth / 2)) * modStructures.udtGlobal.dUnits)
                            sngIncre = 1
                            Do Until sngIncre > iMax
                                modControlArrays.cmbFNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                            ' The depth is kept only when it lies strictly between 2 and half of
                            ' Cf; with Cf 16 that is above 2 and below 8. Otherwise it becomes 5
                            ' when no style is loading.
                            If modStructures.udtSetting.FNeckDepth > 2 And modStructures.udtSetting.FNeckDepth < modStructures.udtMeas.Cf / 2 Then
                                modStructures.udtSetting.FNeckDepth = System.Math.Round(modStructures.udtSetting.FNeckDepth, modStructures.udtGlobal.RoundUnits)
                            Else
                                If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.FNeckDepth = 5
                            End If
                    End Select
            End Select

            ' Every path, including the ones that skip the list, ends by showing the stored depth
            ' scaled and rounded.
            modControlArrays.cmbFNeckDepth.Text = System.Math.Round(modStructures.udtSetting.FNeckDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the back neck depth list for the back neckline code. The list is cleared once at
    ''' the start, so necklines 17 and 4, which add nothing, end with an empty list.
    ''' </summary>
    Friend Sub ChangeBackNeckDepth()
        Dim sngIncre As Double = 0

        Try

            modControlArrays.cmbBNeckDepth.Properties.Items.Clear()
            Select Case modStructures.udtStyle.BNeckline
                Case 17
                    ' Back neckline 17 only forces the depth to 1, and only when no style is
                    ' loading.
                    If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.BNeckDepth = 1
                Case 1, 10, 11
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' These necklines allow −0.5 to 1.5 in eighths (17 items), or −1 to 4
                            ' by whole units (6 items) for unit index 1.
                            sngIncre = -0.5
                            Do Until sngIncre > 1.5
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.125
                            Loop
                        Case 1
                            sngIncre = -1
                            Do Until sngIncre > 4
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                    ' A depth over 1.5 falls back to the default back depth when no style is
                    ' loading.
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.BNeckDepth > 1.5 Then modStructures.udtSetting.BNeckDepth = modDefaultStructures.udtDefault.BNeckDepth
                Case 39
                    ' The second clear in this branch and in the next one repeats the clear at the
                    ' start and leaves the list empty either way.
                    modControlArrays.cmbBNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Back neckline 39 lists 3 to 8 by quarters, or 7 to 20 by halves for
                            ' unit index 1.
                            sngIncre = 3
                            Do Until sngIncre > 8
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 7
                            Do Until sngIncre > 20
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' As with front neckline 58, a depth above 8 resets only when no style is
                    ' loading, but a depth below 3 always becomes 5.
                    If (Not modGlobals.gbLoadStyle And modStructures.udtSetting.BNeckDepth > 8) Or modStructures.udtSetting.BNeckDepth < 3 Then modStructures.udtSetting.BNeckDepth = 5
                Case 33
                    modControlArrays.cmbBNeckDepth.Properties.Items.Clear()
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Back neckline 33 lists 2 to 4 by quarters, or 5 to 10 by halves for
                            ' unit index 1, and a depth above 4 becomes 3 when no style is
                            ' loading.
                            sngIncre = 2
                            Do Until sngIncre > 4
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 5
                            Do Until sngIncre > 10
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.BNeckDepth > 4 Then modStructures.udtSetting.BNeckDepth = 3
                Case 16
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Back neckline 16 lists 0 to 1 in eighths, or 0 to 2.5 by halves; a
                            ' depth over 1 falls back to the default when no style is loading.
                            sngIncre = 0
                            Do Until sngIncre > 1
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.125
                            Loop
                        Case 1
                            sngIncre = 0
                            Do Until sngIncre > 2.5
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                    End Select
                    If Not modGlobals.gbLoadStyle And modStructures.udtSetting.BNeckDepth > 1 Then modStructures.udtSetting.BNeckDepth = modDefaultStructures.udtDefault.BNeckDepth
                Case 4 'skip it
                Case Else
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            ' Other back necklines list from 1 up to Cf plus half the hip depth in
                            ' halves. For unit index 1 the top is scaled and rounded to an integer
                            ' and the list steps by 1.
                            Dim iMax As Double = modStructures.udtMeas.Cf + (modStructures.udtSetting.HipDepth / 2)
                            sngIncre = 1
                            Do Until sngIncre > iMax
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            Dim iMax As Double = CInt((modStructures.udtMeas.Cf + (modStructures.udtSetting.HipDepth / 2)) * modStructures.udtGlobal.dUnits)
                            sngIncre = 1
                            Do Until sngIncre > iMax
                                modControlArrays.cmbBNeckDepth.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                    ' Unlike the front, there is no range check here. The depth is set to 5
                    ' whenever no style is loading, even if it already fits the list.
                    If Not modGlobals.gbLoadStyle Then modStructures.udtSetting.BNeckDepth = 5
            End Select
            modControlArrays.cmbBNeckDepth.Text = System.Math.Round(modStructures.udtSetting.BNeckDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the sleeve hem circumference list for hem option iHem. Options other than 1 and 2
    ''' leave the list empty but still refresh the Text.
    ''' </summary>
    Friend Sub ChangeSleeveHem(ByVal iHem As Integer)
        Dim sngIncre As Double = 0

        Try

            modControlArrays.cmbSleeveHemCir.Properties.Items.Clear()
            Select Case iHem
                Case 1
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            Dim iMax As Double
                            ' Option 1 lists from 5 up to the bicep plus 10, rounded to
                            ' RoundUnits, by halves. For unit index 1 it runs from 10 to the
                            ' scaled and rounded top by whole units.
                            iMax = System.Math.Round(modStructures.udtMeas.Bicep + 10, modStructures.udtGlobal.RoundUnits)
                            sngIncre = 5
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            Dim iMax As Double
                            iMax = CInt((modStructures.udtMeas.Bicep + 10) * modStructures.udtGlobal.dUnits)
                            sngIncre = 10
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                Case 2
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            Dim iMax As Double
                            iMax = System.Math.Round(modStructures.udtMeas.Bicep + 10, modStructures.udtGlobal.RoundUnits)
                            ' Option 2 starts lower, at 4, for unit index 0 and higher, at 12, for
                            ' unit index 1.
                            sngIncre = 4
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                sngIncre += 0.5
                            Loop
                        Case 1
                            Dim iMax As Double
                            iMax = CInt((modStructures.udtMeas.Bicep + 10) * modStructures.udtGlobal.dUnits)
                            sngIncre = 12
                            Do Until sngIncre > iMax
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                sngIncre += 1
                            Loop
                    End Select
                    ' Under option 2 a hem smaller than the bicep is raised to the bicep, rounded,
                    ' so the hem is never set narrower than the arm. Option 1 keeps whatever is
                    ' stored.
                    If modStructures.udtSetting.SleeveHemCir < modStructures.udtMeas.Bicep Then
                        modStructures.udtSetting.SleeveHemCir = System.Math.Round(modStructures.udtMeas.Bicep, modStructures.udtGlobal.RoundUnits)
                    End If
            End Select
            ' The circumference is shown as a whole number after scaling, not rounded to
            ' RoundUnits as most routines do.
            modControlArrays.cmbSleeveHemCir.Text = CInt(modStructures.udtSetting.SleeveHemCir * modStructures.udtGlobal.dUnits).ToString

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve hem circumference list. The sleeve seam code is tested before the sleeve
    ''' style.
    ''' </summary>
    Friend Sub ChangeSleeveHemCircumference()
        Dim sngIncre As Double = 0

        Try

            modControlArrays.cmbSleeveHemCir.Properties.Items.Clear()
            Select Case modStructures.udtStyle.SleeveSeam
                ' Seam codes 4 and 5 list 4 to 10 by quarters (25 items), or 10 to 25 by halves
                ' (31 items) for unit index 1.
                Case 4, 5 'puff hem
                    Select Case modStructures.udtGlobal.iUnits
                        Case 0
                            sngIncre = 4
                            Do Until sngIncre > 10
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                sngIncre += 0.25
                            Loop
                        Case 1
                            sngIncre = 10
                            Do Until sngIncre > 25
                                modControlArrays.cmbSleeveHemCir.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                sngIncre += 0.5
                            Loop
                    End Select
                    ' Only 5 to 10 is kept; anything else becomes 8. The list starts at 4, so a
                    ' stored 4.5 that appears in the list is still reset.
                    If modStructures.udtSetting.SleeveHemCir < 5 Or modStructures.udtSetting.SleeveHemCir > 10 Then modStructures.udtSetting.SleeveHemCir = 8
                Case Else
                    Select Case modStructures.udtStyle.SleeveStyle
                        ' These sleeve styles get the same list and the same 5-to-10 rule as the
                        ' puff seam codes.
                        Case 9, 14, 15, 18, 32, 33
                            modControlArrays.cmbSleeveHemCir.Properties.Items.Clear()
                            Select Case modStructures.udtGlobal.iUnits
                                Case 0
                                    sngIncre = 4
                                    Do Until sngIncre > 10
                                        modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                        sngIncre += 0.25
                                    Loop
                                Case 1
                                    sngIncre = 10
                                    Do Until sngIncre > 25
                                        modControlArrays.cmbSleeveHemCir.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                        sngIncre += 0.5
                                    Loop
                            End Select
                            If modStructures.udtSetting.SleeveHemCir < 5 Or modStructures.udtSetting.SleeveHemCir > 10 Then modStructures.udtSetting.SleeveHemCir = 8
                        Case Else
                            Select Case modStructures.udtGlobal.iUnits
                                Case 0
                                    Dim iMax As Double
                                    ' Other sleeves list from 4 to the bicep plus 5, rounded to
                                    ' RoundUnits, by halves. This branch never clamps the stored
                                    ' circumference.
                                    iMax = System.Math.Round(modStructures.udtMeas.Bicep + 5, modStructures.udtGlobal.RoundUnits)
                                    sngIncre = 4
                                    Do Until sngIncre > iMax
                                        modControlArrays.cmbSleeveHemCir.Properties.Items.Add(sngIncre)
                                        sngIncre += 0.5
                                    Loop
                                Case 1
                                    Dim iMin As Double
                                    Dim iMax As Double
                                    ' For unit index 1 the start of 4 is scaled too, and the list
                                    ' steps by 1.25 up to the scaled top.
                                    iMin = System.Math.Round(4 * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                                    iMax = System.Math.Round((modStructures.udtMeas.Bicep + 5) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                                    sngIncre = iMin
                                    Do Until sngIncre > iMax
                                        modControlArrays.cmbSleeveHemCir.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                        sngIncre += 1.25
                                    Loop
                            End Select
                    End Select
            End Select

            modControlArrays.cmbSleeveHemCir.Text = System.Math.Round(modStructures.udtSetting.SleeveHemCir * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the raise-waistline list from the upper-body length and the garment type. Only
    ''' ULength 2, 3 and 4 add items, so any other value leaves the list empty and RaiseWaist
    ''' untouched. There is no exception handler.
    ''' </summary>
    Friend Sub ChangeRaiseWaistline()
        Dim sngIncre As Double = 0

        modControlArrays.cmbRaiseWaistline.Properties.Items.Clear()

        Select Case modStructures.udtStyle.ULength
            Case 4
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' ULength 4 lists from −2 up to HipDepth − 2 by halves; for unit index 1
                        ' it starts at −5 and the top is scaled. HipDepth 8 gives −2 to 6.
                        Dim iMax As Double = System.Math.Round(modStructures.udtSetting.HipDepth - 2, modStructures.udtGlobal.RoundUnits)
                        sngIncre = -2
                        Do Until sngIncre > iMax
                            modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                            sngIncre += 0.5
                        Loop
                    Case 1
                        Dim iMax As Double = System.Math.Round((modStructures.udtSetting.HipDepth - 2) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        sngIncre = -5
                        Do Until sngIncre > iMax
                            modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                            sngIncre += 0.5
                        Loop
                End Select
                ' RaiseWaist is always set to 0 for this length, whatever was stored and even
                ' during loading.
                modStructures.udtSetting.RaiseWaist = 0
            Case 3
                ' Only dresses and jumpsuits get a list; any other garment type leaves it empty.
                Select Case giGarmentType  'V1.20.00
                    Case gtDress
                        Select Case modStructures.udtGlobal.iUnits
                            Case 0
                                sngIncre = 1
                                ' Dresses list 1 to 4 by halves (7 items). For unit index 1 the
                                ' list is 1 to 10 by 1.25, so 1, 2.25 … 9.75, shown as 1, 2.2,
                                ' 3.5, 4.8, 6, 7.2, 8.5, 9.8.
                                Do Until sngIncre > 4
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                            Case 1
                                sngIncre = 1
                                Do Until sngIncre > 10
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                    sngIncre += 1.25
                                Loop
                        End Select
                        ' A zero or negative raise becomes 3. Positive values are kept even if
                        ' they lie beyond the list.
                        If modStructures.udtSetting.RaiseWaist <= 0 Then modStructures.udtSetting.RaiseWaist = 3
                    Case gtJumpsuit
                        Select Case modStructures.udtGlobal.iUnits
                            Case 0
                                ' The jumpsuit ceiling is Cf + 2.75 − BustDepth − 3. Cf 16 and
                                ' BustDepth 10 give 5.75, so the list is 1 to 5.5.
                                Dim iMax As Double = System.Math.Round(modStructures.udtMeas.Cf + 2.75 - modStructures.udtMeas.BustDepth - 3, modStructures.udtGlobal.RoundUnits)
                                sngIncre = 1
                                Do Until sngIncre > iMax
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                            Case 1
                                Dim iMax As Double = System.Math.Round((modStructures.udtMeas.Cf + 2.75 - modStructures.udtMeas.BustDepth - 3) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                                sngIncre = 5
                                Do Until sngIncre > iMax
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                        End Select
                        ' After the loop, sngIncre holds the first value past the ceiling, or the
                        ' start value if nothing was added. RaiseWaist takes it only when under 3.
                        ' Ceiling 5.75 ends at 6 and gives 3; a ceiling of 1.2 ends at 1.5 and
                        ' gives 1.5. For unit index 1 the start of 5 always gives 3.
                        If sngIncre < 3 Then
                            modStructures.udtSetting.RaiseWaist = sngIncre
                        Else
                            modStructures.udtSetting.RaiseWaist = 3
                        End If
                End Select
            Case 2
                Select Case giGarmentType  'V1.20.00
                    ' Dresses under ULength 2 use the same list and the same rule as under ULength
                    ' 3.
                    Case gtDress
                        Select Case modStructures.udtGlobal.iUnits
                            Case 0
                                sngIncre = 1
                                Do Until sngIncre > 4
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                            Case 1
                                sngIncre = 1
                                Do Until sngIncre > 10
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                                    sngIncre += 1.25
                                Loop
                        End Select
                        If modStructures.udtSetting.RaiseWaist <= 0 Then modStructures.udtSetting.RaiseWaist = 3
                    Case gtJumpsuit
                        Select Case modStructures.udtGlobal.iUnits
                            Case 0
                                Dim iMax As Double = System.Math.Round(modStructures.udtMeas.Cf + 2.75 - modStructures.udtMeas.BustDepth - 3, modStructures.udtGlobal.RoundUnits)
                                ' Here the jumpsuit list starts at 3, or 7.5 for unit index 1, so
                                ' the value after the loop is never under 3 and RaiseWaist always
                                ' becomes 3.
                                sngIncre = 3
                                Do Until sngIncre > iMax
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                            Case 1
                                Dim iMax As Double = System.Math.Round((modStructures.udtMeas.Cf + 2.75 - modStructures.udtMeas.BustDepth - 3) * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                                sngIncre = 7.5
                                Do Until sngIncre > iMax
                                    modControlArrays.cmbRaiseWaistline.Properties.Items.Add(sngIncre)
                                    sngIncre += 0.5
                                Loop
                        End Select
                        If sngIncre < 3 Then
                            modStructures.udtSetting.RaiseWaist = sngIncre
                        Else
                            modStructures.udtSetting.RaiseWaist = 3
                        End If
                End Select
        End Select
        ' The stored raise is shown scaled and rounded. When the list was left empty, this is the
        ' only refresh.
        modControlArrays.cmbRaiseWaistline.Text = System.Math.Round(modStructures.udtSetting.RaiseWaist * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString

    End Sub

    ''' <summary>
    ''' Fills the notch depth list from the current front neck depth and Cf, so it reflects the
    ''' FNeckDepth last stored by ChangeFrontNeckDepth. There is no exception handler.
    ''' </summary>
    Friend Sub ChangeNotchDepth()
        Dim sngIncre As Double = 0
        Dim sngMax As Double = 0

        ' The ceiling is half of Cf when the neck depth passes that, otherwise the neck depth less
        ' 4. With Cf 16, a depth of 10 gives 8 and a depth of 7 gives 3.
        If modStructures.udtSetting.FNeckDepth > modStructures.udtMeas.Cf / 2 Then
            sngMax = modStructures.udtMeas.Cf / 2
        Else
            sngMax = modStructures.udtSetting.FNeckDepth - 4
        End If
        modControlArrays.cmbNotchDepth.Properties.Items.Clear()
        Select Case modStructures.udtGlobal.iUnits
            Case 0
                ' The list steps by quarters from 1. A neck depth of 4 gives a ceiling of 0, so
                ' nothing is added.
                sngIncre = 1
                Do Until sngIncre > sngMax
                    modControlArrays.cmbNotchDepth.Properties.Items.Add(sngIncre)
                    sngIncre += 0.25
                Loop
            Case 1
                ' For unit index 1 the ceiling is scaled and rounded, and the list starts at 2.5
                ' but still steps by 0.25.
                Dim iMax As Double = System.Math.Round(sngMax * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                sngIncre = 2.5
                Do Until sngIncre > iMax
                    modControlArrays.cmbNotchDepth.Properties.Items.Add(sngIncre)
                    sngIncre += 0.25
                Loop
        End Select
        ' A notch deeper than the ceiling is reset to 1, even when the ceiling itself is below 1.
        If modStructures.udtSetting.NotchDepth > sngMax Then modStructures.udtSetting.NotchDepth = 1
        modControlArrays.cmbNotchDepth.Text = System.Math.Round(modStructures.udtSetting.NotchDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' Fills the front yoke depth list from the yoke seam code. FYokeDepth is only shown, never
    ''' clamped, and there is no exception handler.
    ''' </summary>
    Friend Sub ChangeFrontYokeDepth()
        Dim sngIncre As Double

        modControlArrays.cmbFYokeDepth.Properties.Items.Clear()
        Select Case modStructures.udtStyle.YokeSeam
            Case 5
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' Yoke seam 5 lets the yoke reach down to Cf, listing from 2 by halves, or
                        ' from 2.5 by 1.25 up to the scaled Cf for unit index 1.
                        Dim iMax As Double = modStructures.udtMeas.Cf
                        sngIncre = 2
                        Do Until sngIncre > iMax
                            modControlArrays.cmbFYokeDepth.Properties.Items.Add(sngIncre)
                            sngIncre += 0.5
                        Loop
                    Case 1
                        Dim iMax As Double = System.Math.Round(modStructures.udtMeas.Cf * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits)
                        sngIncre = 2.5
                        Do Until sngIncre > iMax
                            modControlArrays.cmbFYokeDepth.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                            sngIncre += 1.25
                        Loop
                End Select
            Case Else
                Select Case modStructures.udtGlobal.iUnits
                    Case 0
                        ' Other yokes list 2 to 5 by halves (7 items), or 2.5 to 12.5 by 1.25 (9
                        ' items, shown to one decimal, such as 3.8 for 3.75) for unit index 1.
                        sngIncre = 2
                        Do Until sngIncre > 5
                            modControlArrays.cmbFYokeDepth.Properties.Items.Add(sngIncre)
                            sngIncre += 0.5
                        Loop
                    Case 1
                        sngIncre = 2.5
                        Do Until sngIncre > 12.5
                            modControlArrays.cmbFYokeDepth.Properties.Items.Add(System.Math.Round(sngIncre, 1))
                            sngIncre += 1.25
                        Loop
                End Select
        End Select
        ' The stored yoke depth is shown scaled and rounded, whether or not it appears in the
        ' list.
        modControlArrays.cmbFYokeDepth.Text = System.Math.Round(modStructures.udtSetting.FYokeDepth * modStructures.udtGlobal.dUnits, modStructures.udtGlobal.RoundUnits).ToString
    End Sub
End Module
