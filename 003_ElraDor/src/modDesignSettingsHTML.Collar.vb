' Appends the collar section of a design-settings report to the shared HTML string sBodyText as
' two-column table rows. Its one routine reads numeric style codes from udtStyle to decide which
' rows appear, display text from udtStyleText, and measurements from udtSetting. Lengths are
' converted with udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places. Only tr elements are
' emitted, so the caller must already have opened a table in sBodyText, and all four structures
' must be filled before the call. Rows come out in a fixed order: header, style, style-specific
' sizes, band, lining, then shawl or notch details.
Partial Module modDesignSettingsHTML

#Region "Properties"

#End Region

    ''' <summary>
    ''' Builds the rows through a series of independent checks on udtStyle.CollarStyle rather than
    ''' one branch, so a single style can collect rows from several blocks. Style 26, for example,
    ''' gets lapel rows near the top, a Collar Width row in the middle and its notch rows at the
    ''' end. Nothing is returned; the only output is the text appended to sBodyText, so calling it
    ''' twice duplicates the whole section.
    ''' </summary>
    Friend Sub CollarDesignSettingsHTML()

        ' A full-width divider row, then a full-width "Collars" heading row, separate this section
        ' from whatever the caller appended before it.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Collars</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Collar Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The style name comes from udtStyleText, which holds display strings, while every test
        ' below reads the numeric code in udtStyle.CollarStyle. The two must describe the same
        ' style, or the label and the rows that follow will disagree.
        sBodyText += "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Only style 26 gets lapel style and shape here, directly under the style row; its
        ' remaining notch and lapel rows are added in the last block of the method.
        If udtStyle.CollarStyle = 26 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Lapel Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.LapelStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Lapel Shape:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.LapelShape & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Styles 1 and 2 are handled by two separate Select blocks, and at most one of them can
        ' match a given code. Style 1 adds a point spread row that style 2 lacks.
        Select Case udtStyle.CollarStyle
            Case 1
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Styleline:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Point Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Lengths are scaled by dUnits for display and then rounded to RoundUnits
                ' decimals. For example, CollarPoint 2.5 with dUnits 2.54 and RoundUnits 2 shows
                ' 6.35. Math.Round sends an exact midpoint to the even digit by default. The
                ' Double becomes text through the current culture, so the decimal separator
                ' follows the machine's settings.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Point Spread:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        Select Case udtStyle.CollarStyle
            Case 2
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Styleline:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Point Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        Select Case udtStyle.CollarStyle
            ' Styles in this list add no width row at all. Style 23 gets a fixed binding width,
            ' and every other code, including 1, 2, 26 and 27, shows udtSetting.CollarWidth.
            Case 10, 16, 17, 28, 31, 33, 34
            Case 23
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Binding Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The binding width is the constant 1 in stored units, so only the unit conversion
                ' changes it: with dUnits 2.54 and RoundUnits 2 it shows 2.54.
                sBodyText += "<div class=""textData"">" & Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Case Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Collar Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' The three band rows depend only on udtStyle.CollarBand, not on the collar style, so any
        ' style with the flag set gets them.
        If udtStyle.CollarBand Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Collar Band:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf

            Select Case udtStyle.CollarBand
                Case False
                    sBodyText += "<div class=""textData"">No</div>" & vbCrLf
                Case True
                    sBodyText += "<div class=""textData"">Yes</div>" & vbCrLf
            End Select
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Collar Band Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Band width and height use the same dUnits scaling and RoundUnits rounding as the
            ' other lengths.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Collar Band Height:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Styles 10 and 16 reuse CollarBandWidth and CollarBandHeight under center-back and
        ' center-front labels, and style 17 reuses only the width. These styles were skipped by
        ' the width block above, so these rows are their only size information. If CollarBand is
        ' also set, the same values appear twice under different labels.
        Select Case udtStyle.CollarStyle
            Case 10, 16
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Width at Center Back:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Height at Center Front:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Case 17
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Width at Center Back:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' The lining row depends on the garment type, not the collar. Every jacket gets it here,
        ' between the size rows and the shawl or notch detail rows.
        If giGarmentType = gtJacket Then
            'jacket lining
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Jacket Lining:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.Lining & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Style 27 shows its notch type from udtStyleText.NotchShape. Style 26 shows that same
        ' field below as "Notched Collar Type", so changing how that text is filled affects both
        ' styles.
        If udtStyle.CollarStyle = 27 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Shawl Collar Type:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.ShawlType & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Shawl Notch Type:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Detail rows for style 26: the lengths go through dUnits, while the two angles are only
        ' rounded. Their order here sets their order in the report.
        If udtStyle.CollarStyle = 26 Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Notched Collar Type:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Collar Roll Type:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.CollarRollType & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Notch Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Notch Depth:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' NotchDepth follows the same rule: for example, 0.75 with dUnits 2.54 and RoundUnits
            ' 2 gives 1.905, which shows as 1.9 or 1.91 depending on how the Double stores it.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Notch Angle:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' NotchAngle and LapelAngle are degrees, so they skip the dUnits conversion but are
            ' rounded like the length fields.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NotchAngle, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Lapel Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Lapel Angle:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' RoundUnits also sets the angle precision, so a change meant for lengths changes the
            ' angles too. For example, LapelAngle 37.456 with RoundUnits 1 shows 37.5.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LapelAngle, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Collar Point:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' For this style the "Collar Point" row reads NotchPoint, not the CollarPoint field
            ' shown for styles 1 and 2, so editing one setting leaves the other style's display
            ' unchanged.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Notch Peak Depth:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' PeakDepth is scaled like the other lengths. For example, 0.5 with dUnits 25.4 and
            ' RoundUnits 1 shows 12.7, and this is the last row the section adds.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

    End Sub

End Module
