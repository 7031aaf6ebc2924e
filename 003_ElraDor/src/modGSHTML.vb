''' <summary>
''' Builds an HTML page as one string by appending fixed markup fragments to the caller's sBodyText,
''' which every routine takes ByRef and extends in place without reading what is already there.
''' Nothing checks nesting, so the caller must call the routines in a balanced order: InsertHTMLHead
''' first, then tables, rows and cells, each list opened by SetListCounter or SetBulletListCounter
''' and closed by a matching routine, and InsertHTMLFooter last. Text and attribute arguments are
''' concatenated verbatim, not HTML-encoded, so any markup in them is rendered as markup.
''' </summary>
Module modGSHTML

    ''' <summary>
    ''' Opens a row, a full-width step-body cell and an &lt;ol&gt;, leaving all three open for
    ''' AppendListItem calls; CreateNumberedList closes all three, EndNumberedList only the list and
    ''' cell. When bStepLabel is False a blank line goes inside the cell above the list; when True
    ''' the list starts directly.
    ''' </summary>
    Friend Sub SetListCounter(ByVal bStepLabel As Boolean, ByVal sColSpan As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""" & sColSpan & """>" & vbCrLf
        If Not bStepLabel Then
            Call InsertBlankLine(sBodyText)
        End If
        sBodyText = sBodyText & "<ol>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Closes rather than creates the list: it ends the &lt;ol&gt;, cell and row opened by
    ''' SetListCounter, so it must follow the last AppendListItem.
    ''' </summary>
    Friend Sub CreateNumberedList(ByRef sBodyText As String)
        sBodyText = sBodyText & "</ol>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    Friend Sub AppendListItem(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<li>" & sText & "</li>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Bullet counterpart of SetListCounter without the blank-line option: the row, cell and
    ''' &lt;ul&gt; stay open for the AppendBullet routines until CreateBulletList or EndBulletList.
    ''' </summary>
    Friend Sub SetBulletListCounter(ByVal sColSpan As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""" & sColSpan & """>" & vbCrLf
        sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
    End Sub

    Friend Sub CreateBulletList(ByRef sBodyText As String)
        sBodyText = sBodyText & "</ul>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Gives the same output as AppendBulletItemMarker with sColor "blue".
    ''' </summary>
    Friend Sub AppendBulletItem(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<li class=""blue-marker"">" & sText & "</li>" & vbCrLf
    End Sub

    ''' <summary>
    ''' The class is built from the colour name, so sColor "red" yields class="red-marker"; the
    ''' stylesheet needs a rule of that name for the colour to apply.
    ''' </summary>
    Friend Sub AppendBulletItemMarker(ByVal sColor As String, ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<li class=""" & sColor & "-marker"">" & sText & "</li>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Like AppendBulletItemMarker but with the -arrow suffix, so "green" gives
    ''' class="green-arrow".
    ''' </summary>
    Friend Sub AppendBulletItemArrow(ByVal sColor As String, ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<li class=""" & sColor & "-arrow"">" & sText & "</li>" & vbCrLf
    End Sub

    ''' <summary>
    ''' A complete two-column row, so it needs an open table but leaves nothing open itself.
    ''' </summary>
    Friend Sub InsertGSHeading(ByVal sHeader As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><span class=""textBold txt-14px"">" & sHeader & "</span></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' The number is read from giStepCounter but not advanced here, so the caller must set it
    ''' before each step; with giStepCounter 4 and sStepTitle "Install" the cell holds
    ''' Step:&amp;nbsp;4&amp;nbsp;Install.
    ''' </summary>
    Friend Sub InsertStepTitle(ByVal sStepTitle As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStep"" colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<div>Step:&nbsp;" & giStepCounter & "&nbsp;" & sStepTitle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    Friend Sub InsertStepLabel(ByVal sLabel As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""3"">" & vbCrLf
        ' Non-breaking spaces indent the label because ordinary leading spaces in a div would
        ' collapse.
        sBodyText = sBodyText & "<div>&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;<strong>" & sLabel & "</strong></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Blank divs above and below the NOTE: prefix set the note apart within its single
    ''' three-column cell.
    ''' </summary>
    Friend Sub InsertNote(ByVal sNote As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textGSStepBody""><span class=""textLabelRed"">NOTE: </span>" & sNote & "</div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    Friend Sub InsertBlankLine(ByRef sBodyText As String)
        ' A non-breaking space keeps one line of height; an empty div would collapse.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
    End Sub

    Friend Sub InsertLine(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<div>" & sText & "</div>" & vbCrLf
    End Sub

    Friend Sub InsertDataLabel(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<div class=""textLabel"">" & sText & "</div>" & vbCrLf
    End Sub

    Friend Sub InsertData(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<div class=""textData"">" & sText & "</div>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Each Start/End routine below emits a single tag, so the caller must balance opening and
    ''' closing calls.
    ''' </summary>
    Friend Sub StartTable(ByRef sBodyText As String)
        sBodyText = sBodyText & "<table>" & vbCrLf
    End Sub

    Friend Sub EndTable(ByRef sBodyText As String)
        sBodyText = sBodyText & "</table>" & vbCrLf
    End Sub

    Friend Sub StartTableRow(ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
    End Sub

    Friend Sub EndTableRow(ByRef sBodyText As String)
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    Friend Sub StartTableColumn(ByVal sColSpan As String, ByRef sBodyText As String)
        ' sColSpan is written as given, so "2" gives colspan="2"; it is not checked to be a
        ' number.
        sBodyText = sBodyText & "<td colspan=""" & sColSpan & """>" & vbCrLf
    End Sub

    Friend Sub EndTableColumn(ByRef sBodyText As String)
        sBodyText = sBodyText & "</td>" & vbCrLf
    End Sub

    Friend Sub InsertNotes(ByVal sLabel As String, ByVal sData As String, ByRef sBodyText As String)

        ' Runs before the row is appended and receives no sBodyText argument.
        Call modGuideSheets.InsertImageDivider()

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
        ' The label gains a colon and two spaces, so "Notes" becomes "Notes:  ", and a blank line
        ' separates it from the data.
        Call InsertDataLabel(sLabel & ":  ", sBodyText)
        Call InsertBlankLine(sBodyText)
        Call InsertData(sData, sBodyText)
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    Friend Sub InsertGlossaryLine(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<div>" & sText & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Appends rather than replaces, so sBodyText should normally be empty here; &lt;body&gt; is
    ''' left open for InsertHTMLFooter, and sCSS becomes the stylesheet href unchanged.
    ''' </summary>
    Friend Sub InsertHTMLHead(ByVal sTitle As String, ByVal sCSS As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>" & sTitle & "</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText = sBodyText & "<link href=""" & sCSS & """ rel=""stylesheet"" style type=""text/css"" />" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Opens a table and writes its first row with the title and gsBlueDivider, then leaves the
    ''' table open for further rows until EndTable or EndHTMLTable.
    ''' </summary>
    Friend Sub InsertTableHeading(ByVal sTitle As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"">" & sTitle & "</div>" & vbCrLf
        sBodyText = sBodyText & gsBlueDivider & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Closes a cell, a row and the table in that order, so a td and tr must still be open; no line
    ''' break follows &lt;/table&gt;.
    ''' </summary>
    Friend Sub EndHTMLTable(ByRef sBodyText As String)
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "</table>"
    End Sub

    Friend Sub InsertHTMLFooter(ByRef sBodyText As String)
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & gsGrayDivider & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Fabrikam Designs Ltd.  All rights reserved.</div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">No part of this document may be reproduced or distributed in any form or format</div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">without the express written consent of Fabrikam Designs Ltd.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "</table>" & vbCrLf
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"
    End Sub

    Friend Sub InsertRedText(ByVal sText As String, ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<div><span class=""txt-dkred"">" & sText & "</span></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Unlike InsertBlankLine this is a whole row, so it can sit directly between other table rows.
    ''' </summary>
    Friend Sub InsertBlankRow(ByRef sBodyText As String)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Closes only the &lt;ol&gt; and its cell, leaving the row from SetListCounter open for the
    ''' caller to end, for example with EndTableRow.
    ''' </summary>
    Friend Sub EndNumberedList(ByRef sBodyText As String)
        sBodyText = sBodyText & "</ol>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Same as EndNumberedList for a bullet list: the row stays open.
    ''' </summary>
    Friend Sub EndBulletList(ByRef sBodyText As String)
        sBodyText = sBodyText & "</ul>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
    End Sub

End Module
