' Builds the sleeve section of an HTML design-settings table by appending rows to the shared
' string sBodyText. It reads numeric style codes from udtStyle, their display text from
' udtStyleText, and measurements from udtSetting. Each measurement is multiplied by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimal places before it is written. Rows
' go out in a fixed order as two-cell label/value pairs, and many appear only for certain sleeve
' style codes or only with or without a cuff. Apart from sBodyText, the only field the routine
' changes is udtStyleText.SleeveLength.
Imports System.Data.SqlServerCe
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Everything is appended with +=, so these rows follow whatever the caller has already written
    ''' and must sit inside a table that this routine neither opens nor closes.
    ''' </summary>
    Friend Sub SleeveDesignSettingsHTML()
        ' Turns the length option into its display text, so option 3 gives "Three Qtr". Any value
        ' outside 1 to 4 leaves udtStyleText.SleeveLength as it was, and that earlier text is what
        ' the Sleeve Length row prints.
        Select Case udtStyle.SleeveLenOption
            Case 1 : udtStyleText.SleeveLength = "Short"
            Case 2 : udtStyleText.SleeveLength = "Elbow"
            Case 3 : udtStyleText.SleeveLength = "Three Qtr"
            Case 4 : udtStyleText.SleeveLength = "Wrist"
        End Select

        ' A full-width divider row separates this section from the one before it, and
        ' gsBlueDividerSM is inserted as raw markup.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += gsBlueDividerSM + vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Sleeves</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The style row is always emitted, unlike most rows below, which depend on the style code.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.SleeveStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The underarm seam row lists eight style codes. The hemline-shape list below is the same
        ' set without 17, so style 17 shows a seam but no hemline shape.
        Select Case udtStyle.SleeveStyle
            Case 2, 3, 10, 11, 17, 20, 21, 24
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Seam:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveSeam & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        Select Case udtStyle.SleeveStyle
            Case 2, 3, 10, 11, 20, 21, 24
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sleeve Hemline Shape:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveHemShape & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' Style 21 also qualifies for the seam and hemline rows above, so its raglan row always
        ' follows them.
        If udtStyle.SleeveStyle = 21 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Raglan Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.RaglanStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The empty first Case suppresses the length row for these seven codes, and every other
        ' code gets the row, including codes listed nowhere else. For example, style 4 has no
        ' length row and style 5 does.
        Select Case udtStyle.SleeveStyle
            Case 4, 7, 25, 27, 31, 37, 48
            Case Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sleeve Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveLength & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' The placket row is unconditional, whatever the style.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Placket:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.SleevePlacket & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A positive cuff code adds the cuff name, width and length rows. A code of 0 instead
        ' enables the hem rows further down, and a negative code produces neither the cuff rows
        ' nor the hem rows.
        If udtStyle.SleeveCuff > 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Cuff:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveCuff & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The value is scaled, then rounded; for example, width 2 with dUnits 2.54 and
            ' RoundUnits 1 gives 5.08, shown as 5.1. The Double is joined with &, so its text
            ' follows the current culture's number format.
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveCuffWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveCuffLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The underarm length row does not depend on the cuff, and its style list differs from the
        ' hem-circumference list below.
        Select Case udtStyle.SleeveStyle
            Case 2, 3, 5, 6, 8, 11, 12, 13, 15, 16, 17, 20, 21, 22, 23, 24, 29, 30, 34, 36, 39, 41
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' The hem circumference row needs both no cuff and a listed style. Style 10 shows hem
        ' circumference but no underarm length, and style 5 shows the reverse.
        If udtStyle.SleeveCuff = 0 Then
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 6, 8, 10, 11, 14, 15, 16, 17, 18, 21, 22, 23, 24, 29, 32, 33, 35, 39, 41
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
            End Select
        End If

        ' The hem allowance row appears for every cuffless sleeve, whatever the style code.
        If udtStyle.SleeveCuff = 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Hem Allowance:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveHemWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The elbow depth and circumference rows are always emitted, even for the styles whose
        ' length row was suppressed above.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveElbowDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Circum.:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveElbowCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The flare row is keyed on the seam code rather than the style code, so it can appear for
        ' styles that never print a Sleeve Underarm Seam row.
        If udtStyle.SleeveSeam = 6 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Flare:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveFlare * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The pleat width row exists only for style 11, and that style has also passed the seam,
        ' hemline and underarm-length checks above.
        If udtStyle.SleeveStyle = 11 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Pleat Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleevePleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Cap Ease:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Cap ease comes from the global gdCapDiff rather than udtSetting. It is not multiplied by
        ' dUnits and is always rounded to two places, whatever RoundUnits is, and the row is
        ' written whatever the value.
        sBodyText += "<div class=""textData"">" & Math.Round(CDbl(gdCapDiff), 2) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' This row is skipped only when the adjustment is exactly zero, so negative values are
        ' shown; for example, -0.5 with dUnits 1 and RoundUnits 2 prints -0.5.
        If udtSetting.SleeveCapHeight <> 0 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Cap Height Adj:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveCapHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The gathers row is limited to style 8, which also passes the underarm-length and
        ' cuffless hem-circumference checks.
        If udtStyle.SleeveStyle = 8 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Gathers:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SleeveGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The godet row is keyed on the hem shape code, while the hemline shape text itself is
        ' printed only for the styles listed earlier. So a godet row can appear without a Sleeve
        ' Hemline Shape row above it.
        If udtStyle.SleeveHemShape = 7 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Godet Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveGodetStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The Boolean flags print a fixed "Yes" when set. When a flag is False its row is omitted
        ' rather than showing "No".
        If udtStyle.SleeveDetachable Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Convertible Sleeve:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' The gusset row follows the same Yes-or-nothing rule and is the last row in the section,
        ' with no closing divider after it.
        If udtStyle.SleeveGusset Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Sleeve Gusset:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
    End Sub

End Module
