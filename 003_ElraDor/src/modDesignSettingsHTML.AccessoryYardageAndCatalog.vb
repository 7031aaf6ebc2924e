' Builds HTML report pages and fragments by appending to the shared string sBodyText, reading
' style, accessory, setting, layout and unit data from shared module-level structures.
' AccessoryDesignSettings adds table rows to whatever sBodyText already holds and never resets it,
' so it must run while a caller's table is open. YardageHTML and GenerateCatalogHTML each clear
' sBodyText, write a complete document around rows produced by helper routines, and save the
' result to disk. Because every routine writes to the same sBodyText, starting one of the page
' builders discards any text built earlier. Sizes are stored in one unit and multiplied by
' udtGlobal.dUnits for display.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends rows only, with no table or document wrapper, so the caller owns the surrounding
    ''' markup. The style row is always written. Each dimension row depends only on its Boolean flag
    ''' in udtAccess, not on the value, so a flagged zero dimension still shows as 0. Values are
    ''' multiplied by dUnits and rounded to RoundUnits decimal places.
    ''' </summary>
    Friend Sub AccessoryDesignSettings()

        ' A blank spacer row separates these settings from whatever the caller emitted before this
        ' call.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Style:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtAccess.bLength Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Length:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Math.Round uses banker's rounding by default. For example, Length 12 with dUnits
            ' 2.54 and RoundUnits 1 gives Math.Round(30.48, 1) = 30.5, and the same pattern
            ' applies to every dimension below.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bWidth Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Width:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bDepth Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Depth:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bHeight Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Height:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bDiameter Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Diameter:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Diameter * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bCircum Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Circumference:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bOpenHeight Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Opening Height:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtAccess.bOpenWidth Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Opening Width:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' The pocket block appears only when Pocket1 is positive. Its style text comes from
        ' udtStyleText and its sizes from udtSetting, so those structures must already describe
        ' the same style.
        If udtStyle.Pocket1 > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Pocket Style:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket1 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Unlike the dimensions above, pocket sizes go through CInt and are shown as whole
            ' numbers regardless of RoundUnits. For example, PktHeight1 6 with dUnits 2.54 gives
            ' CInt(15.24) = 15. CInt also rounds halves to even, so 6.5 shows as 6.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PktHeight1 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PktWidth1 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Pocket5 drives a separate block labelled as a flap, using the same structure and the
        ' same whole-number CInt rounding as the pocket block.
        If udtStyle.Pocket5 > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Flap Style:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket5 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PktHeight5 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PktWidth5 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Clears sBodyText and builds a complete yardage page: header, program and unit rows, then
    ''' per-layout details and a footer. The stylesheet link is relative, so the page is styled only
    ''' if summary.css sits beside the written file.
    ''' </summary>
    Friend Sub YardageHTML()

        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf

        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText = sBodyText & "<title>Yardage Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText = sBodyText & "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf

        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf

        'Header
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">" & "Yardage Summary: " & udtStyle.StyleName & "</div>" & vbCrLf
        ' gsBlueDividerSM is shared markup inserted as-is under the header text.
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Program Name
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Program:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtGlobal.ProgramShortName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Date Saved
        If udtStyle.DateEntered <> "" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Date Saved:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.DateEntered & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        'Units
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Units:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Only iUnits 0 and 1 produce a label. Any other value leaves the Units data cell empty
        ' but still closes it.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText & "<div class=""textData"">" & "Inches" & "</div>" & vbCrLf
            Case 1
                sBodyText = sBodyText & "<div class=""textData"">" & "Centimeters" & "</div>" & vbCrLf
        End Select
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Sub procedure to display Yardage details
        YardageDetailsHTML()

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>" & vbCrLf

        ' The footer goes into a second table, so its colspan does not depend on the column count
        ' of the detail table above.
        sBodyText = sBodyText & "<table>" & vbCrLf
        'Footer
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""4"">" & vbCrLf
        sBodyText = sBodyText & gsGrayDividerSM & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">" & "Copyright: 1995-Present BrivoMex Software, Inc." & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>" & vbCrLf

        sBodyText = sBodyText & "</body>" & vbCrLf

        sBodyText = sBodyText & "</html>" & vbCrLf

        ' Flag values 3 and 4 save a per-style copy named after the style, for example StyleName
        ' "Tote" gives Summaries\Tote_YCSummary.htm. Every other value overwrites the single
        ' shared Contents\HTML\YCSummary.htm.
        Select Case giPrintSaveFlag
            Case 3, 4
                sHTMLName = gsSystemPath & "\Summaries\" & udtStyle.StyleName & "_YCSummary.htm"

                ' Passing False for append truncates any existing file. The Using block disposes
                ' the writer, which flushes the text before the file is used elsewhere.
                Using sw As New System.IO.StreamWriter(sHTMLName, False)
                    With sw
                        ' WriteLine adds one trailing line break after the whole document.
                        .WriteLine(sBodyText)
                    End With
                End Using

            Case Else
                sHTMLName = gsSystemPath & "\Contents\HTML\YCSummary.htm"

                Using sw As New System.IO.StreamWriter(sHTMLName, False)
                    With sw
                        .WriteLine(sBodyText)
                    End With
                End Using
        End Select
    End Sub
    ''' <summary>
    ''' Appends a heading row, then one group of rows per layout. The layout count is fetched first,
    ''' the name array is sized from it and filled, and each name is then loaded in turn into
    ''' udtLayout, whose fields drive every row below. It must run while YardageHTML's table is
    ''' open, because it emits only rows.
    ''' </summary>
    Private Sub YardageDetailsHTML()
        Dim i As Integer
        Dim sImagePath As String
        Dim dZoom As Double

        i = 0
        sImagePath = gsSystemPath & "\Layouts\Images\"
        dZoom = 1

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">" & "Yardage Details" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        GetLayoutRecordCount()
        ' ReDim with LayoutCount creates slots 0 through LayoutCount, one more than the loop
        ' reads. The array must be sized here, before GetLayoutNames, because the loop reads names
        ' back from it.
        ReDim udtLayout.Layouts(udtLayout.LayoutCount)
        Call GetLayoutNames()

        ' With LayoutCount 0 the loop body never runs, and only the Yardage Details heading row is
        ' emitted.
        For i = 0 To udtLayout.LayoutCount - 1
            ' LoadLayoutsRecord takes no arguments, so the layout to load is chosen by setting
            ' LayoutName first. All udtLayout fields read below reflect that load.
            udtLayout.LayoutName = udtLayout.Layouts(i)
            LoadLayoutsRecord()

            ' The green divider goes between layouts only, never above the first one.
            If i > 0 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
                sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Layout Name:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtLayout.LayoutName & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            ' The fabric rows need both length and width to be positive. A layout missing either
            ' shows only its name, description, swatch and picture.
            If udtLayout.FLength > 0 And udtLayout.FWidth > 0 Then
                Dim sYardage As String = ""

                ' For iUnits 1, the length is converted with dUnits and scaled by 0.01, for
                ' example 100 × 2.54 × 0.01 = 2.54. For any other value, the stored length is
                ' divided by 36 without dUnits, for example 90 / 36 = 2.5. Both results are
                ' rounded to 2 decimals.
                Select Case udtGlobal.iUnits
                    Case 1
                        sYardage = Math.Round((udtLayout.FLength * udtGlobal.dUnits) * 0.01, 2).ToString
                    Case Else
                        sYardage = Math.Round(udtLayout.FLength / 36, 2).ToString
                End Select

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Fabric Width:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Width and length show the converted value with the unit abbreviation, rounded to
                ' RoundUnits like the accessory dimensions.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtLayout.FWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnitsAbr & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Fabric Length:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtLayout.FLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & " " & udtGlobal.sUnitsAbr & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' The second Fabric Length row repeats the length in the larger unit from
                ' sYardage, labelled with sYdUnits instead of sUnitsAbr.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Fabric Length:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sYardage & " " & udtGlobal.sYdUnits & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Selvage rows appear only for positive values, and unlike the fabric rows they
                ' carry no unit suffix.
                If udtLayout.TopSelvage > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Top Selvage:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtLayout.TopSelvage * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                If udtLayout.BottomSelvage > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Bottom Selvage:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtLayout.BottomSelvage * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

            End If

            ' The description is inserted as raw text, indented with non-breaking spaces, in a
            ' cell spanning both columns.
            If Not udtLayout.FabricDesc = "" Then
                sBodyText = sBodyText & "<tr align=""left"">"
                sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Fabric Description:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<br />"
                sBodyText = sBodyText & "&nbsp;&nbsp;&nbsp;&nbsp;" & udtLayout.FabricDesc & "<br />"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If

            ' The swatch block is written whenever a swatch name is set. The image tag is added
            ' only if the file exists, but the trailing breaks and closing tags are written either
            ' way.
            If Not udtLayout.Swatch = "" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td class=""textNotes"">"
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Fabric Swatch" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' sImageName is not declared in this routine, so this assignment changes shared
                ' state that other code can see.
                sImageName = sImagePath & udtLayout.Swatch
                If System.IO.File.Exists(sImagePath & udtLayout.Swatch) Then
                    ' The bitmap is opened only to read its pixel size. The swatch is shown at its
                    ' natural width and height with no scaling.
                    Dim bm As New Bitmap(IO.Path.GetFullPath(sImageName))
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "<br />"
                    sBodyText = sBodyText & "<br />"
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """alt="""" width=""" & bm.Width & """ height=""" & bm.Height & """ />" & "</div>" & vbCrLf
                End If
                sBodyText = sBodyText & "<br />"
                sBodyText = sBodyText & "<br />"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If

            ' The layout picture is expected at Layouts\Images\<LayoutName>.png. When the file is
            ' absent, no picture row is written.
            sImageName = sImagePath & udtLayout.LayoutName & ".png"
            If System.IO.File.Exists(sImageName) Then
                Dim bmp As New Bitmap(IO.Path.GetFullPath(sImageName))
                dZoom = 1
                ' For widths above 700, dZoom works out to width / 700, so the displayed width is
                ' always 700. For example, a 1400×600 image gives dZoom 2 and displays at 700×300.
                ' Narrower images keep dZoom 1.
                If bmp.Width > 700 Then
                    dZoom = ((bmp.Width - 700) / 700) + 1
                End If

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""4"">" & vbCrLf
                sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """alt="""" width=""" & CInt(bmp.Width / dZoom) & """ height=""" & CInt(bmp.Height / dZoom) & """ />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Appends one centred row with a green divider above the image, or nothing at all when the
    ''' file does not exist. The same shrink rule as the layout pictures applies, with a 500-pixel
    ''' limit: a 750-pixel image gives dZoom 1.5 and displays 500 wide.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String)

        Dim dZoom As Double

        dZoom = 1
        If System.IO.File.Exists(sImageName) Then
            Dim bm As New Bitmap(IO.Path.GetFullPath(sImageName))
            sBodyText = sBodyText & "<tr>" & vbCrLf
            If bm.Width > 500 Then
                dZoom = ((bm.Width - 500) / 500) + 1
            End If
            sBodyText = sBodyText & "<td align=""center"">" & vbCrLf
            sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
            sBodyText = sBodyText & "<div>" & "<img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(bm.Width / dZoom) & """ height=""" & CInt(bm.Height / dZoom) & """ />" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
    End Sub
    ''' <summary>
    ''' Clears sBodyText and builds the catalog page around rows added by LoadStyleCatalog. It then
    ''' always overwrites Contents\HTML\catalog.htm. It links a different stylesheet,
    ''' wildstyles.css, from the yardage page.
    ''' </summary>
    Friend Sub GenerateCatalogHTML()

        sBodyText = ""
        'Create body for html

        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>" & "Style Catalog" & "</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText = sBodyText & "<link href=wildstyles.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf

        sBodyText = sBodyText & "<table>" & vbCrLf

        'Header
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""4"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">" & "Style Catalog" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' LoadStyleCatalog receives sBodyText as its argument. Whatever it contributes must fall
        ' between the header row and the closing table tag appended next.
        LoadStyleCatalog(sBodyText)

        ' The closing tags are appended without line breaks, which affects only the layout of the
        ' saved source text.
        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Append is False, so each run replaces the previous catalog file rather than adding to
        ' it.
        Using sw As New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\catalog.htm", False)
            With sw
                .WriteLine(sBodyText)
            End With
        End Using

    End Sub

End Module
