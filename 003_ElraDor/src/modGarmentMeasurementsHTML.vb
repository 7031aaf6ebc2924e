Option Compare Binary

Option Explicit On

Imports System.Math
Imports System.IO

''' <summary>
''' Builds Dimensions.htm from global measurement values. Each Print procedure appends rows to the
''' one string passed ByRef and is chosen by garment type. Width values are mostly doubled from
''' stored halves, lengths are mostly not, and all are multiplied by udtGlobal.dUnits.
''' </summary>
Module modGarmentMeasurementsHTML
    '***********************************************************************************************
    '*   Module Name:    modGarmentMeasurementsHTML
    '*
    '*   Calls:
    '*               modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*               modGarmentMeasurementsHTML.PrintFitGarmentMeasurementsHTML
    '*               modGarmentMeasurementsHTML.PrintGarmentMeasurementsHTML
    '*               modGarmentMeasurementsHTML.PrintJumpsuitGarmentMeasurementsHTML
    '*               modGarmentMeasurementsHTML.PrintPantGarmentMeasurementsHTML
    '*               modGarmentMeasurementsHTML.PrintSkirtGarmentMeasurementsHTML
    '*
    '*   Functions:
    '*               GarmentMeasurementsHTML
    '*               PrintFitGarmentMeasurementsHTML
    '*               PrintGarmentMeasurementsHTML
    '*               PrintJumpsuitGarmentMeasurementsHTML
    '*               PrintPantGarmentMeasurementsHTML
    '*               PrintSkirtGarmentMeasurementsHTML
    '*
    '*   Created:        3/31/07
    '*
    '***********************************************************************************************

    Dim sBodyText As String = ""
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Holds the full path of the page file. GarmentMeasurementsHTML sets it just before it opens
    ''' the writer. Because it is a module field, it keeps the last path written between calls.
    ''' </summary>
    Dim sHTMLName As String = ""

    '**********************************************************************************************
    '*
    '* Procedure:    GarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure runs the sub-procedures for the garment measurements table
    '*
    '**********************************************************************************************
    Friend Sub GarmentMeasurementsHTML()
        '************************************************************
        'Initialize variables
        '************************************************************
        sBodyText = ""                                              'This is the variable for the "BODY" of the html document

        '************************************************************
        'Start the html document
        '************************************************************
        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        ' The field is cleared just above, so each call starts a new page instead of appending to
        ' the previous one.
        sBodyText = sBodyText & "<html>" & vbNewLine
        ' Everything from here to the closing head tag is fixed text apart from the style name.
        ' The row procedures never write into the head; they only add table rows after it.
        sBodyText = sBodyText & "<head>" & vbNewLine
        ' udtStyle.StyleName is read while the page is being built, so the title names whichever
        ' style is current at that moment.
        sBodyText = sBodyText & "<title>Finished Garment Dimensions: " & udtStyle.StyleName & "</title>" & vbNewLine
        ' This asks Internet Explorer based renderers to use their newest document mode rather
        ' than a legacy one.
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        ' The declared charset tells the browser how to read the bytes. The style name in the
        ' title, and any text held in gsBlueDividerSM, display correctly only while this
        ' declaration matches the encoding of the writer below.
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' The link is relative, so summary.css is looked up in the same folder as Dimensions.htm.
        ' It has to define textHeader, textLabel and textData, which every row uses.
        sBodyText = sBodyText & "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        ' Closing the head here means every later append lands inside the body, which is where the
        ' table rows have to be.
        sBodyText = sBodyText & "</head>" & vbNewLine
        ' The body holds nothing but the one table opened next. The visible page is therefore made
        ' up entirely of the rows the chosen Print procedure appends.
        sBodyText = sBodyText & "<body>" & vbNewLine
        ' All measurement rows share this single table. Each row has a label in the first cell and
        ' a value in the second, and header rows span both cells through colspan 2. The table
        ' stays open while a Print procedure runs and is closed after the Select below.
        sBodyText = sBodyText & "<table>" & vbNewLine

        '************************************************************
        'Run the garment measurements html procedure depending on
        'the style type
        '************************************************************
        If gsFormFlag <> "frmCatalog" Then
            ' This is reached only when gsFormFlag is not exactly "frmCatalog", compared
            ' case-sensitively under Option Compare Binary. From the catalog form no Print
            ' procedure runs, yet the file is still written with an empty table, replacing any
            ' earlier Dimensions.htm. Otherwise the first Case whose constant equals giGarmentType
            ' wins, so exactly one procedure appends the measurement rows.
            Select Case giGarmentType
                ' Any garment type not listed, including 0, falls through to the regular top
                ' layout.
                Case gtSloper
                    'Fitting garment
                    PrintFitGarmentMeasurementsHTML(sBodyText)
                ' Jumpsuits get all their rows from one procedure rather than from a top call
                ' followed by a pant call. Those rows are neck, shoulder, armhole, sleeve, chest,
                ' waist, hip, crotch, knee, hem and inseam.
                Case gtJumpsuit
                    'Jumpsuit
                    PrintJumpsuitGarmentMeasurementsHTML(sBodyText)
                ' The pants procedure overwrites the shared gdFrontWaist and gdBackWaist before
                ' printing. Calling it therefore changes what any later reader of those globals
                ' sees, including a later regular-top page.
                Case gtPants
                    'Pants
                    PrintPantGarmentMeasurementsHTML(sBodyText)
                ' The skirt procedure prints no neck, shoulder, armhole or chest rows. Its
                ' measurements start at the waist, and it is the second layout that calls
                ' GetExtensions.
                Case gtSkirt
                    'Skirt
                    PrintSkirtGarmentMeasurementsHTML(sBodyText)
                ' Only the regular top layout prints shoulder and armhole rows that depend on the
                ' style name. It also applies closure-based hem extensions through GetExtensions.
                Case Else
                    'All other garments
                    PrintGarmentMeasurementsHTML(sBodyText)
            End Select
        End If

        '************************************************************
        'Print out the ending html tags
        '************************************************************
        sBodyText = sBodyText & "</table>" & vbNewLine
        ' The closing tags are appended after whichever procedure ran. Each Print procedure must
        ' therefore finish with its last row closed for the table to end cleanly. On the catalog
        ' path these tags close an empty table.
        sBodyText = sBodyText & "</body>" & vbNewLine
        ' Nothing appends to sBodyText after this point. The whole page is held in memory as one
        ' string until the single write below.
        sBodyText = sBodyText & "</html>" & vbNewLine

        '************************************************************
        'Name and write the file
        '************************************************************
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
        ' False replaces any existing file rather than appending to it. This constructor writes
        ' UTF-8 without a byte order mark, which agrees with the charset declared in the head. A
        ' missing folder or a locked file raises an exception that nothing here catches. Using
        ' disposes the writer, flushing it, even if the write throws.
        Using OutFile As IO.StreamWriter = New IO.StreamWriter(sHTMLName, False)
            ' WriteLine adds one more line break after the closing tag, which already ends in
            ' vbNewLine.
            OutFile.WriteLine(sBodyText)
        End Using
    End Sub
    '**********************************************************************************************
    '*
    '* Procedure:    PrintGarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure displays all the garment measurements
    '*
    '* Called By:    modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*
    '* Parameters:
    '*   sBodyText    : String passed byRef.  The html text being built.
    '*
    '**********************************************************************************************
    Friend Sub PrintGarmentMeasurementsHTML(ByRef sBodyText As String)
        '------------------------------------------------------------
        'Declare local variables and constants
        Dim dFBodyFWidth As Double
        ' Each hem width is rounded once and reused in the front, back and total rows, so the
        ' total always equals the sum of the printed rows.
        Dim dBBodyFWidth As Double
        ' Both extensions start at 0, as every local Double does, and are handed to GetExtensions
        ' further down. The closure branches subtract whatever the two variables hold after that
        ' call.
        Dim dFRuff As Double
        Dim dBRuff As Double

        '************************************************************
        'Display a header
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The colspan of 2 lets the header cell run across both the label column and the value
        ' column used by every later row.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' gsBlueDividerSM is inserted as raw markup above and below the heading text.
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        ' The heading text is the same fixed string in every Print procedure, so all garment types
        ' share one title line on the page.
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This one-cell row with no label and no value serves as a gap. The same five-line spacer
        ' pattern separates every group of rows in the module, so changing its markup means
        ' changing every copy.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The spacer row has one cell holding a non-breaking space, which gives the cell content
        ' so the blank row keeps its height.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Display the neck measurements
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Every measurement row follows one shape: a row holding a label cell, then a value cell.
        ' The value is computed inline from globals at the moment it is appended, not stored
        ' beforehand.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The stored neck value is doubled before conversion, so it is treated as one half of the
        ' printed length. The shoulder, armhole and cap rows further down are not doubled.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The back neck uses the same doubling as the front. With a unit factor of 1 a stored 3.1
        ' prints 6.2, and with a factor of 2 the same value prints 12.4.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total row repeats both the front and back computations rather than reusing the text
        ' already printed. Any change to the two row formulas has to be copied here as well, or
        ' the total will stop matching the rows.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The plus binds tighter than the ampersand, so the two rounded halves are added as
        ' numbers before the sum is joined into the text. Rounding each half first keeps the total
        ' equal to the two rows above it. With a unit factor of 1 and stored values 5.02 and 5.02,
        ' each row shows 10 and the total shows 20, where rounding the raw sum 20.08 would give
        ' 20.1. Changing the plus to an ampersand would print the two values side by side.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer after the neck group is written for every style, unlike the shoulder spacer
        ' below, which depends on the style name.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Bandeau
        '************************************************************
        Select Case udtStyleText.UStyle
            ' These are exact, case-sensitive matches. Shoulder Drape skips only the shoulder row;
            ' the armhole block below excludes only Bandeau, so Shoulder Drape still prints
            ' armhole lengths.
            Case "Bandeau", "Shoulder Drape"
                'Bandeau and Shoulder Drape will not have these
            Case Else
                '----------------------------------------------------
                'Display shoulder width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' This row and the spacer after it share the Case Else. Bandeau and Shoulder Drape
                ' therefore lose both, and their page moves straight from the neck spacer to the
                ' armhole or chest rows.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The shoulder is converted but not doubled. Numbers become text under the current
                ' culture, so the decimal mark follows the user's regional settings, and a rounded
                ' whole value prints without a trailing ".0".
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Keeping this spacer inside the same Case as the shoulder row stops an empty
                ' double gap from appearing when the shoulder row is skipped.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select

        '************************************************************
        'Display armhole measurements
        '************************************************************
        Select Case udtStyleText.UStyle
            ' Only Bandeau is left out here, so Shoulder Drape keeps its armhole rows.
            Case "Bandeau"
                'Bandeau will not have this information
            Case Else
                '----------------------------------------------------
                'Display armhole measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' Armhole lengths are converted but not doubled. At a factor of 1 a stored 8.44
                ' prints 8.4.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The back armhole follows the same rule, reading gdBArmLength instead of the
                ' front value.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Front and back values of 8.44 each print 8.4, so the total shows 16.8. Rounding
                ' the raw sum of 16.88 would have given 16.9.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) + Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer sits inside the Case Else, so a Bandeau page has no armhole gap
                ' either. Its chest rows follow straight after the neck spacer, or after the
                ' sleeve rows when there are any.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select

        '************************************************************
        'Sleeve Cap and Overarm
        '************************************************************
        If udtStyle.SleeveStyle > 0 Then
            '------------------------------------------------------------
            'Sleeve cap length
            Select Case udtStyle.ArmholeType
                ' Cap rows are reached only when SleeveStyle is above 0. Armhole types 1 and 2
                ' print front, back and total caps; type 3 prints one cap taken from the front
                ' value; any other armhole type prints no cap row.
                Case 1, 2
                    'Curved or Square Armhole
                    '----------------------------------------------------
                    'Display armhole measurements
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' Armhole types 1 and 2 share one block, so the same three rows appear for
                    ' both. The cap values are converted to units but not doubled.
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' This is the only branch of the cap selection that reads gdBCapLength.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' The total cap adds the two rounded caps. At a factor of 1, a front of 5.5
                    ' and a back of 6 print 5.5, 6 and a total of 11.5.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) + Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                ' The cap sleeve row has no front or back wording and shows gdFCapLength alone. A
                ' value in gdBCapLength therefore has no effect on a type 3 page.
                Case 3
                    'Cap Sleeve
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' The label differs from the type 1 and 2 labels because only one cap value is
                    ' shown.
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select

            '----------------------------------------------------
            'Sleeve overarm length
            Select Case udtStyle.SleeveStyle
                ' Only these sleeve style codes print an overarm row. Every other code, including
                ' the named ones below, adds nothing, though the spacer after this block is still
                ' written.
                Case 2, 3, 5, 6, 8, 11, 12, 13, 15, 16, 17, 20, 21, 22, 23, 24, 36
                    'Set-in Sleeve
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' The overarm row follows any cap rows directly, with no spacer between them.
                    ' The spacer below closes the whole sleeve group.
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' CDbl makes Round use its Double overload whatever type the product has. The
                    ' overarm is not doubled.
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(CDbl(gdSleeveOverarmLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                ' VB takes the first Case that lists a value. Moving a code from one of these
                ' empty cases into the first list is therefore enough to give that sleeve an
                ' overarm row. A code listed in both places would still land in the first list.
                Case 4
                    'Kimono Sleeve
                Case 7
                    'Surplice Sleeve
                Case 9
                    'Saddle Sleeve
                Case 10
                    'Dolman Sleeve
                Case 14
                    'Sleeve
                Case 18
                    'Caftan Sleeve
                Case 19
                    'Modified Caftan Sleeve
                Case Else
            End Select

            ' This spacer is inside the SleeveStyle check. A garment with SleeveStyle 0 or below
            ' goes straight from the last spacer above, whether after the armhole, shoulder or
            ' neck group, to the chest rows.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        '************************************************************
        'Chest Width measurements
        '************************************************************
        '----------------------------------------------------
        'Display front and back chest width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Chest widths print for every style in this layout, including Bandeau and Shoulder Drape.
        ' A stored 9.25 at a factor of 1 prints 18.5.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The chest is doubled before conversion; the factor order differs from the waist rows but
        ' yields the same product.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The back chest uses the same doubling-first order as the front row.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total rebuilds both rounded chest values. Stored halves of 9.25 and 8.75 print as
        ' 18.5 and 17.5, and the total shows 36.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the chest group from the waist group. It is written for every
        ' style.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Waist Measurements
        '************************************************************
        'Front waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' gdFrontWaist is read as it stands, because this procedure does not copy the waist
        ' lengths into it. If a pants, skirt or fitting-bottom page was built earlier in the
        ' session, it may still hold the length copied there unless other code has set it since.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Back waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back waist uses gdBackWaist with the same doubling. A stored 6.5 at a factor of 1
        ' prints 13.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total waist is the sum of the two rounded, doubled halves. Halves of 6.5 and 7 print
        ' 13, 14 and 27.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the waist group from the hip group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hip Measurements
        '************************************************************
        '----------------------------------------------------
        'Display front hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Hips are doubled like the other widths. A stored 10.3 at a factor of 1 prints 20.6.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display back hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back hip reads gdBackHip with the same doubling and one-decimal rounding as the
        ' front.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Total hip width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The hip total ends the hip group. The spacer before the hem rows is written only after
        ' the closure selections below have computed both hem widths.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hemline treatments
        '************************************************************
        'Get the hemline widths of the front and back
        GetExtensions(dFRuff, dBRuff)

        '----------------------------------------------------
        'Load the front and back hemline width based on the type
        'of treatment
        Select Case udtStyle.UClosure
            ' Front closure codes 3, 4, 5 and 8 subtract the front extension, but the back list
            ' below has only 3 and 4, so a back closure of 5 or 8 prints the full back hemline.
            ' Worked example with a unit factor of 1: gdFHemline 20 and dFRuff 4 give (20 - 4) * 1
            ' * 2 = 32.
            Case 3, 4, 5, 8
                'Peplum, Ruffle, or Tulip
                dFBodyFWidth = Round((gdFHemline - dFRuff) * udtGlobal.dUnits * 2, 1)
            ' Any front closure outside 3, 4, 5 and 8, including 0 and negative codes, takes the
            ' full hemline. A gdFHemline of 20 at a factor of 1 prints 40.
            Case Else
                'Regular Hem
                dFBodyFWidth = Round(gdFHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' The back hem has its own closure code, so the two sides can take different branches.
        ' UClosure 3 together with BClosure 0 subtracts only the front extension.
        Select Case udtStyle.BClosure
            ' At a factor of 1, gdBHemline 18 and dBRuff 2.75 give (18 - 2.75) * 2 = 30.5. That is
            ' the back value in the example at the total row.
            Case 3, 4
                'Ruffle
                dBBodyFWidth = Round((gdBHemline - dBRuff) * udtGlobal.dUnits * 2, 1)
            ' The full back hemline is doubled with no extension removed, so a gdBHemline of 18
            ' prints 36.
            Case Else
                'Regular Hem
                dBBodyFWidth = Round(gdBHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' This spacer comes after both widths are computed. The widths sit in locals until they
        ' are printed, so this order does not change the page.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the front hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The front hem row prints the local set by the closure selection rather than computing
        ' the width again.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' dFBodyFWidth is already rounded, so concatenation only turns it into text. A width of 32
        ' prints as 32, with no decimal part.
        sBodyText = sBodyText & "<div class=""textData"">" & dFBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the back hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back hem row likewise prints the rounded dBBodyFWidth from the back closure
        ' selection.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This shows whichever back branch ran. It differs from the front row only when the two
        ' closure codes or extensions differ.
        sBodyText = sBodyText & "<div class=""textData"">" & dBBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the total hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The plus adds the two already rounded widths as numbers before concatenation, so 32 and
        ' 30.5 print a total of 62.5.
        sBodyText = sBodyText & "<div class=""textData"">" & dFBodyFWidth + dBBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' This spacer separates the hem widths from the length group.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' At a factor of 1, a FinLength of 18 and a Cb of 16 give CInt(34) = 34 in the value cell.
        ' The row is written whatever HemlineTreatment holds.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The length adds udtMeas.Cb to the finished length before conversion. CInt rounds to a
        ' whole number with halves going to the even integer, so 24.5 gives 24 and 25.5 gives 26;
        ' lengths therefore show no decimals while widths show one.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Treatment 0, negative values and 6 print only the length row above.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            'Show measurements for the hemline treatments selected
            sBodyText = sBodyText & "<tr>" & vbNewLine
            ' The treatment width row and the total row share one condition, so either both appear
            ' or neither does. Code 6 is excluded even though it is positive.
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' RuffleWidth is converted and rounded to one decimal but not doubled.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The total repeats the length formula rather than reading back the printed value.
            ' With a length of 34 and a RuffleWidth of 1.5 it shows 35.5.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' An Integer plus a Double gives a Double, so this total can carry a decimal even
            ' though the length row has none. A length of 24 and a treatment width of 2.5 show
            ' 26.5.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) + Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
    End Sub

    '**********************************************************************************************
    '*
    '* Procedure:    PrintFitGarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure displays all the garment measurements
    '*
    '* Called By:    modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*
    '* Parameters:
    '*   sBodyText    : String passed byRef.  The html text being built.
    '*
    '**********************************************************************************************
    Friend Sub PrintFitGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The ByRef parameter hides the module field of the same name; the caller passes that
        ' field, so every row lands in the same string that is written to the file.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The header and spacer are written before the style check, in the same two-column form as
        ' every other layout.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This spacer separates the header from the first measurement group of whichever fitting
        ' style follows.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Fitting Top, Fitting Pants, and Fitting Skirt
        Select Case udtStyleText.UStyle
            ' Option Compare Binary makes these matches exact and case-sensitive. A style whose
            ' name differs in case or spacing, or any other style, gets only the header and spacer
            ' rows from this procedure.
            Case "Fitting Top"
                '************************************************************
                'Display the neck measurements
                '************************************************************
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The fitting top repeats the regular top's neck rows. No Bandeau or Shoulder
                ' Drape test applies, because UStyle already equals Fitting Top in this Case.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The back neck is doubled here exactly as in the regular layout.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The total neck adds the two rounded, doubled halves, so it always matches the
                ' two rows above it.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer closes the neck group of the fitting top.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The shoulder row has no condition in this branch, so every fitting top prints
                ' it. It is converted but not doubled.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                ' This spacer follows the shoulder row.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The armhole rows also print unconditionally for a fitting top, undoubled and
                ' rounded to one decimal.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) + Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer closes the armhole group. The cap and bicep rows that follow have no
                ' gap between them.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                '------------------------------------------------------------
                'Sleeve cap length
                Select Case udtStyle.ArmholeType
                    ' Unlike the regular top, the fitting top prints its cap rows without checking
                    ' SleeveStyle.
                    Case 1, 2
                        'Curved or Square Armhole
                        '----------------------------------------------------
                        'Display armhole measurements
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        ' With ArmholeType 1 or 2 a fitting top gets three cap rows even when
                        ' SleeveStyle is 0.
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine

                        ' The back cap reads gdBCapLength. This is the only fitting-top branch
                        ' that uses it.
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine

                        ' The cap total adds the two rounded caps. Caps of 5.5 and 6 show a total
                        ' of 11.5.
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) + Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    ' Type 3 shows one cap row built from the front value. Any other armhole type
                    ' adds no cap row, and the bicep row still follows.
                    Case 3
                        'Cap Sleeve
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                End Select
                ' The bicep width is printed for every fitting top and is not doubled.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' A bicep of 4.5 at a factor of 1 prints 4.5, because this value is converted but
                ' not doubled.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Across Bicep Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The cap rows and the bicep row form one group closed by this single spacer.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Chest width measurements
                '************************************************************
                '----------------------------------------------------
                'Display front and back chest width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The fitting top has no sleeve-style check before its chest group. Its layout is
                ' fixed apart from the cap rows, which depend on ArmholeType.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                ' This spacer closes the chest group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                '************************************************************
                'Waist Measurements
                '************************************************************
                'Front waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' For the fitting top the waist globals are not copied from the waist lengths, so
                ' these rows show gdFrontWaist as it stands. If a fitting pants or fitting skirt
                ' page was built earlier, that copied value is still in place unless other code
                ' has set it since.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                'Back waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back waist reads gdBackWaist under the same rule as the front row above.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The total adds the two rounded, doubled waist halves.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the waist group from the hip group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hip Measurements
                '************************************************************
                '----------------------------------------------------
                'Display front hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The hip rows are the same doubled widths as in every other layout.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display back hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Total hip width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer comes before the hem group, which is the last group on a fitting top
                ' page.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hemline widths
                '************************************************************
                '----------------------------------------------------
                'Display the front hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' A fitting top page ends at the hem group. No length or hemline treatment rows
                ' follow.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The fitting top hem is doubled and has no extension subtracted, unlike the
                ' regular top.
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the back hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back hem is doubled the same way as the front, with no closure check.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the total hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The total multiplies gdFHemline * dUnits * 2, while the rows multiply by 2
                ' first. Doubling is exact in floating point, so both orders give the same value
                ' and the total equals the sum of the rows. Halves of 12.5 and 11.5 print 25, 23
                ' and 48.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            ' The fitting pants print no inseam or treatment rows, and their knee and hem widths
            ' are not doubled.
            Case "Fitting Pants"
                ' This assigns the module-wide gdFrontWaist and gdBackWaist, not locals. The waist
                ' rows below therefore print the waist length values, and any code that reads
                ' gdFrontWaist or gdBackWaist after this report sees them too. The copy has to
                ' stay ahead of the waist rows.
                gdFrontWaist = gdFWaistLength
                ' The back copy mirrors the front. Both globals have to be assigned before the
                ' waist rows, which read the two of them, and before the total row, which uses
                ' both again.
                gdBackWaist = gdBWaistLength
                '************************************************************
                'Waist Measurements
                '************************************************************
                'Front waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' After the copy these rows print the waist length doubled. A gdFWaistLength of
                ' 7.5 at a factor of 1 prints 15.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                'Back waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The total adds the two copied, rounded and doubled waist values.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the waist group from the hip group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hip Measurements
                '************************************************************
                '----------------------------------------------------
                'Display front hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' Hip widths are doubled for fitting pants, unlike their knee and hem widths.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display back hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Total hip width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Length
                '************************************************************
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' Crotch lengths are converted without doubling. At a factor of 1, values of 11.5
                ' and 14.5 print 11.5, 14.5 and a total of 26.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The back crotch reads gdBCrotchLength with the same one-decimal rounding.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The crotch total adds the two rounded sides, as every other total does.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the crotch group from the knee group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Knee widths
                '************************************************************
                '----------------------------------------------------
                'Display the front knee width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' Among the sloper styles, knee rows appear only for Fitting Pants; Fitting Top
                ' and Fitting Skirt have none.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Knee widths are rounded to two decimals and are not doubled, unlike the other
                ' widths. The total adds the rounded values, so 4.123 and 4.127 print as 4.12 and
                ' 4.13 with a total of 8.25.
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the back knee width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back knee uses two decimals and no doubling, the same as the front.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the total knee width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The knee total adds the two values already rounded to two decimals.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the knee group from the hem group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hemline widths
                '************************************************************
                '----------------------------------------------------
                'Display the front hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' At a factor of 1, a gdFHemline of 9 prints 9 here, where a fitting top or
                ' fitting skirt would print 18.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Fitting pants hems are converted without doubling, unlike the fitting top and
                ' fitting skirt hems, which are doubled.
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the back hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back hem is also undoubled.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the total hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The total adds the undoubled, rounded sides. Hems of 9 and 10 print a total of
                ' 19.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) + Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The fitting skirt prints waist, hip and hem only, with no length or hemline
            ' treatment rows.
            Case "Fitting Skirt"
                ' The same module-wide copy as for fitting pants; it must precede the waist rows.
                gdFrontWaist = gdFWaistLength
                ' The back copy goes with the front. Together they feed the three waist rows
                ' below, and both values stay in the globals after this call.
                gdBackWaist = gdBWaistLength
                '************************************************************
                'Waist Measurements
                '************************************************************
                'Front waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The fitting skirt waist rows read the copied values, so front and back waist
                ' widths come from gdFWaistLength and gdBWaistLength.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                'Back waist
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The total adds the two copied, rounded and doubled waist halves.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the waist group from the hip group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hip Measurements
                '************************************************************
                '----------------------------------------------------
                'Display front hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The fitting skirt hips are doubled like every other hip row.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display back hip width measurements
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back hip follows the same rule as the front.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Total hip width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer comes before the hem group, which is the last group on a fitting
                ' skirt page.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '************************************************************
                'Hemline widths
                '************************************************************
                '----------------------------------------------------
                'Display the front hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' A fitting skirt page ends at this hem group. No length, knee or treatment rows
                ' are written for it.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The fitting skirt hem is doubled with no extension subtracted, unlike the
                ' regular skirt, which calls GetExtensions.
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the back hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The back hem is doubled the same way, with no closure check.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                '----------------------------------------------------
                'Display the total hemline width
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The total adds the doubled hems. Halves of 12.5 and 11.5 print 48.
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select
    End Sub

    '**********************************************************************************************
    '*
    '* Procedure:    PrintPantGarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure displays all the garment measurements
    '*
    '* Called By:    modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*
    '* Parameters:
    '*   sBodyText    : String passed byRef.  The html text being built.
    '*
    '**********************************************************************************************
    Friend Sub PrintPantGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' The header is written in the same form as the other layouts. A pants page then opens
        ' with waist rows rather than neck rows.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This spacer separates the header from the waist group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This writes the module-wide waist values before the waist rows read them, and the new
        ' values stay in place after this procedure returns.
        gdFrontWaist = gdFWaistLength
        ' This is assigned together with the front copy, so both globals change before either is
        ' printed. Copying only one would leave the other row and the total on an old value.
        gdBackWaist = gdBWaistLength

        '************************************************************
        'Waist Measurements
        '************************************************************
        'Front waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The waist value comes from the copied length. gdFWaistLength 7.5 and gdBWaistLength 7 at
        ' a factor of 1 print 15, 14 and a total of 29.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Back waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total adds the two rounded, doubled waist values copied just above.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the waist group from the hip group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hip Measurements
        '************************************************************
        '----------------------------------------------------
        'Display front hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Hip widths are doubled for pants, unlike the pants hem widths further down.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display back hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Total hip width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The hip total adds the two rounded, doubled halves.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the hip group from the crotch group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Crotch lengths are not doubled. Front and back come from separate globals and are added
        ' only after rounding.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The crotch total adds the two one-decimal values, so 11.5 and 14.5 show 26.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the crotch group from the knee group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Knee widths
        '************************************************************
        '----------------------------------------------------
        'Display the front knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Knee widths keep two decimals, and Round sends exact halves to the even digit. A product
        ' of 0.125 prints 0.12, while 0.375 prints 0.38.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the back knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back knee follows the same two-decimal rule.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the total knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the knee group from the hem group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hemline widths
        '************************************************************
        '----------------------------------------------------
        'Display the front hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' At a factor of 1, a gdFHemline of 9.5 prints 9.5 because it is not doubled.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Pants hems are not doubled, while skirt and regular garment hems are.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the back hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back hem is converted and rounded without doubling.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the total hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The total adds the undoubled hems. Hems of 9.5 and 10.5 print a total of 20.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) + Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Pant Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' This spacer comes before the inseam group. The hem group has no spacer of its own after
        ' it.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The inseam reads udtSetting.PantsFinLength, not FinLength. A value of 30.5 at a factor
        ' of 1 prints 30 and 31.5 prints 32. A product outside the Integer range makes CInt raise
        ' an OverflowException that nothing here catches.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' CInt rounds the inseam to a whole number, with halves going to the even integer.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Zero and negative codes print neither treatment row, and codes 1, 3 and 5 hit the empty
        ' case and print none either. Every other positive code prints the treatment width and the
        ' inseam total.
        If udtStyle.PantsHemline > 0 Then
            ' This Select is reached only for positive codes. It decides between printing no
            ' treatment rows and printing both.
            Select Case udtStyle.PantsHemline
                Case 1, 3, 5
                ' The treatment width here is RuffleWidth, the same setting the skirt and regular
                ' layouts use.
                Case Else                           'This includes regular hems
                    ' The width row converts RuffleWidth and rounds it to one decimal without
                    ' doubling. A RuffleWidth of 2 prints 2.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' This total rebuilds the whole-number inseam and adds the rounded treatment
                    ' width. An inseam of 30 and a width of 2 show 32.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' An Integer plus a Double gives a Double, so an inseam of 30 and a treatment
                    ' of 1.5 show 31.5.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select

        End If
    End Sub

    '**********************************************************************************************
    '*
    '* Procedure:    PrintSkirtGarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure displays all the garment measurements
    '*
    '* Called By:    modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*
    '* Parameters:
    '*   sBodyText    : String passed byRef.  The html text being built.
    '*
    '**********************************************************************************************
    Friend Sub PrintSkirtGarmentMeasurementsHTML(ByRef sBodyText As String)
        '************************************************************
        'Display a header
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The header is written in the same form as the other layouts. A skirt page then opens
        ' with waist rows.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This spacer separates the header from the waist group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The same module-wide copy as for pants; it must precede the waist rows.
        gdFrontWaist = gdFWaistLength
        ' Copying only the front would leave the back row and the total on the old gdBackWaist.
        ' Both assignments therefore sit together ahead of the rows.
        gdBackWaist = gdBWaistLength

        '************************************************************
        'Waist Measurements
        '************************************************************
        'Front waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' After the copy, a gdFWaistLength of 7.5 at a factor of 1 prints 15.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Back waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total adds the two copied, rounded and doubled waist halves.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the waist group from the hip group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hip Measurements
        '************************************************************
        '----------------------------------------------------
        'Display front hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Skirt hip widths are doubled like every other hip row.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display back hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Total hip width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The hip total ends the hip group. The spacer after it is written only once the hem
        ' widths are computed.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hemline treatments
        '************************************************************
        'Get the hemline widths of the front and back
        Dim dFRuff As Double
        Dim dBRuff As Double
        ' The extensions start at 0 and are used only by the ruffle closure branches below.
        GetExtensions(dFRuff, dBRuff)

        ' Every branch of the two selections below assigns these variables. The hem rows therefore
        ' never show their starting value except when the computed width itself is 0.
        Dim dFBodyFWidth As Double
        Dim dBBodyFWidth As Double

        '----------------------------------------------------
        'Load the front and back hemline width based on the type
        'of treatment
        Select Case udtStyle.UClosure
            ' The closure lists match the regular garment: front codes 3, 4, 5 and 8, back codes 3
            ' and 4 only.
            Case 3, 4, 5, 8
                'Peplum, Ruffle, or Tulip
                dFBodyFWidth = Round((gdFHemline - dFRuff) * udtGlobal.dUnits * 2, 1)
            ' For any front closure outside the list, a gdFHemline of 20 at a factor of 1 prints
            ' 40.
            Case Else
                'Regular Hem
                dFBodyFWidth = Round(gdFHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' The back closure is selected independently of the front, so mixed codes subtract an
        ' extension from one side only.
        Select Case udtStyle.BClosure
            ' BClosure 3 with gdBHemline 18 and dBRuff 2.75 at a factor of 1 gives (18 - 2.75) * 2
            ' = 30.5.
            Case 3, 4
                'Ruffle
                dBBodyFWidth = Round((gdBHemline - dBRuff) * udtGlobal.dUnits * 2, 1)
            ' Back closures 5, 8 and every code outside 3 and 4 print the full doubled back
            ' hemline.
            Case Else
                'Regular Hem
                dBBodyFWidth = Round(gdBHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' This spacer separates the hip group from the hem rows. It is written after both widths
        ' are known, which does not change the output.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the front hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The front hem row prints the local set by the closure selection.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The local is already rounded, so no second Round is applied; 32 prints as 32.
        sBodyText = sBodyText & "<div class=""textData"">" & dFBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        '----------------------------------------------------
        'Display the back hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back hem row prints dBBodyFWidth from the back selection.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This value differs from the front only when the closure codes, hemlines or extensions
        ' differ.
        sBodyText = sBodyText & "<div class=""textData"">" & dBBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        '----------------------------------------------------
        'Display the total hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The total row is the last of the three hem rows and shows their sum, so 32 and 30.5
        ' print 62.5.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This total adds the same rounded values shown in the front and back rows.
        sBodyText = sBodyText & "<div class=""textData"">" & dFBodyFWidth + dBBodyFWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' This spacer separates the hem group from the length group.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The length row is written whatever HemlineTreatment holds. A FinLength of 22.5 at a
        ' factor of 1 prints 22, because CInt sends halves to the even integer.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Waist/Hem Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The skirt length uses FinLength alone, without the Cb term the regular garment adds, and
        ' CInt rounds it to a whole number.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' The same treatment rule as the regular garment applies: 0, negative values and 6 print
        ' only the length row.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            'Show measurements for the hemline treatments selected
            sBodyText = sBodyText & "<tr>" & vbNewLine
            ' The treatment width is converted and rounded to one decimal without doubling. A
            ' RuffleWidth of 1.5 prints 1.5.
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The total rebuilds the length from FinLength alone, matching the row above. A length
            ' of 22 and a width of 1.5 show 23.5.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' An Integer plus a Double gives a Double, so this total can carry one decimal
            ' although the length row shows none.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) + Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
    End Sub

    '**********************************************************************************************
    '*
    '* Procedure:    PrintJumpsuitGarmentMeasurementsHTML
    '*
    '* Description:
    '*   This procedure displays all the garment measurements
    '*
    '* Called By:    modGarmentMeasurementsHTML.GarmentMeasurementsHTML
    '*
    '* Parameters:
    '*   sBodyText    : String passed byRef.  The html text being built.
    '*
    '**********************************************************************************************
    Friend Sub PrintJumpsuitGarmentMeasurementsHTML(ByRef sBodyText As String)
        '************************************************************
        'Display a header
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The header is written in the same form as the other layouts. A jumpsuit page then opens
        ' with neck rows like a top.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & gsBlueDividerSM & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This spacer separates the header from the neck group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        '************************************************************
        'Display the neck measurements
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The jumpsuit neck rows match the regular top's, but with no style-name exclusions.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The back neck is doubled the same way as the front.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total adds the two rounded, doubled neck halves.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer closes the neck group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' Every jumpsuit prints this shoulder row; there is no Bandeau or Shoulder Drape test
        ' here.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' This spacer follows the shoulder row.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' The armhole rows are unconditional for jumpsuits and are not doubled.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFArmLength * udtGlobal.dUnits, 1) + Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer closes the armhole group. Sleeve rows follow only when SleeveStyle is
        ' positive.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        '------------------------------------------------------------
        'Sleeve cap length
        If udtStyle.SleeveStyle > 0 Then        'Jumpsuits are set in sleeves
            ' Once SleeveStyle is positive, the cap rows depend only on ArmholeType. Types outside
            ' 1 to 3 add no cap row, but the overarm and bicep rows can still appear.
            Select Case udtStyle.ArmholeType
                ' Types 1 and 2 give front, back and total cap rows, converted but not doubled.
                Case 1, 2
                    'Curved or Square Armhole
                    '----------------------------------------------------
                    'Display armhole measurements
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) + Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                ' Type 3 prints one cap row from gdFCapLength only.
                Case 3
                    'Cap Sleeve
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' The label carries no front or back wording because only one value is shown.
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select

            '----------------------------------------------------
            'Sleeve overarm length
            Select Case udtStyle.SleeveStyle
                ' This is the same code list as the regular garment's overarm; a code missing here
                ' prints no overarm row for jumpsuits.
                Case 2, 3, 5, 6, 8, 11, 12, 13, 15, 16, 17, 20, 21, 22, 23, 24, 36
                    'Set-in Sleeve
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' The overarm row follows any cap rows directly, with no spacer between them.
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(CDbl(gdSleeveOverarmLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                ' These named codes fall into empty cases and behave exactly like Case Else.
                ' Adding one of them to the first list is enough to give that sleeve an overarm
                ' row.
                Case 4
                    'Kimono Sleeve
                Case 7
                    'Surplice Sleeve
                Case 9
                    'Saddle Sleeve
                Case 10
                    'Dolman Sleeve
                Case 14
                    'Sleeve
                Case 18
                    'Caftan Sleeve
                Case 19
                    'Modified Caftan Sleeve
                Case Else
            End Select
            ' The bicep row and the spacer after it sit inside the SleeveStyle check, so a
            ' jumpsuit with SleeveStyle 0 shows neither, whereas the fitting top always prints
            ' bicep width.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Across Bicep Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            ' This spacer closes the sleeve group. Together with the bicep row, it is absent when
            ' SleeveStyle is 0 or below.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If


        '************************************************************
        'Chest width measurements
        '************************************************************
        '----------------------------------------------------
        'Display front and back chest width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Chest rows print for every jumpsuit whatever its sleeve style. A stored 9.25 at a factor
        ' of 1 prints 18.5.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the chest group from the waist group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        '************************************************************
        'Waist Measurements
        '************************************************************
        'Front waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The jumpsuit does not copy gdFWaistLength into gdFrontWaist the way the pants, skirt and
        ' fitting bottoms do, so these rows print whatever gdFrontWaist already holds.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Back waist
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The back waist row also reads gdBackWaist unchanged.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The total adds the two rounded, doubled waist values as they stand.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the waist group from the hip group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hip Measurements
        '************************************************************
        '----------------------------------------------------
        'Display front hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' Jumpsuit hips are doubled like every other hip row.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display back hip width measurements
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Total hip width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the hip group from the crotch group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        '************************************************************
        'Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The crotch rows match the pants layout: undoubled, one decimal, and added after
        ' rounding.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the crotch group from the knee group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Knee widths
        '************************************************************
        '----------------------------------------------------
        'Display the front knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The knee widths use two decimals and no doubling, as for pants.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the back knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the total knee width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the knee group from the hem group.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Hemline widths
        '************************************************************
        '----------------------------------------------------
        'Display the front hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' A gdFHemline of 9.5 at a factor of 1 prints 9.5.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Jumpsuit hems follow the pants rule and are not doubled.
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the back hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '----------------------------------------------------
        'Display the total hemline width
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The total adds the undoubled hems. Hems of 9.5 and 10.5 print a total of 20.
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round(gdFHemline * udtGlobal.dUnits, 1) + Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************
        'Pant Length
        '************************************************************
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' This spacer comes before the inseam group.
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The jumpsuit inseam comes from PantsFinLength, the same setting pants use, so there is
        ' no FinLength-based length row on this page.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The same code rules as pants apply: 1, 3, 5 and values up to 0 print no treatment rows.
        If udtStyle.PantsHemline > 0 Then
            ' This Select is reached only for positive codes. It chooses between printing no
            ' treatment rows and printing both.
            Select Case udtStyle.PantsHemline
                ' Codes 1, 3 and 5 stop here and add no rows.
                Case 1, 3, 5
                Case Else                           'This includes regular hems
                    ' The treatment width is RuffleWidth converted and rounded to one decimal, not
                    ' doubled.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' This total rebuilds the whole-number inseam and adds the rounded treatment
                    ' width. An inseam of 30 and a width of 2 show 32.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' An Integer inseam plus a one-decimal treatment width yields a Double, so the
                    ' total may show a decimal.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select

        End If
    End Sub
End Module
