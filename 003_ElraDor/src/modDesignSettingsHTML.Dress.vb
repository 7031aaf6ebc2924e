' Builds the dress section of a design-settings report as HTML table rows, appending every row to
' the shared string sBodyText. Option codes come from udtStyle, display wording from udtStyleText,
' measurements from udtSetting and udtMeas, and the unit factor and rounding precision from
' udtGlobal. The procedure writes a Style section, with bodice rows and then the yoke, dart,
' sleeve, collar and pocket helpers in a fixed order. It then writes a Skirt section whose rows
' depend on the skirt style text and the bodice length code. It ends by calling the two upper-body
' helpers. Some rows are chosen by numeric codes and others by exact display text, so udtStyleText
' must already hold the text for the current style before this runs.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Emits only bare tr rows with two td cells each, so its output forms a valid table only
    ''' inside a table element that the caller opens and closes around sBodyText.
    ''' </summary>
    Friend Sub DressDesignSettingsHTML()

        ' Converts the skirt length code into the text shown in the Skirt Length row further down.
        ' Codes outside 1 to 5 match no case, so udtStyleText.SkirtLenOption keeps whatever text
        ' it already held.
        Select Case (udtStyle.SkirtLenOption)
            Case 1 : udtStyleText.SkirtLenOption = "Mini"
            Case 2 : udtStyleText.SkirtLenOption = "Knee"
            Case 3 : udtStyleText.SkirtLenOption = "Midi"
            Case 4 : udtStyleText.SkirtLenOption = "Maxi"
            Case 5 : udtStyleText.SkirtLenOption = "Floor"
        End Select

        ' A divider row spanning both columns separates this block from whatever sBodyText already
        ' holds.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += gsBlueDividerSM & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Section heading row; the Skirt section below uses the same divider-plus-heading pair.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Each data row pairs a textLabel cell with a textData cell; here the value is fixed
        ' because this procedure only handles dresses.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">Dress</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The UStyle text shown here also decides the Kimono/Dolman, Inset Panel and yoke checks
        ' below.
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Bodice Length:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Shows the bodice length as text, while its numeric code udtStyle.ULength controls the
        ' Midriff row and the pleat branches further down.
        sBodyText += "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Front Neckline:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Back Neckline:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Front Closure:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Back Closure:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The Midriff row appears only for bodice length code 2; every other code skips it.
        If udtStyle.ULength = 2 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Midriff Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Front Waist Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.FWaistStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Back Waist Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.BWaistStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Tests the display text rather than a code, so the row appears only when UStyle reads
        ' exactly "Kimono" or "Dolman".
        If (udtStyleText.UStyle = "Kimono") = True Or (udtStyleText.UStyle = "Dolman") = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbNewLine & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Waist Fit:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' An Inset Panel bodice adds two rows: the panel choice and a ruching flag.
        If udtStyleText.UStyle = "Inset Panel" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Inset Panel:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.InsetPanel & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Ruching:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Turns the Boolean ruching flag into the words No or Yes for the report.
            Select Case (udtStyle.Ruching)
                Case False : sBodyText += "<div class=""textData"">No</div>" & vbNewLine
                Case True : sBodyText += "<div class=""textData"">Yes</div>" & vbNewLine
            End Select
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Any one of four conditions is enough to call the yoke helper. For example, UStyle
        ' "Fitted" with UYoke 0 and FYoke False but BYoke True still calls it.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 _
        Or udtStyle.FYoke = True Or udtStyle.BYoke = True Then Call YokeStylesHTML()

        ' The dart helper always runs, while the sleeve and collar helpers run only for codes
        ' above 0. A code of 0 therefore leaves those parts out of the report.
        Call DartStylesHTML()
        If udtStyle.SleeveStyle > 0 = True Then Call SleeveDesignSettingsHTML()
        If udtStyle.CollarStyle > 0 = True Then Call CollarDesignSettingsHTML()
        ' The pocket helper runs if any of the nine pocket codes is positive. If all of them are 0
        ' or negative, no pocket rows are produced.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 _
        Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 _
        Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then Call PocketDesignSettingsHTML()

        ' A second divider and heading start the Skirt section, after all bodice and helper
        ' output.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += gsBlueDividerSM & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Skirt</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Skirt Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The LStyle text shown here drives most of the conditional skirt rows below. The numeric
        ' udtStyle.LStyle is tested only once, in the long-length pleat branch.
        sBodyText += "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Skirt Length:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Prints the text set by the Select Case at the top of this procedure.
        sBodyText += "<div class=""textData"">" & udtStyleText.SkirtLenOption & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Hemline Sweep:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' For an Inset Hem skirt the InsetPleats text appears under the label Inset Panel Style.
        ' The long-length branch further down adds pleat count and width for the same style.
        If udtStyleText.LStyle = "Inset Hem" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Inset Panel Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.InsetPleats & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The three gored skirt styles show the gore count here. A yoked skirt with a gored yoke
        ' gets the same row from the next check.
        If udtStyleText.LStyle = "Gored" Or udtStyleText.LStyle = "Straight Gored" Or udtStyleText.LStyle = "Flared Gored" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Number of Gores:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        If udtStyleText.LStyle = "Yoked" Then
            ' Uses the yoke text, whereas the Skirt Gathers check further down tests the numeric
            ' code udtStyle.LYoke. For a yoked skirt this gore row comes before the Yoked Skirt
            ' Style row.
            If udtStyleText.LYoke = "Gored" Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Number of Gores:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        If udtStyleText.LStyle = "Tiered" Or udtStyleText.LStyle = "Flounced" _
        Or udtStyleText.LStyle = "Chevron" Then 'We want to include this for all three of these LytlStyle options becuse they all must account for the mitering of the bottom edge.
            ' NumTiers is printed as text and is not scaled by dUnits, because it is a count and
            ' not a measurement.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Number of Tiers:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.NumTiers & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' This repeats the Yoked check from above as a separate block, so for a gored yoke the
        ' gore count row comes before this one.
        If udtStyleText.LStyle = "Yoked" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Yoked Skirt Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.LYoke & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Only Flounced skirts show the flounce style, although Tiered and Chevron also get the
        ' tier count row above.
        If udtStyleText.LStyle = "Flounced" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Flounce Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SkirtFlounce & "</div>" & vbNewLine & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Skirt closure code 4 is the only value that adds the wrap shape row.
        If udtStyle.LClosure = 4 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Skirt Wrap Shape:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SkirtWrapShape & "</div>" & vbNewLine & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        'To insure that HemFinLength is not changed inadvertently, we must account for when Rayle Pocket, Ruffle or Two Piece are chosen
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            ' Treatments 1 to 5 and 7 upward add the ruffle width; 0, negatives and 6 fall to the
            ' plain length. CInt rounds half to even, so FinLength 20 plus RuffleWidth 2.5 gives
            ' 22, not 23. iFinLength is not declared in this procedure, so the value set here
            ' remains after the call returns.
            iFinLength = CInt(udtSetting.FinLength + udtSetting.RuffleWidth) 'Tiered affect these measurements as well, as condensing the actual, so this addition must go before the calculation for tiered length is completed.
        Else
            ' With no qualifying hemline treatment the finished length is FinLength alone.
            iFinLength = udtSetting.FinLength
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Adds the center back measurement to the finished length, scales by the unit factor and
        ' rounds to a whole number with CInt. The other measurement rows round with RoundUnits
        ' instead. For example, iFinLength 22 and Cb 16 with dUnits 2.54 give 96.52, shown as 97.
        sBodyText += "<div class=""textData"">" & CInt((iFinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Gathered skirts show the gather amount. A yoked skirt with yoke code 3 and bodice length
        ' code 1 or 2 shows the same SkirtGathers value in its own row further down.
        If udtStyleText.LStyle = "Gathered" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Skirt Gathers:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Measurements are multiplied by dUnits and rounded to RoundUnits decimals. For
            ' example, SkirtGathers 1.5 with dUnits 2.54 and RoundUnits 1 gives 3.81, shown as
            ' 3.8.
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Hemline sweep code 2 is the only value that adds the flare amount and flare depth rows.
        If udtStyle.HemlineSweep = 2 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Hemline Flare:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HemFlare * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Hemline Flare Depth:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Pleat-related rows split by bodice length code. Codes 1 and 2 take this branch, 3 and 4
        ' take the ElseIf, and any other code gets no pleat, gather or pleat-count rows from
        ' either.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then
            ' In this branch a pleated skirt is recognised by its text; the other branch tests the
            ' numeric LStyle code instead.
            If udtStyleText.LStyle = "Pleated" Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If

            If udtStyleText.LStyle = "Yoked" Then
                ' The gathers row for a yoked skirt depends on the numeric yoke code 3, not on the
                ' yoke text used for the gore count.
                If udtStyle.LYoke = 3 Then
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">Skirt Gathers:</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                End If
            End If

            ' Knife pleats add two rows. NumPleats is a count and is printed unscaled, while the
            ' width goes through the unit factor and rounding.
            If udtStyleText.LStyle = "Knife Pleats" Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Number of Pleats:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                ' Reads the count from udtStyle, not udtStyleText, so the raw stored number is
                ' shown.
                sBodyText += "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If

        ElseIf udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
            ' The yoked-gathers row from the first branch has no counterpart here, so for bodice
            ' length codes 3 and 4 a yoked skirt shows no gathers row.
            If udtStyle.LStyle = 2 Then 'Means that it is a pleated dress in mid, maxi or floor length
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If

            ' The Knife Pleats rows match the first branch exactly, so both bodice length groups
            ' report the same pair for this style.
            If udtStyleText.LStyle = "Knife Pleats" Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Number of Pleats:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If

            ' Inset Hem pleat count and width appear only in this branch, that is for bodice
            ' length codes 3 and 4. They add to the Inset Panel Style row written earlier.
            If udtStyleText.LStyle = "Inset Hem" Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Number of Pleats:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        ' Hip depth is shown for every dress, whatever the skirt style.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HipDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' One kick pleat height covers both sides, so the row appears once even when front and
        ' back both have kick pleats.
        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Kick Pleat Height:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.KickPleatHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Third separate Yoked check; keeping it here places the yoke depth after hip depth and
        ' any kick pleat row.
        If udtStyleText.LStyle = "Yoked" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Skirt Yoke Depth:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.LYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        ' The center front and back extension rows are unconditional and close the skirt rows.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Center Front Extension:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CfExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Center Back Extension:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CbExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The two upper-body helpers run last, so whatever they produce follows all dress and
        ' skirt rows. Swapping them or moving them earlier changes the order of the report.
        Call UpperStyleDetailsHTML()

        Call UpperSettingsHTML()

    End Sub

End Module
