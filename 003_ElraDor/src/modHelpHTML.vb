''' <summary>
''' Builds help-page HTML by appending fragments to a string that the caller owns and passes ByRef.
''' Callers chain calls on one buffer, so the order of calls is the order of the output, and every
''' fragment ends with a CRLF. InsertPrintHelpTableHeading opens a table, and the one-cell row
''' helpers fill it. BeginHelpRow and EndHelpRow bracket free content in a single cell.
''' InsertInlineNote, InsertImageCaption and InsertHelpLine emit bare divs with no row around them,
''' so they fit inside an already open cell.
''' </summary>
Module modHelpHTML

    Friend Sub InsertInlineNote(ByVal sNote As String, ByRef sBodyText As String)

        ' The note text comes right after the bold dark-red prefix inside one div, so both render
        ' on the same line.
        sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>" & sNote & "</div>" & vbCrLf

    End Sub

    Friend Sub InsertHelpLabel(ByVal sLabel As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div><strong>" & sLabel & "</strong></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    Friend Sub InsertImageCaption(ByVal sLabel As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<div><strong>" & sLabel & "</strong></div>" & vbCrLf

    End Sub

    Friend Sub InsertTextLabel(ByVal sLabel As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & sLabel & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    Friend Sub InsertTextData(ByVal sData As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & sData & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    Friend Sub InsertHelpLine(ByVal sText As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<div>" & sText & "</div>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Pair this with EndHelpRow. Anything appended in between, such as InsertHelpLine output,
    ''' lands in a single cell.
    ''' </summary>
    Friend Sub BeginHelpRow(ByRef sBodyText As String)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf

    End Sub
    Friend Sub EndHelpRow(ByRef sBodyText As String)

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub


    ''' <summary>
    ''' Produces the same output as calling BeginHelpRow, InsertHelpLine and EndHelpRow in sequence.
    ''' </summary>
    Friend Sub InsertHelpRow(ByVal sText As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div>" & sText & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Writes a title row and a divider row, each spanning two columns, and leaves the table open.
    ''' Closing the table is left to the caller.
    ''' </summary>
    Friend Sub InsertPrintHelpTableHeading(ByVal sTitle As String, ByRef sBodyText As String)

        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"">" & sTitle & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDivider & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


    End Sub

End Module
