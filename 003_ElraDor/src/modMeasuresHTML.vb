' Builds HTML pages for a client's body-measurement chart, a blank fill-in version of that chart,
' and a client record, and saves each one with a StreamWriter. Each of the three Friend entry
' points follows the same steps. It clears the module-level string sBodyText, appends a head, one
' or more tables of label and value rows and a footer, then writes the whole string to a file in a
' single call. The private helpers only append to that same buffer, so they must run inside one of
' those builds, in document order. Measurement values are multiplied by udtGlobal.dUnits and
' rounded to udtGlobal.RoundUnits places before output. Opening and closing of tables is split
' between callers and helpers, and picture rows come from PlaceImageBelow, which scales wide
' images down to a 700-pixel width.
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports ElraDor.modMeasuresOptional
Imports ElraDor.modMeasuresOptionalDB
Imports System.Drawing

''' <summary>
''' Because this is a VB Module, its members are shared. sBodyText and the image fields therefore
''' live for the whole run of the application and keep their last values between builds.
''' </summary>
Module modMeasuresHTML
    ''' <summary>
    ''' This is the single output buffer. Each entry point clears it first and writes it out last.
    ''' Every helper appends to it, so a helper's text lands wherever the buffer currently stands.
    ''' </summary>
    Private sBodyText As String = ""
    Private sBorderImage As String = ""
    ''' <summary>
    ''' This is the caption for the photo being placed. LoadMeasPics sets it to Front View, Side
    ''' View or Back View before each PlaceImageBelow call, and it keeps the last caption after the
    ''' build ends.
    ''' </summary>
    Private sImageTitle As String = ""
    ''' <summary>
    ''' This is the full path of the photo being placed, built from gsSystemPath, the Charts\Photos
    ''' folder and the stored file name. PlaceImageBelow has a parameter of the same name, which
    ''' hides this field inside that method.
    ''' </summary>
    Private sImageName As String = ""

    ''' <summary>
    ''' Builds the filled-in chart for the current client from udtMeas, udtGlobal, udtNotes and the
    ''' optional chart, then saves it to gsMeasChartHTML. The section order is fixed: header rows,
    ''' bodice measurements, optional data, notes, photos, footer. The optional-data branch decides
    ''' who closes the first table, so the notes and photo tables always open after it is closed.
    ''' </summary>
    Friend Sub PrintMeasurementsHTML()
        ' This holds True and is used only as the Case value below, so the Seated Figure test
        ' compares against True.
        Dim bIsMetric As Boolean = True

        ' Clearing first discards whatever an earlier build left in the shared buffer. Without
        ' this step the new page would be appended after the old one in the same file.
        sBodyText = ""
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        ' The title joins first and last name with an underscore, so First and Last give "Body
        ' Measurements: First_Last". The visible heading below joins them with a space instead.
        sBodyText &= "<title>Body Measurements: " & gsFirstName & "_" & gsLastName & "</title>" & vbNewLine
        ' Chr(34) is the double-quote character. It is concatenated around every attribute value
        ' because the markup is built from plain string pieces.
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        ' The stylesheet link is relative. The classes used below (textHeader, textLabel,
        ' textData, textNotes, textImage, textFooter) only take effect when clients.css sits in
        ' the same folder as the written file.
        sBodyText &= "<link href=clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine

        ' Opens the main table. It is closed either by PrintOptionalMeasurements or by the Else
        ' branch after the optional-data test, never here.
        sBodyText &= "<table>" & vbNewLine

        '***** Display Measurement Header Info
        '   (Client, date, side of the body)  ******
        sBodyText &= "<tr>" & vbNewLine
        ' colspan 3 lets the heading and divider span the table width. The data rows below use
        ' only two cells, a label and a value.
        sBodyText &= "<td  class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>Body Measurements: " & gsFirstName & " " & gsLastName & "</div>" & vbNewLine
        ' gsBlueDividerSM is appended as-is beneath the heading, and the same value separates the
        ' later sections of this page.
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Program:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The program short name is written exactly as stored, with no formatting.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtGlobal.ProgramShortName & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' When DateEntered is an empty string, the Date Saved row is left out entirely, so an
        ' unsaved chart shows no blank date line.
        If udtMeas.DateEntered <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Date Saved:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtMeas.DateEntered & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The Side of the Body row is always written, label included, even when BodySide matches
        ' neither case below.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side of the Body:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' BodySide 0 prints Left and 1 prints Right. Any other value matches no Case, which leaves
        ' the value cell empty.
        Select Case udtMeas.BodySide
            Case 0
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">Left</div>" & vbNewLine
            Case 1
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">Right</div>" & vbNewLine
        End Select
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Units:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine

        ' The unit label comes from iUnits (0 is Inches, 1 is Centimeters), while the numbers
        ' below are scaled by dUnits and rounded to RoundUnits. These three settings are read
        ' separately, so changing one without the others leaves the label and the numbers
        ' disagreeing. Any other iUnits value gives an empty cell.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">Inches</div>" & vbNewLine
            Case 1
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">Centimeters</div>" & vbNewLine

        End Select
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The selector is SeatedFigure and the only Case is bIsMetric, which is True. The row is
        ' therefore written only when SeatedFigure equals True, and a False value produces no row
        ' at all. The blank chart, by contrast, always prints this row.
        Select Case udtMeas.SeatedFigure
            Case bIsMetric
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Seated Figure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">Yes</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        '*** Display Bodice
        sBodyText &= "<tr>" & vbNewLine
        ' Divider row between the header block and the bodice measurements.
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chest Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Each measurement is the stored value times udtGlobal.dUnits, rounded to
        ' udtGlobal.RoundUnits decimal places. For example, a stored 36 with a factor of 2.54 and
        ' RoundUnits 1 gives 91.44, shown as 91.4. With factor 1 and RoundUnits 0, a stored 36.5
        ' shows as 36, because Math.Round sends a midpoint to the even neighbour by default.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' This uses the same scaling and rounding as the chest value. The Double is joined with &,
        ' so its text follows the current culture's decimal separator, for example 91,4 under a
        ' culture that uses a comma.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The back shoulder width is scaled the same way. All bodice rows share one factor, so a
        ' change to dUnits affects every number on the page at once.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neck Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Natural Waist:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Crotch length, bicep and height follow the same pattern. These required rows have no
        ' zero check, so a stored 0 prints as 0 here, while optional rows with 0 are hidden.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bicep Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Height:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Height is treated like the other lengths: it is multiplied by dUnits and rounded, so it
        ' shares the unit shown in the Units row.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bra Cup Size:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The bra cup size is written verbatim, with no scaling or rounding.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtMeas.BraCupSize & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Weight:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Weight is also written verbatim. It is not multiplied by dUnits, so the Units row above
        ' does not apply to it.
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtMeas.Weight & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'optional Data
        LoadOptionalMeasurementChart()
        ' VB's And evaluates both sides, so CheckForOptionalData runs even when OptionalDataFlag
        ' is False, and the chart loaded just above is loaded whichever branch is taken. When both
        ' are True, PrintOptionalMeasurements appends its rows to the still-open main table and
        ' closes it. Otherwise the table is closed right here, so exactly one closing tag is
        ' written on either path.
        If udtGlobal.OptionalDataFlag = True And CheckForOptionalData() = True Then
            PrintOptionalMeasurements()
        Else
            sBodyText &= "</table>" & vbNewLine
        End If

        'notes
        If udtNotes.CustomNotes = True Or udtNotes.GeneralNotes <> "" Then
            ' Notes print when CustomNotes is True or GeneralNotes has text. If CustomNotes is
            ' True but every note label is empty and there are no general notes, only the Notes
            ' heading appears.
            PrintMeasurementNotes()
        End If

        'photos
        If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
            ' The photo rows get their own table, opened and closed here around LoadMeasPics.
            ' LoadMeasPics catches its own exceptions, so this closing tag is still written after
            ' a failed image.
            sBodyText &= "<table>" & vbNewLine
            LoadMeasPics()
            sBodyText &= "</table>" & vbNewLine
        End If

        ' The footer table is always written last, whatever sections came before it.
        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textFooter" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">Copyright: 1995-Present Contoso Patterns Ltd.</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "</body>" & vbNewLine
        sBodyText &= "</html>" & vbNewLine

        ' The page is saved only when gsMeasChartHTML holds a path. With an empty path, the built
        ' HTML stays in sBodyText and no file is touched.
        If gsMeasChartHTML <> "" Then
            ' Append False makes StreamWriter replace any existing file. By default it writes
            ' UTF-8 without a byte order mark, which matches the charset in the meta tag. Using
            ' closes the file even if WriteLine throws.
            Using swr = New StreamWriter(gsMeasChartHTML, False)
                ' WriteLine adds one line break after the closing html tag.
                swr.WriteLine(sBodyText)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Appends the Optional Data heading and one row for each optional measurement whose value is
    ''' nonzero, then closes the main table. It expects that table to be open, which holds for its
    ''' only call, the flagged branch in PrintMeasurementsHTML.
    ''' </summary>
    Private Sub PrintOptionalMeasurements()
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>Optional Data</div>" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' A value of exactly 0 hides the row, while any other value, negative ones included, is
        ' scaled and rounded like the required measurements. The zero test runs before rounding,
        ' so a tiny value can still print as 0: 0.004 with factor 1 and RoundUnits 2 shows 0.
        If udtOptionalChart.ShortLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Short Length:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.ShortLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' Each optional test is independent. The rows appear in this fixed order, and hidden ones
        ' leave no gap.
        If udtOptionalChart.KneeLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Length:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.KneeLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.FloorLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Floor Length:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.FloorLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.InseamLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Inseam Length:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.InseamLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.KneeDepth <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.SideseamFloor <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam to Floor:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.SideseamFloor * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The dart point positions are scaled by dUnits like the lengths, so they share the page's
        ' unit.
        If udtOptionalChart.DartPtVert <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Vertical:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        If udtOptionalChart.DartPtHorz <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Horizontal:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        If udtOptionalChart.UnderBust <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underbust Circum:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.UnderBust * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        ' The HighHipCir value is shown under the label Low Waist Circum. The blank chart uses the
        ' same label for its matching row.
        If udtOptionalChart.HighHipCir <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Low Waist Circum:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.HighHipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        ' The underarm-to-elbow and underarm-to-wrist lengths follow the same nonzero rule as the
        ' rows above.
        If udtOptionalChart.ElbowLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Elbow:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.ElbowLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        If udtOptionalChart.WristLength <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Wrist:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.WristLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText &= "</tr>" & vbNewLine
        End If


        ' Ten user-defined slots follow. Each row takes its label from MeasTextN with ": "
        ' appended, so a label Shoulder Slope shows as "Shoulder Slope: ". Whether the row appears
        ' depends only on MeasN being nonzero. A slot with a label but a value of 0 is omitted,
        ' and a nonzero value with an empty label prints a row labelled ": ".
        If udtOptionalChart.Meas1 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText1 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas2 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText2 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtOptionalChart.Meas3 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText3 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas4 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText4 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas5 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText5 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas6 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText6 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas7 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText7 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas8 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText8 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas9 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText9 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas9 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.Meas10 <> 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.MeasText10 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtOptionalChart.Meas10 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' Closes the main table opened in PrintMeasurementsHTML. This is why that method writes
        ' its own closing tag only when this helper is not called.
        sBodyText &= "</table>" & vbNewLine
    End Sub

    ''' <summary>
    ''' Appends a separate Notes table: a heading, then a label row and a text row for each of the
    ''' ten numbered notes, then General Notes. It opens and closes its own table, so it can follow
    ''' either path of the optional-data branch.
    ''' </summary>
    Private Sub PrintMeasurementNotes()
        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>Notes</div>" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' A note is printed only when its label NoteN is non-empty. The paired NoteTextN is
        ' written even when it is empty, which leaves a blank text row. A label such as Fitting
        ' shows as "Fitting: " above its text.
        If udtNotes.Note1 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note1 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            ' The note text goes in its own row beneath the label, styled textNotes, rather than
            ' in a second cell beside it.
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText1 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtNotes.Note2 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note2 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText2 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtNotes.Note3 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note3 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText3 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtNotes.Note4 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note4 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText4 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtNotes.Note5 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note5 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText5 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtNotes.Note6 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note6 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText6 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtNotes.Note7 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note7 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText7 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtNotes.Note8 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note8 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText8 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtNotes.Note9 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note9 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText9 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' Note10 is the last numbered slot. The ten blocks are written out one by one, so a
        ' further slot would need its own block with a matching udtNotes field.
        If udtNotes.Note10 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtNotes.Note10 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.NoteText10 & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' General notes print last under a fixed label, and only when the text is non-empty. The
        ' caller also tests GeneralNotes, which is what lets this section appear even when
        ' CustomNotes is False.
        If udtNotes.GeneralNotes <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">General Notes: </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textNotes" & Chr(34) & ">" & udtNotes.GeneralNotes & "</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        ' Closes the notes table, so the photo and footer tables start as new tables.
        sBodyText &= "</table>" & vbNewLine
    End Sub

    ''' <summary>
    ''' Builds an empty measurement chart with the same labels as PrintMeasurementsHTML, but with an
    ''' underscore line in every value cell, and saves it to gsMeasChartHTML. No measurement value
    ''' is printed. It reads udtMeas only for the Date Saved test and udtGlobal only for the
    ''' optional-data flag.
    ''' </summary>
    Friend Sub PrintBlankMeasurementChartHTML()

        sBodyText = ""

        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        ' The title carries no client name, unlike the filled chart's title.
        sBodyText &= "<title>Body Measurements</title>" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<link href=clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine

        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td  class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>Body Measurements</div>" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Program:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The Date Saved row still depends on udtMeas.DateEntered. Whether this blank line appears
        ' therefore follows whichever measurement record is current, even though its date is never
        ' printed.
        If udtMeas.DateEntered <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Date Saved:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Side of the Body:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Units:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Seated Figure is always listed here, whereas the filled chart prints it only when
        ' SeatedFigure is True.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Seated Figure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        '*** Display Bodice
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chest Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neck Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Natural Waist:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bicep Circumference:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Height:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bra Cup Size:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Weight:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        '*** Display Optional Data
        If udtGlobal.OptionalDataFlag = True Then
            PrintBlankOptionalMeasurements()
        End If
        ' The table is closed here because PrintBlankOptionalMeasurements, unlike
        ' PrintOptionalMeasurements, leaves it open. It is also closed when the optional section
        ' is skipped.
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textFooter" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">Copyright: 1995-Present Contoso Patterns Ltd.</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "</body>" & vbNewLine
        sBodyText &= "</html>" & vbNewLine

        If gsMeasChartHTML <> "" Then
            ' The blank chart is saved under the same gsMeasChartHTML path as the filled chart, so
            ' while that path is unchanged, producing one replaces the other.
            Using swr = New StreamWriter(gsMeasChartHTML, False)
                swr.WriteLine(sBodyText)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Appends the Optional Data heading and the ten standard optional rows without any test. It
    ''' then adds a custom row for each non-empty DMeasText label, all inside the table its caller
    ''' keeps open.
    ''' </summary>
    Private Sub PrintBlankOptionalMeasurements()
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div>Optional Data</div>" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The standard rows are unconditional, so every standard optional field gets a blank line
        ' whatever values are stored.
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Short Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Floor Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam to Floor:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Vertical:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Point Horizontal:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underbust Circum:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Low Waist Circum:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Elbow:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Wrist:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine


        ' Custom rows are chosen by their DMeasText1 to DMeasText10 labels, not by value as in
        ' PrintOptionalMeasurements, because a blank chart has no values to test. An empty label
        ' skips its slot: labels in slots 1 and 3 only give two rows, in that order.
        If udtOptionalChart.DMeasText1 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText1 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtOptionalChart.DMeasText2 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText2 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtOptionalChart.DMeasText3 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText3 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtOptionalChart.DMeasText4 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText4 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        If udtOptionalChart.DMeasText5 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText5 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.DMeasText6 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText6 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.DMeasText7 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText7 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.DMeasText8 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText8 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.DMeasText9 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText9 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If
        If udtOptionalChart.DMeasText10 <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & udtOptionalChart.DMeasText10 & ": </div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=" & Chr(34) & "textData" & Chr(34) & ">_________</div>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' Writes a client record page for udtClient to the path sHTMLName: name and date, any
    ''' non-empty contact fields, an optional photo and a footer. Unlike the chart methods, it
    ''' writes without checking the path, so an empty or invalid sHTMLName makes StreamWriter throw
    ''' to the caller.
    ''' </summary>
    Friend Sub SaveClientHTML(sHTMLName As String)
        Dim sClientPath As String = ""
        Dim sClientImage As String = ""

        'write the html
        sBodyText = ""

        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        ' The title puts the last name before the first, as Last_First, the reverse of the chart
        ' title.
        sBodyText &= "<title>Client Record: " & udtClient.LastName & "_" & udtClient.FirstName & "</title>" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<link href=clients.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine

        sBodyText &= "<table>"

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Client Record</div>" & vbNewLine
        sBodyText &= gsBlueDividerSM & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        '*** Display Client Info  ******
        sBodyText &= "<tr>" & vbNewLine
        ' Labels and values sit in two neighbouring cells, each a stack of lines separated by <br
        ' />, rather than in one row per field.
        sBodyText &= "<td class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<br />" & vbNewLine
        sBodyText &= "Name:<br />" & vbNewLine
        sBodyText &= "Date:<br />" & vbNewLine
        sBodyText &= "<br />" & vbNewLine

        sBodyText &= "<td class=" & Chr(34) & "textClientData" & Chr(34) & ">" & vbNewLine
        ' Name is first then last, separated by a space. DateEntered is printed exactly as stored.
        sBodyText &= udtClient.FirstName & " " & udtClient.LastName & "<br />"
        sBodyText &= udtClient.DateEntered & "<br />"
        sBodyText &= "</td>" & vbNewLine

        ' A second pair of label and value cells follows, holding only the contact fields that are
        ' filled in.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textClientLabel" & Chr(34) & ">" & vbNewLine
        ' Each label in this list uses the same condition, in the same order, as its value in the
        ' data cell that follows, so the nth label lines up with the nth value. A client with a
        ' Title and a City but no Company gets the labels Title: and City: against those two
        ' values in that order. A new field must be added to both lists at matching positions.
        If udtClient.CompanyName <> "" Then
            sBodyText &= "Company:<br />" & vbNewLine
        End If
        If udtClient.Title <> "" Then
            sBodyText &= "Title:<br />" & vbNewLine
        End If
        If udtClient.Address1 <> "" Then
            sBodyText &= "Address:<br />" & vbNewLine
        End If
        ' Address2 reuses the Address: label, so a two-line address shows two Address labels.
        If udtClient.Address2 <> "" Then
            sBodyText &= "Address:<br />" & vbNewLine
        End If
        If udtClient.City <> "" Then
            sBodyText &= "City:<br />" & vbNewLine
        End If
        If udtClient.State <> "" Then
            sBodyText &= "State/Province:<br />" & vbNewLine
        End If
        If udtClient.Zip <> "" Then
            sBodyText &= "Zip or Postal Code:<br />" & vbNewLine
        End If
        If udtClient.Country <> "" Then
            sBodyText &= "Country:<br />" & vbNewLine
        End If
        If udtClient.Telephone <> "" Then
            sBodyText &= "Telephone:<br />" & vbNewLine
        End If
        If udtClient.Fax <> "" Then
            sBodyText &= "Fax:<br />" & vbNewLine
        End If
        If udtClient.Email <> "" Then
            sBodyText &= "Email:<br />" & vbNewLine
        End If
        If udtClient.URL <> "" Then
            sBodyText &= "URL:<br />" & vbNewLine
        End If
        If udtClient.Notes <> "" Then
            sBodyText &= "Notes:<br />" & vbNewLine
        End If

        ' These are the values for the labels above, tested with identical conditions so the two
        ' stacks stay aligned.
        sBodyText &= "<td class=" & Chr(34) & "textClientData" & Chr(34) & ">" & vbNewLine
        If udtClient.CompanyName <> "" Then
            sBodyText &= udtClient.CompanyName & "<br />" & vbNewLine
        End If
        If udtClient.Title <> "" Then
            sBodyText &= udtClient.Title & "<br />" & vbNewLine
        End If
        If udtClient.Address1 <> "" Then
            sBodyText &= udtClient.Address1 & "<br />" & vbNewLine
        End If
        If udtClient.Address2 <> "" Then
            sBodyText &= udtClient.Address2 & "<br />" & vbNewLine
        End If
        If udtClient.City <> "" Then
            sBodyText &= udtClient.City & "<br />" & vbNewLine
        End If
        If udtClient.State <> "" Then
            sBodyText &= udtClient.State & "<br />" & vbNewLine
        End If
        If udtClient.Zip <> "" Then
            sBodyText &= udtClient.Zip & "<br />" & vbNewLine
        End If
        If udtClient.Country <> "" Then
            sBodyText &= udtClient.Country & "<br />" & vbNewLine
        End If
        If udtClient.Telephone <> "" Then
            sBodyText &= udtClient.Telephone & "<br />" & vbNewLine
        End If
        If udtClient.Fax <> "" Then
            sBodyText &= udtClient.Fax & "<br />" & vbNewLine
        End If
        If udtClient.Email <> "" Then
            sBodyText &= udtClient.Email & "<br />" & vbNewLine
        End If
        If udtClient.URL <> "" Then
            sBodyText &= udtClient.URL & "<br />" & vbNewLine
        End If
        ' Notes are written as one entry. Line breaks inside the text are not turned into <br />
        ' tags, so a browser shows them as spaces.
        If udtClient.Notes <> "" Then
            sBodyText &= udtClient.Notes & "<br />" & vbNewLine
        End If
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "</table>" & vbNewLine

        ' The photo table is always opened and closed, and it stays empty when no photo name is
        ' recorded.
        sBodyText &= "<table>" & vbNewLine
        If udtClient.Photo <> "" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td  class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
            sBodyText &= gsBlueDividerSM & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            ' The photo file is looked up by its stored name under gsSystemPath in Charts\Photos.
            ' When the name is set but the file is missing, the divider row is still written, but
            ' no image row.
            sClientPath = gsSystemPath & "\Charts\Photos\" & udtClient.Photo
            ' An empty caption is passed, so the client photo gets an empty caption div under it.
            sClientImage = ""
            If File.Exists(sClientPath) Then
                PlaceImageBelow(sClientPath, sClientImage)
            End If

        End If
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textFooter" & Chr(34) & "colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        ' The client record footer uses gsGrayDividerSM, whereas the chart pages use the blue
        ' divider.
        sBodyText &= gsGrayDividerSM & vbNewLine
        sBodyText &= "<div>Copyright: 1995-Present Contoso Patterns Ltd.</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "</body>" & vbNewLine
        ' No line break is appended here, because WriteLine supplies the final one.
        sBodyText &= "</html>"

        ' Any existing file at sHTMLName is overwritten, and Using releases the file even if
        ' writing fails.
        Using swr = New StreamWriter(sHTMLName, False)
            swr.WriteLine(sBodyText)
        End Using

    End Sub

    ''' <summary>
    ''' Appends a Body Photos heading and up to three image rows for udtMeas.Photo1 to Photo3,
    ''' captioned Front View, Side View and Back View in that order. Any exception, such as a file
    ''' that exists but is not a readable image, is logged through GeneralErrorNoDialog and
    ''' swallowed. Rows appended before the failure stay in the buffer, and the later photos are
    ''' skipped.
    ''' </summary>
    Private Sub LoadMeasPics()
        Try
            ' The heading needs at least one stored photo name, but it does not check the files,
            ' so a heading can appear with no images under it.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">Body Photos</div>" & vbNewLine
                sBodyText &= gsBlueDividerSM & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                If udtMeas.Photo1 <> "" Then
                    ' The module fields sImageName and sImageTitle are set afresh for each photo
                    ' and passed on as arguments.
                    sImageName = gsSystemPath & "\Charts\Photos\" & udtMeas.Photo1
                    sImageTitle = "Front View"
                    ' A stored name whose file is gone is skipped without a message. If only
                    ' Photo2 is on disk, the result is the heading plus one Side View row.
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = gsSystemPath & "\Charts\Photos\" & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = gsSystemPath & "\Charts\Photos\" & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String
            ' Reflection supplies this method's name, LoadMeasPics, as the procedure name in the
            ' error log.
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one centred row showing the image at sImageName, with sImageTitle as its caption.
    ''' The bitmap is opened only to read its pixel size. The img tag points at the file path
    ''' itself, so the page shows the picture only while that file stays at that path.
    ''' </summary>
    Private Sub PlaceImageBelow(sImageName As String, sImageTitle As String)
        Dim imgPicture As Bitmap
        Dim dZoomFactor As Double = 1

        ' The method checks for the file again itself, so it adds nothing when the file is
        ' missing, even if a caller skipped that check.
        If File.Exists(sImageName) Then
            ' If the file is not a readable image, the Bitmap constructor throws before anything
            ' is appended, so a failed image leaves no partial row in the buffer.
            imgPicture = New Bitmap(IO.Path.GetFullPath(sImageName))

            ' Images wider than 700 pixels are scaled down, while narrower ones keep factor 1 and
            ' their natural size. The factor (w - 700) / 700 + 1 simplifies to w / 700, so the
            ' displayed width always comes out at 700. A 1400 x 1000 image gives factor 2 and
            ' shows at 700 x 500, and a 1050 x 600 image gives 1.5 and shows at 700 x 400.
            If imgPicture.Width > 700 Then
                dZoomFactor = ((imgPicture.Width - 700) / 700) + 1
            End If
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td align=" & Chr(34) & "center" & Chr(34) & ">" & vbNewLine
            ' The src attribute is the plain file-system path built by the caller. Width and
            ' height are divided by the zoom factor and converted with CInt, which rounds halves
            ' to even. For example, a 1400 x 1001 picture gives a height of 500.5, written as 500.
            sBodyText &= "<div>" & "<img src=" & Chr(34) & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & " width=" & Chr(34) & CInt(imgPicture.Width / dZoomFactor) & Chr(34) & " height=" & Chr(34) & CInt(imgPicture.Height / dZoomFactor) & Chr(34) & " />" & "</div>" & vbNewLine
            ' The caption sits in its own div below the image, and an empty title still writes
            ' that div.
            sBodyText &= "<div class=" & Chr(34) & "textImage" & Chr(34) & ">" & sImageTitle & "</div>"
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
            ' Disposing releases the file handle the Bitmap holds, so the photo file is not left
            ' locked once the row is written.
            imgPicture.Dispose()
        End If
    End Sub

End Module
