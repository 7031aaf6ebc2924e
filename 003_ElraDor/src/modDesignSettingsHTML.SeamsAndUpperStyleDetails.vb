' Builds the HTML rows of a garment settings sheet by appending to the shared string sBodyText. It
' covers crotch-shape adjustments, seam, hem and facing allowances, ease values, and upper-style
' details. The rows are driven by the shared records udtSetting, udtStyle, udtStyleText and
' udtGlobal and by the garment type in giGarmentType. Each routine only appends and never clears
' or wraps, so callers decide the order of sections and supply the surrounding table markup. Most
' rows are two cells, a textLabel div and a textData div. Lengths are shown by multiplying the
' stored value by udtGlobal.dUnits and rounding; spacer rows hold a single non-breaking-space
' cell.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends a spacer row, then up to four rows for the front and back crotch height and width
    ''' adjustments, then a closing spacer row. A value of zero adds no row. The sign of the value
    ''' picks the direction word in the label. The value is printed as a raw count followed by
    ''' "clicks", with no unit conversion or rounding.
    ''' </summary>
    Friend Sub GetCrotchShapeHTML()
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A zero value falls into this empty branch, so no row is written. Only non-zero
        ' adjustments appear on the sheet.
        If udtSetting.FCrotchHeight = 0 Then
            'included so that measurement output is not asking for crotch shape
        ElseIf udtSetting.FCrotchHeight > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Shape Up:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The value is concatenated exactly as stored, so a negative adjustment keeps its
            ' sign. For example, FCrotchHeight = -3 takes the Else branch below and prints "Front
            ' Crotch Shape Down:" with "-3 clicks".
            sBodyText += "<div>" & udtSetting.FCrotchHeight & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Shape Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.FCrotchHeight & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' For the front width, a positive value is labelled Left and a negative value Right.
        If udtSetting.FCrotchWidth = 0 Then
            'included so that measurement output is not asking for crotch shape
        ElseIf udtSetting.FCrotchWidth > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Shape Left:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.FCrotchWidth & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Shape Right:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.FCrotchWidth & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Back height follows the same rule as front height: positive is Up, negative is Down, and
        ' zero writes no row.
        If udtSetting.BCrotchHeight = 0 Then
            'included so that measurement output is not asking for crotch shape
        ElseIf udtSetting.BCrotchHeight > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch Shape Up:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.BCrotchHeight & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch Shape Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.BCrotchHeight & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' For the back width the mapping is the reverse of the front width: a positive value is
        ' labelled Right and a negative value Left. For example, BCrotchWidth = 2 gives "Back
        ' Crotch Shape Right:" with "2 clicks".
        If udtSetting.BCrotchWidth = 0 Then
            'included so that measurement output is not asking for crotch shape
        ElseIf udtSetting.BCrotchWidth > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch Shape Right:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.BCrotchWidth & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch Shape Left:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & udtSetting.BCrotchWidth & " clicks"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' This closing spacer row is written even when all four values are zero. In that case the
        ' output is just two spacer rows back to back.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Appends the allowance rows and then, for every type except accessories, an ease section
    ''' between spacer rows. Every branch decision reads the shared giGarmentType. Slopers are
    ''' further filtered by the exact text in udtStyleText.UStyle.
    ''' </summary>
    Friend Sub SeamsAndEaseHTML(iGarmentType As Integer)    'Seams And Ease

        Dim sSeamsX As String = ""
        ' The seam allowance string comes from GetSeamsByUnits and is inserted as returned. Unlike
        ' the other values here, this method does not multiply it by dUnits or round it.
        sSeamsX = GetSeamsByUnits()

        ' Accessories and slopers get only the Seam Allowance row. Every other garment type also
        ' gets the Hem Allowance and Facing Width rows.
        Select Case giGarmentType

            Case gtAccessories
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & sSeamsX & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            Case gtSloper
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & sSeamsX & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            Case Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & sSeamsX & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Hem Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hem and facing are rounded to a fixed 3 decimal places rather than
                ' udtGlobal.RoundUnits. For example, HemWidth 1.25 with dUnits 2.54 gives 3.175.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Facing Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' Accessories end after the seam allowance row, with no ease values and no spacer rows.
        If giGarmentType <> gtAccessories Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            Select Case giGarmentType

                ' Chest ease is written for these five garment types. Slopers can get it through
                ' the separate check below, and any other type gets no chest ease row.
                Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' Ease values are multiplied by dUnits and then rounded to
                    ' udtGlobal.RoundUnits decimal places. For example, 2 × 2.54 = 5.08 stays 5.08
                    ' with 2 places and becomes 5.1 with 1 place.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

            End Select

            ' A sloper shows chest ease only when its style text exactly matches "Fitting Top".
            ' Any other sloper style skips this row.
            If giGarmentType = gtSloper Then
                If udtStyleText.UStyle = "Fitting Top" Then
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                End If
            End If

            ' Waist and hip ease are written for every non-accessory type, including slopers of
            ' any style.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            ' Crotch ease is written for jumpsuits and pants. Slopers are handled separately just
            ' below.
            If giGarmentType = gtJumpsuit Or giGarmentType = gtPants Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If

            ' A sloper shows crotch ease only when its style text exactly matches "Fitting Pants".
            ' A sloper can therefore list chest ease or crotch ease, but not both, since UStyle
            ' holds one value.
            If giGarmentType = gtSloper Then
                If udtStyleText.UStyle = "Fitting Pants" Then
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                End If
            End If

            ' This trailing spacer row closes the ease section. It is skipped for accessories
            ' along with the rest of the block.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Turns the numeric sheath-length code into text, stored in udtStyleText.SheathLenOption, so
    ''' this method changes shared state as well as appending. It then writes a divider, a "Details"
    ''' heading and rows for each style option that is switched on. The numeric fields of udtStyle
    ''' decide which rows appear, and udtStyleText supplies their display text.
    ''' </summary>
    Friend Sub UpperStyleDetailsHTML()

        ' Only codes 1 to 6 are mapped. Any other code leaves udtStyleText.SheathLenOption holding
        ' whatever text it had before this call.
        Select Case udtStyle.SheathLenOption
            Case Is = 1
                udtStyleText.SheathLenOption = "Short"
            Case Is = 2
                udtStyleText.SheathLenOption = "Mini"
            Case Is = 3
                udtStyleText.SheathLenOption = "Knee"
            Case Is = 4
                udtStyleText.SheathLenOption = "Midi"
            Case Is = 5
                udtStyleText.SheathLenOption = "Maxi"
            Case Is = 6
                udtStyleText.SheathLenOption = "Floor"
        End Select

        ' The divider markup from gsBlueDividerSM spans both table columns so it sits above the
        ' label and value cells.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Details</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The Sheath Length row appears only for gtTop, even though the text mapping above runs
        ' for every garment type.
        If giGarmentType = gtTop Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sheath Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.SheathLenOption & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hemline Shape:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hemline Shape is the only detail row written without a condition.
        sBodyText += "<div class=""textData"">" & udtStyleText.HemShape & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A HemlineTreatment code of zero means no treatment, so neither the name row here nor the
        ' measurement rows chosen later are written.
        If udtStyle.HemlineTreatment > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Hemline:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' A TrainStyle above zero adds the style, waist and hem text rows here. The matching Train
        ' Length row is written near the end of this method.
        If udtStyle.TrainStyle > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Train Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.TrainStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Train Waist:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.TrainWaist & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Train Hem:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.TrainHemline & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Peplum rows are keyed on the style text, not a numeric code. Belt rows inside this block
        ' appear only for peplum styles.
        If udtStyleText.UStyle = "Peplum" Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Peplum Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.PeplumStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            If udtStyle.BeltedFront = True Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Belted Front:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If

            If udtStyle.BeltedBack = True Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Belted Back:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If

            ' Belt Style is written once if either belt flag is set, and its text comes from
            ' udtStyleText.MidriffStyle.
            If udtStyle.BeltedFront = True Or udtStyle.BeltedBack = True Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Belt Style:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If

        If udtStyle.CFBoxPleat Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Center Front Box Pleat:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' On a jacket the side box pleat flag is labelled Side Vent, and on any other type it is
        ' labelled Side Box Pleat.
        If udtStyle.SsBoxPleat Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf

            Select Case giGarmentType
                Case gtJacket  'bodice
                    sBodyText += "<div class=""textLabel"">Side Vent:</div>" & vbCrLf
                Case Else
                    sBodyText += "<div class=""textLabel"">Side Box Pleat:</div>" & vbCrLf
            End Select

            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        If udtStyle.CbBoxPleat Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Center Back Box Pleat:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        If udtStyle.ShoulderPlacket Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Shoulder Placket:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        If udtStyle.FKickPleat Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Kick Pleat:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' On a jacket the back kick pleat flag is labelled Back Vent, and on any other type it is
        ' labelled Kick Pleat.
        If udtStyle.BKickPleat Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf

            Select Case giGarmentType
                Case gtJacket  'bodice
                    sBodyText += "<div class=""textLabel"">Back Vent:</div>" & vbCrLf
                Case Else
                    sBodyText += "<div class=""textLabel"">Kick Pleat:</div>" & vbCrLf
            End Select

            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The treatment code picks which measurement rows follow. Code 1 gives width and gathers,
        ' codes 2, 7, 8 and 10 give width only, code 6 gives the three godet rows, and any other
        ' code, including zero, adds nothing.
        Select Case udtStyle.HemlineTreatment

            Case Is = 1
                'Ruffle
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Hemline Gathers:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Gathers is converted with dUnits and rounded to RoundUnits in the same way as
                ' the length values.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' This case list matches any of 2, 7, 8 or 10. All four treatments share one row.
            Case Is = 2, 7, 8, 10
                'Band
                'Bias
                'Binding
                'Piping
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' These treatments reuse the RuffleWidth setting for their width, so the same
                ' stored field feeds both this row and the ruffle width row.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            Case Is = 6
                'Godet
                'include GodetStyle, GodetHeight and GodetWidth
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Godet Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Godet Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Raise Waistline is shown for peplum styles on every garment type except jackets.
        If udtStyleText.UStyle = "Peplum" Then
            If giGarmentType <> gtJacket Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Raise Waistline:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If

        ' A single height row covers both kick pleats, since both read KickPleatHeight. On a
        ' jacket it is labelled Back Vent Height even when only the front pleat flag is set.
        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf

            Select Case giGarmentType
                Case gtJacket  'bodice
                    sBodyText += "<div class=""textLabel"">Back Vent Height:</div>" & vbCrLf
                Case Else
                    sBodyText += "<div class=""textLabel"">Kick Pleat Height:</div>" & vbCrLf
            End Select

            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Belt Width follows the same front-or-back test as Belt Style. It is not limited to
        ' peplum styles, so it can appear even when the belt rows above did not.
        If udtStyle.BeltedFront = True Or udtStyle.BeltedBack = True Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Belt Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BeltWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        If udtStyle.TrainStyle > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Train Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Train length is converted with CInt instead of Math.Round, so it shows as a whole
            ' number, with halves going to the nearest even value. For example, 10 × 2.54 = 25.4
            ' shows as 25, and 12.5 shows as 12.
            sBodyText += "<div class=""textData"">" & CInt(udtSetting.TrainLength * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

    End Sub

End Module
