''' <summary>
''' Keeps the pocket controls consistent with the current style. It reads udtStyle, udtStyleText,
''' udtSetting, udtMeas and udtGlobal and writes to the LPockets option array and the pocket combo
''' boxes. EnablePocketsTab uses giGarmentType to pick one garment-specific routine. Each of those
''' routines enables or disables LPockets entries by style, and usually resets udtStyle.LPocket to 0
''' with the text "No Pocket" when the chosen lower pocket becomes unavailable. EnableLowerPockets
''' fills the opening, depth and bag combo lists for the chosen lower pocket in one of two unit
''' modes, and clamps udtSetting values unless gbLoadStyle is set. EnablePocketSettings separately
''' toggles the eight numbered pocket size combos.
''' </summary>
Module modPocketNavigation
    ''' <summary>
    ''' Runs the garment-specific availability routine first and only then reads udtStyle.LPocket,
    ''' so a pocket that the routine has just reset to 0 does not enable cmbLPocketHeight. Any
    ''' garment type other than the four listed goes to EnableIntegratedPocketStyles, which tests
    ''' the upper style name instead of the lower one.
    ''' </summary>
    Friend Sub EnablePocketsTab()
        Select Case giGarmentType
            Case gtDress 'Dresses
                EnableIntegratedDressPockets()
            Case gtJumpsuit 'Jumpsuit
                EnableIntegratedJumpsuitPockets()
            Case gtSkirt 'Skirt
                EnableIntegratedSkirtPockets()
            Case gtPants 'Pants
                EnableIntegratedPantsPockets()
            Case Else
                EnableIntegratedPocketStyles()
        End Select


        ' This line only ever enables: when LPocket is 0 or less, the combo keeps whatever state
        ' it already had. Within this module, EnableLowerPockets is where it gets switched off.
        If udtStyle.LPocket > 0 Then cmbLPocketHeight.Enabled = True


    End Sub


    ''' <summary>
    ''' Each of Pocket1 to Pocket8 controls the height and width combos with the same index. A value
    ''' of 0 disables both, and any other value, negative included, enables both. Index 0 of the
    ''' combo arrays is never touched. An exception is passed to GeneralError rather than rethrown,
    ''' so the pairs after the failing one keep their previous state.
    ''' </summary>
    Friend Sub EnablePocketSettings()

        Try

            Select Case udtStyle.Pocket1
                Case 0
                    cmbPocketHeight(1).Enabled = False
                    cmbPocketWidth(1).Enabled = False
                Case Else
                    cmbPocketHeight(1).Enabled = True
                    cmbPocketWidth(1).Enabled = True
            End Select

            Select Case udtStyle.Pocket2
                Case 0
                    cmbPocketHeight(2).Enabled = False
                    cmbPocketWidth(2).Enabled = False
                Case Else
                    cmbPocketHeight(2).Enabled = True
                    cmbPocketWidth(2).Enabled = True
            End Select

            Select Case udtStyle.Pocket3
                Case 0
                    cmbPocketHeight(3).Enabled = False
                    cmbPocketWidth(3).Enabled = False
                Case Else
                    cmbPocketHeight(3).Enabled = True
                    cmbPocketWidth(3).Enabled = True
            End Select

            Select Case udtStyle.Pocket4
                Case 0
                    cmbPocketHeight(4).Enabled = False
                    cmbPocketWidth(4).Enabled = False
                Case Else
                    cmbPocketHeight(4).Enabled = True
                    cmbPocketWidth(4).Enabled = True
            End Select

            Select Case udtStyle.Pocket5
                Case 0
                    cmbPocketHeight(5).Enabled = False
                    cmbPocketWidth(5).Enabled = False
                Case Else
                    cmbPocketHeight(5).Enabled = True
                    cmbPocketWidth(5).Enabled = True
            End Select

            Select Case udtStyle.Pocket6
                Case 0
                    cmbPocketHeight(6).Enabled = False
                    cmbPocketWidth(6).Enabled = False
                Case Else
                    cmbPocketHeight(6).Enabled = True
                    cmbPocketWidth(6).Enabled = True
            End Select

            Select Case udtStyle.Pocket7
                Case 0
                    cmbPocketHeight(7).Enabled = False
                    cmbPocketWidth(7).Enabled = False
                Case Else
                    cmbPocketHeight(7).Enabled = True
                    cmbPocketWidth(7).Enabled = True
            End Select

            Select Case udtStyle.Pocket8
                Case 0
                    cmbPocketHeight(8).Enabled = False
                    cmbPocketWidth(8).Enabled = False
                Case Else
                    cmbPocketHeight(8).Enabled = True
                    cmbPocketWidth(8).Enabled = True
            End Select

        Catch ex As Exception
            ' GetCurrentMethod supplies this routine's name for the error report, so renaming the
            ' method changes what GeneralError receives.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the lower-pocket size combos for udtStyle.LPocket by disabling all four and then
    ''' re-enabling and refilling only the ones the selected pocket uses. Each list is rebuilt from
    ''' a start value, a step and an upper limit; some limits are fixed and some come from hip
    ''' values. The current udtSetting value is then written into the combo text. With iUnits 0 the
    ''' stored values are listed and shown as they are. With iUnits 1 the lists use their own ranges
    ''' and the shown values are multiplied by dUnits and rounded to RoundUnits places.
    ''' </summary>
    Friend Sub EnableLowerPockets()
        ' Serves as the loop counter for nearly every list below, so each loop sets it to its
        ' start value first.
        Dim dPcts As Double = 0
        Try
            ' Because everything starts disabled, a pocket code with no Case below, such as 0, 4
            ' or 10, leaves every size combo off with its old items still in place.
            cmbLPocketHeight.Enabled = False
            cmbPktOpen.Enabled = False
            cmbPktDepth.Enabled = False
            cmbPktBag.Enabled = False
            Select Case udtStyle.LPocket
                ' Only the bag depth is offered for this pocket; cmbPktOpen and cmbPktDepth stay
                ' disabled from the top of the method.
                Case 3 '1x1 bagless
                    cmbPktBag.Enabled = True
                    cmbPktBag.Properties.Items.Clear()
                    ' iUnits selects both the list ranges and whether values are shown raw (0) or
                    ' multiplied by dUnits (1). Any other value leaves the bag combo enabled but
                    ' empty after the clear.
                    Select Case udtGlobal.iUnits
                        Case 0
                            dPcts = 1
                            ' Do Until with > includes the end value, so starting at 1 in steps of
                            ' 0.25 gives 25 items, 1 through 7. Quarter steps are exact in binary
                            ' floating point, so the last item is exactly 7 with no drift.
                            Do Until dPcts > 7
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop
                            ' While gbLoadStyle is True, the stored BagDepth is shown unchanged.
                            ' Otherwise a value above 7, past the end of the list just built, is
                            ' replaced by 4.
                            If gbLoadStyle = False Then
                                If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
                            End If
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1
                            dPcts = 2.5
                            ' In this mode the bag list runs from 2.5 to 15 in half steps, giving
                            ' 26 items, and the shown text is BagDepth times dUnits rather than
                            ' the raw value.
                            Do Until dPcts > 15
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop
                            ' This is the same rule as the iUnits 0 branch, written as one
                            ' condition; the stored value is tested before any unit conversion.
                            If gbLoadStyle = False AndAlso udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

                    End Select
                ' Offers opening and bag depth only; cmbLPocketHeight and cmbPktDepth stay
                ' disabled.
                Case 1
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            'Bagged pockets
                            dPcts = 3
                            ' Opening list runs from 3 to 7 in quarter steps, giving 17 items.
                            Do Until dPcts > 7
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            dPcts = 2
                            ' Bag list runs from 2 to 10 in quarter steps, giving 33 items.
                            Do Until dPcts > 10
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop
                            ' Unless a style is loading, PktOpen is raised to at least 5 and
                            ' BagDepth is capped at 2, the first bag item. A stored BagDepth of 6,
                            ' for example, is shown as 2.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1
                            ' Opening list in this mode runs from 7.5 to 15 in steps of 1.25,
                            ' giving seven values. Math.Round to one decimal rounds halves to
                            ' even, so the items appear as 7.5, 8.8, 10, 11.2, 12.5, 13.8 and 15.
                            dPcts = 7.5
                            Do Until dPcts > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            ' The upper end of the bag list is (14 − HipDepth) × dUnits passed
                            ' through CInt, which rounds to the nearest whole number and sends
                            ' halves to the even neighbour. The list starts at 5, so when this
                            ' limit is below 5 the loop adds nothing and the combo stays empty.
                            Dim dBagLmt As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            dPcts = 5
                            Do Until dPcts > dBagLmt
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop
                            ' Same clamps as the iUnits 0 branch, applied to the stored values
                            ' before they are converted for display.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If
                            ' Each shown value is the stored one times dUnits, rounded to
                            ' RoundUnits decimal places.
                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString


                    End Select
                ' Enables cmbLPocketHeight as well as opening and bag, and builds the same lists
                ' as case 1. The difference lies in the bag default below.
                Case 2 '1x1 integrated pocket
                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            dPcts = 3
                            Do Until dPcts > 7
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            dPcts = 2
                            Do Until dPcts > 10
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop
                            ' Here BagDepth is raised to at least 5 instead of capped at 2, so a
                            ' stored 3 becomes 5 when no style is loading.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString
                        Case 1
                            dPcts = 7.5
                            Do Until dPcts > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            ' Same limit as case 1: CInt((14 − HipDepth) × dUnits), with the list
                            ' starting at 5 in half steps.
                            Dim iBagLmt As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            dPcts = 5
                            Do Until dPcts > iBagLmt
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If
                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select
                ' Enables opening, depth and bag. Both the opening and depth lists depend on the
                ' hip values in udtMeas and udtSetting rather than on fixed limits.
                Case 5 '2x1 integrated mini
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Largest opening is (HipCir + HipEase) / 6 − 1. With HipCir 38 and
                            ' HipEase 2 that is 40 / 6 − 1 ≈ 5.67, so the list runs 1, 1.25 … 5.5,
                            ' giving 19 items.
                            Dim dPktOpen As Double = (udtMeas.HipCir + udtSetting.HipEase) / 6 - 1
                            dPcts = 1
                            Do Until dPcts > dPktOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            ' Depth choices run from a third of HipDepth up to HipDepth − 0.5,
                            ' with both ends passed through RoundQtr. The loop then steps by 0.25
                            ' from the rounded start.
                            Dim dFrom As Double = RoundQtr(udtSetting.HipDepth / 3)
                            Dim dTo As Double = RoundQtr(udtSetting.HipDepth - 0.5)
                            dPcts = dFrom
                            Do Until dPcts > dTo
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            ' dTo is reused for the bag limit CInt(14 − HipDepth). With HipDepth 8
                            ' the bag list runs from 1 to 6, giving 21 items.
                            dTo = CInt(14 - udtSetting.HipDepth)
                            dPcts = 1
                            Do Until dPcts > dTo
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop
                            ' When no style is loading, an opening above 3 drops to 1, and a bag
                            ' below 3 rises to 3. A depth below HipDepth − 0.5, the unrounded top
                            ' of the depth range, is raised to it; with HipDepth 8 a stored
                            ' PktDepth of 5 becomes 7.5.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1
                            ' Same opening formula scaled by dUnits. This list starts at 2.5 and
                            ' steps by 1.25, so it is empty when the scaled limit is below 2.5.
                            Dim dPktOpen As Double = ((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1) * udtGlobal.dUnits
                            dPcts = 2.5
                            Do Until dPcts > dPktOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            ' Depth here ends at HipDepth − 1 rather than HipDepth − 0.5, and
                            ' steps by 1 from an unrounded start. Each item is that start plus
                            ' whole steps, rounded to one decimal.
                            Dim dFrom As Double = udtSetting.HipDepth / 3 * udtGlobal.dUnits
                            Dim dTo As Double = (udtSetting.HipDepth - 1) * udtGlobal.dUnits
                            dPcts = dFrom
                            Do Until dPcts > dTo
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1
                            Loop

                            ' Bag limit is computed as in the other iUnits 1 branches, with the
                            ' list starting at 2 in half steps.
                            dTo = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            dPcts = 2
                            Do Until dPcts > dTo
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

                    End Select
                ' Enables height, opening and bag like case 2, but with a short fixed bag list
                ' that does not depend on HipDepth.
                Case 8 '1x1 Flap Integrated

                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            dPcts = 3
                            Do Until dPcts > 7
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            ' Bag list runs from 1 to 5 in quarter steps, giving 17 items; the
                            ' clamp below keeps BagDepth at 3 or more.
                            dPcts = 1
                            Do Until dPcts > 5
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1
                            dPcts = 7.5
                            Do Until dPcts > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            ' Bag list in this mode is fixed at 2 to 25 in half steps, giving 47
                            ' items.
                            dPcts = 2
                            Do Until dPcts > 25
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If
                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select

                ' Follows the shape of case 5 with different starts and defaults: the opening list
                ' starts at 3, and the depth list runs from 4 to HipDepth − 1.
                Case 7 '2x2 Integrated mini
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' The opening limit is the case 5 formula passed through RoundQtr, so
                            ' the list from 3 is empty when that result is below 3.
                            Dim dPktOpen As Double = RoundQtr((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1)
                            dPcts = 3
                            Do Until dPcts > dPktOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            Dim dPktDepth As Double = RoundQtr(udtSetting.HipDepth - 1)
                            dPcts = 4
                            Do Until dPcts > dPktDepth
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            ' Here dPcts holds the bag limit CInt(14 − HipDepth) and n is the
                            ' counter, the reverse of the other loops. With HipDepth 9 the limit
                            ' is 5 and the list has 17 items.
                            dPcts = CInt(14 - udtSetting.HipDepth)
                            Dim n As Double = 1
                            Do Until n > dPcts
                                cmbPktBag.Properties.Items.Add(Math.Round(n, 2))
                                n += 0.25
                            Loop

                            ' When no style is loading, an opening below 3 becomes 4, a depth
                            ' below 4 becomes 5, and a bag above 4 becomes 2. Values already
                            ' inside those bounds are kept as they are.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth < 4 Then udtSetting.PktDepth = 5
                                If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString
                        Case 1
                            dPcts = 7.5
                            Do Until dPcts > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            dPcts = 10
                            ' The limit (HipDepth − 1) × dUnits is evaluated on each pass; the
                            ' depth list starts at 10 and steps by 1.
                            Do Until dPcts > (udtSetting.HipDepth - 1) * udtGlobal.dUnits
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1
                            Loop

                            dPcts = 2
                            ' The bag limit CInt((14 − HipDepth) × dUnits) is evaluated on every
                            ' iteration rather than stored first.
                            Do Until dPcts > CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth < 4 Then udtSetting.PktDepth = 5
                                If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select

                ' Codes 6 and 9 share one branch: the opening list starts at 3, the depth list at
                ' 2, and the defaults cap depth at 3 and bag at 2.
                Case 6, 9 '2x2 Integrated & patch
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            Dim dPktOpen As Double = RoundQtr((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1)
                            dPcts = 3
                            Do Until dPcts > dPktOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            ' The depth list starts lower than in case 7 (2 rather than 4) and
                            ' ends half a unit below HipDepth, rather than one, before RoundQtr.
                            Dim dPktDepth As Double = RoundQtr(udtSetting.HipDepth - 0.5)
                            dPcts = 2
                            Do Until dPcts > dPktDepth
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.25
                            Loop

                            dPcts = CInt(14 - udtSetting.HipDepth)
                            Dim n As Double = 1
                            Do Until n > dPcts
                                cmbPktBag.Properties.Items.Add(Math.Round(n, 2))
                                n += 0.25
                            Loop

                            ' When no style is loading, an opening below 3 becomes 4, and any
                            ' depth above 3 or bag above 2 is pulled down to 3 and 2 respectively.
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString
                        Case 1
                            dPcts = 7.5
                            Do Until dPcts > 15
                                cmbPktOpen.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1.25
                            Loop

                            dPcts = 5
                            ' Depth list runs from 5 in whole steps up to (HipDepth − 0.5) ×
                            ' dUnits, recomputed on each pass.
                            Do Until dPcts > (udtSetting.HipDepth - 0.5) * udtGlobal.dUnits
                                cmbPktDepth.Properties.Items.Add(Math.Round(dPcts, 1))
                                dPcts += 1
                            Loop

                            dPcts = 2
                            Do Until dPcts > CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                                cmbPktBag.Properties.Items.Add(Math.Round(dPcts, 2))
                                dPcts += 0.5
                            Loop

                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round((udtSetting.PktOpen * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round((udtSetting.PktDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round((udtSetting.BagDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select
            End Select
        Catch ex As Exception
            ' Errors anywhere in the method go to GeneralError with this method's name. The combos
            ' keep whatever state the failing branch had reached.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets which lower pocket options are available on a dress, first by udtStyle.ULength and then
    ''' by style. Lengths 3 and 4 test the numeric LStyle code, while other lengths test the LStyle
    ''' text, so a style needs handling in both forms. Options 5, 6, 7 and 9 always move together,
    ''' and 3 and 10 nearly always do. Most blocks that disable an option also move the selection to
    ''' option 0 when the disabled one was chosen.
    ''' </summary>
    Friend Sub EnableIntegratedDressPockets()

        Select Case udtStyle.ULength
            Case 3, 4
                Select Case udtStyle.LStyle
                    ' For these LStyle codes options 3 and 10 are disabled; for every other code
                    ' they are re-enabled.
                    Case 11, 13, 14, 15

                        LPockets(3).Enabled = False
                        LPockets(10).Enabled = False
                        Select Case udtStyle.LPocket
                            ' LPocket is set to 0 before it is used as the index, so LPockets(0)
                            ' becomes the checked option and udtStyleText stays in step with it.
                            Case 3, 10
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                    Case Else
                        LPockets(3).Enabled = True
                        LPockets(10).Enabled = True

                End Select
                ' At lengths 3 and 4, options 5, 6, 7 and 9 are disabled whatever the style, and
                ' deselected if one of them was chosen.
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
                Exit Select
            Case Else
                ' Other lengths match on the style's display text; a name not listed falls to Case
                ' Else.
                Select Case udtStyleText.LStyle
                    Case "Classic", "Pegged", "Tiered", "Chevron", "Flounced", "Asymmetrical", "Gathered", "Gored", "Wrap", "Yoked", "Inset Hem", "Puzzle", "Contoured"
                        LPockets(3).Enabled = True
                        LPockets(10).Enabled = True
                        LPockets(5).Enabled = True
                        LPockets(6).Enabled = True
                        LPockets(7).Enabled = True
                        LPockets(9).Enabled = True


                    ' These styles lose all six of options 3, 5, 6, 7, 9 and 10.
                    Case "Circle", "Handkerchief", "Eight Panel", "Shirred", "Slash Waist"
                        LPockets(3).Enabled = False
                        LPockets(10).Enabled = False
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False
                        Select Case udtStyle.LPocket
                            Case 3, 5, 6, 7, 9, 10
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                    ' Option 3 stays available for these styles; the other five are disabled.
                    Case "Ruched", "Scarf Hem", "Cabana"
                        LPockets(3).Enabled = True
                        LPockets(10).Enabled = False
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False
                        Select Case udtStyle.LPocket
                            Case 5, 6, 7, 9, 10
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                    ' Unlisted style names only lose 5, 6, 7 and 9; options 3 and 10 keep whatever
                    ' state they had before this call.
                    Case Else
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False
                        Select Case udtStyle.LPocket
                            Case 5, 6, 7, 9
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                End Select
        End Select
        ' Runs after the length checks for every dress. Unlike the blocks above, it disables
        ' options 1, 2 and 8 without changing udtStyle.LPocket, and nothing in this module enables
        ' those three.
        Select Case udtStyle.LStyle
            Case 4, 13
                LPockets(1).Enabled = False
                LPockets(2).Enabled = False
                LPockets(8).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Sets lower pocket availability for a jumpsuit by udtStyle.ULength and the LStyle text. At
    ''' lengths 1 and 2, a style name in neither list leaves every option exactly as it was.
    ''' </summary>
    Friend Sub EnableIntegratedJumpsuitPockets()

        Select Case udtStyle.ULength
            Case 1, 2
                Select Case udtStyleText.LStyle
                    ' These two styles lose all six options, and any of them that was selected is
                    ' replaced by 0.
                    Case "Booty Shorts", "Briefs"
                        LPockets(3).Enabled = False
                        LPockets(10).Enabled = False
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False
                        Select Case udtStyle.LPocket
                            Case 3, 5, 6, 7, 9, 10
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select
                    ' These names enable all six options; nothing is deselected because nothing is
                    ' disabled.
                    Case "Classic", "Princess", "12 Gore", "Chevron", "Tiered", "Puzzle", "Side Panel", "Ruched"
                        LPockets(3).Enabled = True
                        LPockets(10).Enabled = True
                        LPockets(5).Enabled = True
                        LPockets(6).Enabled = True
                        LPockets(7).Enabled = True
                        LPockets(9).Enabled = True
                End Select
            ' Other lengths ignore the style name: options 3 and 10 are enabled, and 5, 6, 7 and 9
            ' are disabled and deselected.
            Case Else
                LPockets(3).Enabled = True
                LPockets(10).Enabled = True
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Sets lower pocket availability for pants from the LStyle text and then from udtStyle.LWaist.
    ''' The waist check runs second, so for LWaist 1, 3 or 5 it turns 5, 6, 7 and 9 off even after a
    ''' style in the first list has just turned them on.
    ''' </summary>
    Friend Sub EnableIntegratedPantsPockets()
        'these are for irregular - full length
        Select Case udtStyleText.LStyle
            Case "Classic", "Jeans", "Princess", "12 Gore", "Chevron", "Pegged", "Tiered", "Puzzle", "Palazzo", "Side Panel", "Yoked", "Ruched"
                LPockets(10).Enabled = True
                LPockets(3).Enabled = True
                LPockets(5).Enabled = True
                LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True
            ' Sweat Pants disables 10, 5, 6, 7 and 9 and leaves option 3 in its previous state.
            Case "Sweat Pants"
                LPockets(10).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
            ' Only option 3 is withdrawn for these two styles.
            Case "No Sideseam", "No Ss Boyfriend"
                LPockets(3).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
            ' All six options are disabled, and any of them that was selected is replaced by 0.
            Case "Side Placket", "Leggings", "Booty Shorts", "Stretch Yoke", "Running Shorts", "Tap Shorts"
                LPockets(10).Enabled = False
                LPockets(3).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
        End Select
        'Disable integrated waist pockets for pants with waistbands
        Select Case udtStyle.LWaist
            ' Style names not matched above reach this point with their enable states unchanged,
            ' so this block may be the only change they get.
            Case 1, 3, 5
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Follows the same two-stage pattern as the pants routine: the LStyle text sets the enable
    ''' states, then LWaist 1, 3 or 5 withdraws 5, 6, 7 and 9. Skirt style names outside the three
    ''' lists are changed only by the waist stage.
    ''' </summary>
    Friend Sub EnableIntegratedSkirtPockets()
        Select Case udtStyleText.LStyle
            Case "Classic", "Pegged", "Tiered", "Chevron", "Flounced", "Asymmetrical", "Gathered", "Gored", "Wrap", "Yoked", "Inset Hem", "Puzzle", "Contoured"
                LPockets(3).Enabled = True
                LPockets(10).Enabled = True
                LPockets(5).Enabled = True
                LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True
            ' Option 3 remains available here; 10, 5, 6, 7 and 9 are disabled and deselected.
            Case "Ruched", "Scarf Hem", "Side Panel", "Cabana", "Sarong"
                LPockets(3).Enabled = True
                LPockets(10).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
            ' All six options are disabled and deselected for these styles.
            Case "Circle", "Handkerchief", "Stretch Yoke", "Eight Panel", "Shirred", "Slash Waist"
                LPockets(3).Enabled = False
                LPockets(10).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

        End Select
        'Disable integrated waist pockets for skirts with waistbands
        Select Case udtStyle.LWaist
            ' Because this follows the style checks, it overrides the first group's enabling of 5,
            ' 6, 7 and 9.
            Case 1, 3, 5
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                Select Case udtStyle.LPocket
                    Case 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Handles garment types without their own routine, keyed on the upper style text instead of
    ''' the lower one. For the three listed styles, options 3 and 8 are disabled and deselected. For
    ''' any other style, option 3 is enabled and option 8 is left as it was.
    ''' </summary>
    Friend Sub EnableIntegratedPocketStyles()
        Select Case udtStyleText.UStyle
            Case "Yoga Top", "Ribbing Inset", "Side Placket"
                LPockets(3).Enabled = False
                LPockets(8).Enabled = False
                Select Case udtStyle.LPocket
                    Case 3, 8
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
                Exit Sub
            Case Else
                LPockets(3).Enabled = True
        End Select

    End Sub

End Module
