' Builds the blouse section of a design-settings HTML report by appending table rows to the shared
' module-level string sBodyText. Each row pairs a label cell with a data cell. Display text comes
' from udtStyleText, while the choice of optional rows reads numeric codes and flags from
' udtStyle. After its own rows it hands off, in a fixed order, to the yoke, dart, sleeve, collar,
' pocket, upper-detail and upper-settings builders, some only when their settings are set. Output
' order therefore follows the call order: whatever those builders add to the report lands after
' the blouse rows.
Partial Module modDesignSettingsHTML

#Region "Blouse HTML Document"

    ''' <summary>
    ''' Appends only tr rows and never opens or closes a table, so sBodyText must already hold an
    ''' open table by the time this runs. Both udtStyle and udtStyleText must also be filled first,
    ''' since every row reads from them.
    ''' </summary>
    Friend Sub BlouseDesignSettingsHTML()

        '------------------------------------------------------------------
        ' Purpose: This procedure will add the blouse design settings
        '          to the HTML document
        '------------------------------------------------------------------
        Const K_TRUE As Boolean = True
        ' These two constants stand in for Boolean literals in the Ruching Select Case and the
        ' yoke flag tests below.
        Const K_FALSE As Boolean = False

        ' Assign style and style variations.

        ' Top Divider
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The table has two columns, label and data, so full-width rows such as this divider and
        ' the section heading span both with colspan 2.
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Heading row that starts the Style group, followed by one label and data row per setting.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textTabs" & Chr(34) &
                                " colspan=" & Chr(34) & "2" & Chr(34) & ">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Garment type is fixed text here rather than read from the settings, because this
        ' procedure only handles the blouse case.
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">Tops/Jackets</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Values from udtStyleText are concatenated into the cell exactly as they are held, with
        ' no change to the text.
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Panel Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.PanelStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' A numeric PanelStyle of zero or less skips both the Inset Panel and Ruching rows. For
        ' example, PanelStyle 0 leaves a Panel Style row followed directly by Center Back Shape.
        If udtStyle.PanelStyle > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Inset Panel:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.InsetPanel & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Ruching needs two conditions to appear: the numeric panel code must be above zero
            ' and the panel's display text must equal "Inset".
            If udtStyleText.PanelStyle = "Inset" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ruching:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' A Boolean has only the two values matched here, so exactly one branch runs and
                ' the data cell always gets a Yes or No div.
                Select Case udtStyle.Ruching
                    Case K_FALSE
                        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">No</div>" & vbCrLf
                    Case K_TRUE
                        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">Yes</div>" & vbCrLf
                End Select
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Shape:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.CbBackStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The row is driven by the style's display text, not a numeric code, so it shows only when
        ' UStyle reads exactly "Kimono" or "Dolman".
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.KimonoStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hemline Sweep:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The yoke section is added if any one of four conditions holds. For example, UStyle
        ' "Shirt" with UYoke 0, FYoke False and BYoke True still calls YokeStylesHTML, because
        ' BYoke alone is enough.
        If udtStyleText.UStyle = "Yoked" Or
           udtStyle.UYoke > 0 Or
           udtStyle.FYoke = K_TRUE Or
           udtStyle.BYoke = K_TRUE Then
            YokeStylesHTML()
        End If

        ' Darts run on every call, with no condition, and always after the hemline row and any
        ' yoke output.
        DartStylesHTML()

        ' The sleeve builder runs only for a sleeve code above zero. The collar builder on the
        ' next line follows the same rule with CollarStyle, so a code of zero means the section is
        ' left out.
        If udtStyle.SleeveStyle > 0 Then SleeveDesignSettingsHTML()

        'Collar Styles
        If udtStyle.CollarStyle > 0 Then CollarDesignSettingsHTML()

        'Pockets
        If udtStyle.Pocket1 > 0 Or
           udtStyle.Pocket2 > 0 Or
           udtStyle.Pocket3 > 0 Or
           udtStyle.Pocket4 > 0 Or
           udtStyle.Pocket5 > 0 Or
           udtStyle.Pocket6 > 0 Or
           udtStyle.Pocket7 > 0 Or
           udtStyle.Pocket8 > 0 Or
           udtStyle.LPocket > 0 Then
            ' Reached when any of the eight numbered pocket codes or LPocket is above zero. All
            ' nine must be zero or less for the pocket section to be skipped.
            PocketDesignSettingsHTML()
        End If

        ' Called on every run after the optional sections, so whatever it contributes comes after
        ' any sleeve, collar or pocket rows.
        UpperStyleDetailsHTML()

        ' Called last, unconditionally, so its contribution closes the blouse part of the report.
        UpperSettingsHTML()

    End Sub

#End Region 'HTML Document

End Module
