' Builds parts of an HTML design summary by appending table rows to the shared string sBodyText:
' rows for the settings of the chosen pants hemline, then the body measurements. Each numeric row
' pairs a "textLabel" cell with a "textData" cell holding the stored value multiplied by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimal places. Both subs only append and
' never open or close the surrounding table, so the caller must start that table first and call
' them in the order the rows should appear. The measurement sub ends by loading the optional
' measurement chart and, when it is enabled and holds data, adds a nested table that
' PrintOptionalMeasurements fills.
Partial Module modDesignSettingsHTML

#Region " ModuleVariables "
#End Region

    ''' <summary>
    ''' Each hemline is tested by its own If with an exact, case-sensitive string match. Since
    ''' PantsHemline holds one value, at most one block runs. A hemline not listed here, or an empty
    ''' string, appends nothing. Flounce, Ruffles, Pleats, Ribbing and Handkerchief show RuffleWidth
    ''' under the label "Flounce Width", while Scallops and Points show the same field as "Ruffle
    ''' Width".
    ''' </summary>
    Friend Sub PantsHemlineSettingsHTML()

        ' Godets is the only hemline that reads GodetHeight and GodetWidth, and it emits two rows.
        If udtStyleText.PantsHemline = "Godets" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine

            ' Math.Round uses banker's rounding by default. For example, a product of 2.125 with
            ' RoundUnits = 2 gives 2.12, not 2.13, and 3.456 gives 3.46. CStr formats with the
            ' current culture, so the decimal separator can be a comma.
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine

            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' A single row showing RuffleWidth in display units.
        If udtStyleText.PantsHemline = "Flounce" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' PantCuffWidth is read only for Cuffs; no other hemline shows it.
        If udtStyleText.PantsHemline = "Cuffs" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Cuff Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Ruffles emits two rows. RuffleGathers is also multiplied by dUnits and rounded, so it is
        ' scaled the same way as the length fields.
        If udtStyleText.PantsHemline = "Ruffles" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Scallops shows the same RuffleWidth value as Flounce but under the label "Ruffle Width".
        If udtStyleText.PantsHemline = "Scallops" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        ' Points emits the same row as Scallops, with the same label and the same field.
        If udtStyleText.PantsHemline = "Points" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        ' Pleats, Ribbing and Handkerchief each emit a row identical to the Flounce row: the label
        ' "Flounce Width" with RuffleWidth.
        If udtStyleText.PantsHemline = "Pleats" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        If udtStyleText.PantsHemline = "Ribbing" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        If udtStyleText.PantsHemline = "Handkerchief" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' Writes a two-column header row framed by gsBlueDividerSM, then a one-cell spacer row, then
    ''' one row per measurement in a fixed order. After those come an optional "Seated Figure" row
    ''' and the optional measurements. Length values go through the same dUnits scaling and
    ''' RoundUnits rounding as the hemline settings.
    ''' </summary>
    Friend Sub PrintSummaryMeasurementsHTML()

        ''this sub prints the users measurements
        Dim Defined As Boolean = True

        ' The colspan of 2 on the cell lets the header and its dividers span both the label column
        ' and the value column.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Body Measurements</div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The spacer row has a single cell containing a non-breaking space. This keeps the empty
        ' row from collapsing to zero height.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Chest, back length, shoulder width, neck, waist, hip, crotch, bicep and height all
        ' follow the same pattern. Each is the stored value times dUnits, rounded to RoundUnits
        ' places.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine

        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Natural Waist:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CStr(Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Weight is concatenated as it is stored. It is neither multiplied by dUnits nor rounded,
        ' so it does not change when the display units change.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Weight:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.Weight & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' BraCupSize is written as it is stored, with no unit conversion.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.BraCupSize & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Case Not Defined compares against False and has an empty body, so False appends nothing.
        ' The "Seated Figure: Yes" row appears only when SeatedFigure is True.
        Select Case udtMeas.SeatedFigure
            Case Not Defined
            Case Defined

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Seated Figure:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select

        ' The chart is loaded on every call, before the test below, whatever the value of
        ' OptionalDataFlag.
        LoadOptionalMeasurementChart()

        ' VB's And does not short-circuit, so CheckForOptionalData is evaluated even when
        ' OptionalDataFlag is False. The nested table is added only when both are true.
        If udtGlobal.OptionalDataFlag And CheckForOptionalData() Then

            ' The rows written by PrintOptionalMeasurements are wrapped in their own table
            ' element, which opens and closes around that call.
            sBodyText = sBodyText & "<table>" & vbNewLine

            PrintOptionalMeasurements()

            sBodyText = sBodyText & "</table>" & vbNewLine

        End If

    End Sub

End Module
