' Builds a style summary web page as one HTML string and saves it to disk. HTMLDesignSettings
' clears the module-level sBodyText and appends the head and a table of chart, program, date and
' units rows. It then calls a garment-specific routine chosen by giGarmentType before closing that
' table. When udtGlobal.InterfaceStyle is 1 it adds description and notes, measurements, tech
' drawings for the print and save forms, and photo tables, each wrapped in its own table tags. A
' footer closes the page, and giPrintSaveFlag decides whether the file goes to a per-style file
' under Summaries or replaces the shared Summary.htm. The text fields are module-level, so they
' keep their values between calls and are shared by every member of the module.
Partial Module modDesignSettingsHTML
    Private iFinLength As Integer = 0
    Private sBodyText As String = ""
    ''' <summary>
    ''' Set from gsSystemPath when the module is first used; every run of HTMLDesignSettings
    ''' reassigns it before writing, so this starting value only matters to members that read it
    ''' before the first run.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    Private sImageTitle As String = ""
    Private sImageName As String = ""
    Private sImagePath As String = ""
    Private sBorderImage As String = ""
    Private sZipperType As String = ""

    ''' <summary>
    ''' Builds the whole page in one pass and reads udtStyle, udtMeas, udtGlobal, the name globals
    ''' and giGarmentType directly, so these must be filled in before the call. Each call starts
    ''' from an empty sBodyText, so no text from an earlier page carries over.
    ''' </summary>
    Friend Sub HTMLDesignSettings()
        ' Set first so the zipper type is already in place before any of the garment routines
        ' below are called.
        sZipperType = GetZipperType()
        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        ' This tag has no trailing line break, so the charset meta tag ends up on the same source
        ' line, which browsers accept.
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' The style name is HTML-encoded so characters such as < or & in it stay literal text; it
        ' is encoded again for the visible header below.
        sBodyText = sBodyText & "<title>Style Summary: " & System.Net.WebUtility.HtmlEncode(udtStyle.StyleName) & "</title>" & vbNewLine
        sBodyText = sBodyText & "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine
        sBodyText = sBodyText & "<body>" & vbNewLine
        '-----------------------------------------------------------------------
        ' Print table to hold all other items
        '-----------------------------------------------------------------------
        sBodyText = sBodyText & "<table>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Spans both columns so the header sits above the two-column label and value rows that
        ' follow.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"">Style Summary: " & System.Net.WebUtility.HtmlEncode(udtStyle.StyleName) & "</div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '----------------------------------------------------------------------------------
        '  Name
        '----------------------------------------------------------------------------------
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Chart:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & gsFirstName & " " & gsLastName & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '----------------------------------------------------------------------------------
        '  Program
        '----------------------------------------------------------------------------------
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Program:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtGlobal.ProgramShortName & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '----------------------------------------------------------------------------------
        '  Date Saved
        '----------------------------------------------------------------------------------
        If udtStyle.DateEntered = "" Then
            udtStyle.DateEntered = Date.Today.ToShortDateString
        End If
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Date Saved:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.DateEntered & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '----------------------------------------------------------------------------------
        '  Last Update
        '----------------------------------------------------------------------------------
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Last Update:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & udtGlobal.LastUpdate & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '----------------------------------------------------------------------------------
        '  Units
        '----------------------------------------------------------------------------------
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Units:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Only 0 gives Inches and only 1 gives Centimeters; any other value leaves the data cell
        ' empty, though the row still closes.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText & "<div class=""textData"">Inches</div>" & vbNewLine
            Case 1
                sBodyText = sBodyText & "<div class=""textData"">Centimeters</div>" & vbNewLine
        End Select
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Garment rows go into the settings table, which is still open at this point. A type that
        ' matches no case adds nothing here, so the table holds only the common rows.
        Select Case giGarmentType
            Case Is = gtSloper
                SloperDesignSettingsHTML()
            Case Is = gtTop
                BlouseDesignSettingsHTML()
            Case Is = gtDress
                DressDesignSettingsHTML()
            Case Is = gtJumpsuit
                JumpsuitDesignSettingsHTML()
            Case Is = gtPants
                PantsDesignSettingsHTML()
            Case Is = gtSkirt
                SkirtDesignSettingsHTML()
        End Select

        sBodyText = sBodyText & "</table>" & vbNewLine

        ' Every section after the settings table appears only when InterfaceStyle is 1; for any
        ' other value the page goes straight from the settings to the footer.
        If udtGlobal.InterfaceStyle = 1 Then
            '-----------------------------------------------------------------------
            '  Style Description and Notes
            '-----------------------------------------------------------------------
            If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
                sBodyText = sBodyText & "<table>" & vbNewLine
                If udtStyle.Description <> "" Then
                    sBodyText = sBodyText & "<tr align=""left"">"
                    sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;Style Description:</div>" & vbNewLine
                    sBodyText = sBodyText & "<br />"
                    ' Encoding keeps the description literal; line breaks inside it are not turned
                    ' into tags, so a multi-line description displays as one flowing line.
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & System.Net.WebUtility.HtmlEncode(udtStyle.Description) & "<br />"
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                End If
                If udtStyle.Notes <> "" Then
                    sBodyText = sBodyText & "<tr align=""left"">"
                    sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;Notes:</div>" & vbNewLine
                    sBodyText = sBodyText & "<br />"
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & System.Net.WebUtility.HtmlEncode(udtStyle.Notes) & "<br />"
                    ' Only the notes block ends with this extra spacer, which leaves room below it
                    ' before the next table.
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                End If
                sBodyText = sBodyText & "</table>" & vbNewLine
            End If
            ' Summary measurement rows go between these table tags, followed by one blank spacer
            ' row.
            sBodyText = sBodyText & "<table>" & vbNewLine
            PrintSummaryMeasurementsHTML()
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "</table>" & vbNewLine
            ' Garment measurements and tech drawings are added only for the print and save forms;
            ' any other gsFormFlag, including an empty one, skips both.
            Select Case gsFormFlag
                Case Is = "frmPrint", "frmSave"
                    sBodyText = sBodyText & "<table>" & vbNewLine
                    ' Tops, dresses and any type not listed fall to PrintGarmentMeasurementsHTML;
                    ' for example, giGarmentType equal to gtDress reaches Case Else.
                    Select Case giGarmentType
                        Case Is = gtSloper
                            PrintFitGarmentMeasurementsHTML(sBodyText)
                        Case Is = gtJumpsuit
                            PrintJumpsuitGarmentMeasurementsHTML(sBodyText)
                        Case Is = gtPants
                            PrintPantGarmentMeasurementsHTML(sBodyText)
                        Case Is = gtSkirt
                            PrintSkirtGarmentMeasurementsHTML(sBodyText)
                        Case Else
                            PrintGarmentMeasurementsHTML(sBodyText)
                    End Select
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "</table>" & vbNewLine
                    sBodyText = sBodyText & "<table>" & vbNewLine
                    ' Tech drawings get their own table, opened and closed here around the call.
                    LoadTechDrawings()
                    sBodyText = sBodyText & "</table>" & vbNewLine
                Case Else
            End Select
            ' The style picture table is added when any one of the three views is set, for example
            ' when only a side view exists.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText = sBodyText & "<table>" & vbNewLine
                LoadStylePics()
                sBodyText = sBodyText & "</table>" & vbNewLine
            End If
            ' Likewise, any one of the three measurement photos is enough to add the photo table.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                sBodyText = sBodyText & "<table>" & vbNewLine
                LoadMeasPics()
                sBodyText = sBodyText & "</table>" & vbNewLine
            End If
        End If

        ' The footer is added for every interface style and form, after all optional sections.
        sBodyText = sBodyText & "<table>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td align=""center"">" & vbNewLine
        sBodyText = sBodyText & gsGrayDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Acme Patterns Co.</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "</table>" & vbNewLine
        sBodyText = sBodyText & "</body>" & vbNewLine
        sBodyText = sBodyText & "</html>" & vbNewLine

        ' Flags 3 and 4 save a copy named after the style under Summaries, so a style named Wrap
        ' Dress gives Summaries\Wrap Dress.htm. Any other flag replaces the single shared
        ' Summary.htm, so only the latest summary is kept there.
        Select Case giPrintSaveFlag
            Case Is = 3, 4
                ' The style name goes into the file name unchanged, so it must be valid in a file
                ' path or the writer throws when it opens the file.
                sHTMLName = gsSystemPath & "\Summaries\" & udtStyle.StyleName & ".htm"
                ' False as the append flag truncates any existing file. The default UTF-8 encoding
                ' matches the charset meta tag, and WriteLine adds one more line break after the
                ' text, which already ends with one.
                Using objWriter As New System.IO.StreamWriter(sHTMLName, False)
                    objWriter.WriteLine(sBodyText)
                End Using
            Case Else
                sHTMLName = gsSystemPath & "\Contents\HTML\Summary.htm"
                Using objWriter As New System.IO.StreamWriter(sHTMLName, False)
                    objWriter.WriteLine(sBodyText)
                End Using
        End Select
    End Sub


End Module
