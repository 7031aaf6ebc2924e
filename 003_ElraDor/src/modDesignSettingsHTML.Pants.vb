' Appends the pants part of a design-settings report to the shared string sBodyText as rows of a
' two-column table, each holding a label cell and a value cell. Rows fall into three blocks,
' Style, Details and Settings, and each block opens with a gsBlueDividerSM row and a textTabs
' heading. Display text comes from udtStyleText, while udtStyle supplies the codes and flags that
' decide which optional rows appear. Measurements come from udtSetting, are multiplied by
' udtGlobal.dUnits and are rounded to udtGlobal.RoundUnits decimals. The pocket, hemline,
' seams-and-ease and crotch-shape routines are called at fixed points, so anything they append
' lands inside the block that is open at that moment.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Only appends and never clears or opens sBodyText, so the caller must reset it and must
    ''' already have a table open, because only tr rows are written here. A second call in the same
    ''' build repeats the whole pants section. The order of statements is the order of rows in the
    ''' report, so moving a block moves it on the page.
    ''' </summary>
    Friend Sub PantsDesignSettingsHTML()

        ' The divider sits in one cell spanning both columns through colspan, so it runs the full
        ' width of the two-column layout.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += gsBlueDividerSM & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        ' Section heading for the Style block; the Details and Settings headings below follow the
        ' same divider-then-heading pattern.
        sBodyText += "<div class=""textTabs"" colspan=""2"">" & "Style" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Garment Type:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The garment type is a fixed literal and is not read from any style field, so this row
        ' always says Pants.
        sBodyText += "<div class=""textData"">" & "Pants" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Style:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The same LStyle text is tested later in Select Case filters, so it must match those
        ' literals exactly for the short-style rows to be left out.
        sBodyText += "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Waist Fit:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Closure:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.LClosure & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Spacer row with a single non-breaking-space cell, which keeps an empty row visible
        ' between groups; the second column is simply absent.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Crotch Cut:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.CrotchCut & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Pant Leg Style:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.PantLegStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Waistline:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.LWaistline & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The Back Crotch row and its spacer appear only when the WildCut flag is set; otherwise
        ' nothing is written and the Pant Length row follows the Crotch Gusset check directly.
        If udtStyle.WildCut = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Back Crotch:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & "Wild Cut" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' When the gusset flag is set, the Settings block writes the same Crotch Gusset row again
        ' later under the same test, so editing one row leaves the other unchanged.
        If udtStyle.PantGusset = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Crotch Gusset:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & "Yes" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Pant Length:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Pant length text is always shown, whatever the style.
        sBodyText += "<div class=""textData"">" & udtStyleText.PantLenOption & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Both skort rows depend only on the SkortPanel flag, and the shape value is read from the
        ' SkirtWrapShape text field.
        If udtStyle.SkortPanel = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Skort Panel:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & "Yes" & "</div>" & vbNewLine & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Skort Shape:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SkirtWrapShape & "</div>" & vbNewLine & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' VB's Or evaluates all nine comparisons with no short-circuit, and any single pocket
        ' field above zero is enough. For example, Pocket3 = 2 with the rest zero still calls the
        ' pocket routine, while all zeros or negatives skip it.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' Called before the Details divider, so whatever the pocket routine appends appears at
            ' the end of the Style block.
            PocketDesignSettingsHTML()
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += gsBlueDividerSM & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">" & "Details" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Hemline:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The hemline text is always shown; the two checks below test the text field and the
        ' numeric code separately, so either can add rows without the other.
        sBodyText += "<div class=""textData"">" & udtStyleText.PantsHemline & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Plain string equality with the literal "Godets", so the Godet Style row depends on the
        ' display text being exactly that word.
        If udtStyleText.PantsHemline = "Godets" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Godet Style:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Extra hemline settings come only from a positive numeric code, so a code of zero skips
        ' them even when hemline text is present.
        If udtStyle.PantsHemline > 0 Then
            PantsHemlineSettingsHTML()
        End If

        'Settings
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += gsBlueDividerSM & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">" & "Settings" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Placed between the Settings heading and the first movement row, so anything it appends
        ' for giGarmentType appears first in this block.
        SeamsAndEaseHTML(giGarmentType)

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Sideseam Movement:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Every Math.Round row follows this pattern: the stored value is scaled by dUnits and
        ' rounded with .NET's default to-even midpoint rule. For example, SSMove 1.26 with dUnits
        ' 2 and RoundUnits 1 gives 2.52, shown as 2.5.
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Pant Hem Movement:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Center Front Waist Drop:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The three waist drops (center front, center back, sideseam) are always listed together,
        ' in that order, and are scaled and rounded the same way.
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Center Back Waist Drop:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Sideseam Waist Drop:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Front Crotch Extension:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' The front and back crotch extensions are always shown, whatever the style, and a spacer
        ' row after them separates them from the style-filtered rows.
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Back Crotch Extension:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The empty first Case arm is deliberate: the three short styles match it and write
        ' nothing, and every other LStyle text, including an empty one, falls to Case Else and
        ' gets the waist circumference row.
        Select Case udtStyleText.LStyle
            Case "Tap Shorts", "Booty Shorts", "Running Shorts"
            Case Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Pant Waist Circumference:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        ' This filter also lists "Briefs", so briefs still show the waist circumference above but
        ' skip hip, inseam, hem and flare rows.
        Select Case udtStyleText.LStyle
            Case "Briefs", "Tap Shorts", "Booty Shorts", "Running Shorts"
            Case Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Hip Shape:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Inseam Length:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                ' Inseam uses CInt, not Math.Round with RoundUnits, so it always shows a whole
                ' number with to-even rounding. For example, 30.5 gives 30 and 31.5 gives 32 when
                ' dUnits is 1.
                sBodyText += "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

                ' Nested inside Case Else, so short styles never get this row even when the leg
                ' code matches. Only codes 1 and 2 show hem circumference.
                If udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 1 Then
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Hem Circumference:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                End If

                ' Only codes 3 and 5 show flare; a leg code in neither pair, such as 4, shows
                ' neither this row nor the hem circumference row.
                If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Hemline Flare:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' Like the inseam row, the flare is cast with CInt, so it is a whole number no
                    ' matter what RoundUnits is.
                    sBodyText += "<div class=""textData"">" & CInt(udtSetting.PantFlare * udtGlobal.dUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                End If
        End Select

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Waistline Width:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Waistline width is shown for every style, between the hip group and the knee group.
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Uses the same four excluded styles as the hip filter, so knee rows appear exactly when
        ' the hip rows do.
        Select Case udtStyleText.LStyle
            Case "Briefs", "Tap Shorts", "Booty Shorts", "Running Shorts"
            Case Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Knee Width:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">" & "Knee Depth:" & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        ' Panel width appears only when the style text is exactly "Panel", and CInt makes it a
        ' whole number.
        If udtStyleText.LStyle = "Panel" Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Panel Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The yoke depth row depends on one LWaist code, 4; any other waist code leaves it out.
        If udtStyle.LWaist = 4 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pant Yoke Depth:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The zipper row is written for closure codes 1, 2 or 6, and its value is the shared
        ' sZipperType string, which this method does not set.
        If udtStyle.LClosure = 2 Or udtStyle.LClosure = 6 Or udtStyle.LClosure = 1 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Zipper Type:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & sZipperType & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">" & "Stretch Type:" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' Stretch type is always shown and is read as text from udtStyleText.
        sBodyText += "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        If udtStyle.PantGusset = True Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Crotch Gusset:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & "Yes" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' In VB, Not binds more loosely than =, so each term reads as Not (x = 0), meaning the
        ' value is nonzero. Crotch shape rows are added when any of the four values is nonzero,
        ' negatives included.
        If Not udtSetting.FCrotchHeight = 0 Or Not udtSetting.FCrotchWidth = 0 Or Not udtSetting.BCrotchHeight = 0 Or Not udtSetting.BCrotchWidth = 0 Then
            ' Called last, after the closing spacer row, so the crotch-shape rows end the pants
            ' section.
            GetCrotchShapeHTML()
        End If

    End Sub

End Module
