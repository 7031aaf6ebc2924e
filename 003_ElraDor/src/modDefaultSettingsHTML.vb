Imports System.IO
''' <summary>
''' Builds the HTML page that summarises the default drafting settings. Its only output is the file
''' written at the end of GarmentDefaultSettingsHTML.
''' </summary>
Module modDefaultSettingsHTML
    ''' <summary>
    ''' Shared buffer for the whole page. DefaultsSeamsHTML, PrintArmShapeHTML and
    ''' PrintCrotchShapeHTML append rows to it, so they only add to a complete page when called from
    ''' GarmentDefaultSettingsHTML, between the reset and the file write. The order of those calls
    ''' sets the order of the rows.
    ''' </summary>
    Private sBodyText As String = ""
    ''' <summary>
    ''' Builds the whole defaults summary as one HTML table, two columns of label and value, and
    ''' overwrites PMDefaults.htm with it. Every value comes from the globals udtDefault, udtGlobal,
    ''' udtSetting, udtStyle and udtMeas, so they must be loaded before this runs.
    ''' </summary>
    Friend Sub GarmentDefaultSettingsHTML(iGarmentSettings As Integer)
        ' sFilename is assigned only near the end, from gsSystemPath, just before the StreamWriter
        ' opens it. sGarmentType is filled once from GetGarmentType and then read again when the
        ' sheath length label is built. Neither is passed to the helper methods.
        Dim sFilename As String = "", sGarmentType As String = ""
        Dim sPantLength As String = "", sSleeveLength As String = ""

        ' GetDefaultPantLength and GetDefaultSleeveLength run before the page is built. Any side
        ' effects they have happen first.
        modGarmentLengths.GetDefaultPantLength()
        ' Both calls are made as statements, so any value they return is discarded. They run
        ' before sBodyText is cleared. If either one throws, the buffer still holds the text of
        ' the previous run and no file is written.
        modGarmentLengths.GetDefaultSleeveLength()

        ' Clears the text from any earlier run. Without this, each call would append a second full
        ' HTML document to the previous one before writing the file.
        sBodyText = ""
        ' The garment type text is used twice: in the Garment Type row, and as the prefix of the
        ' sheath length label in Hems/Lengths.
        sGarmentType = modStartUp.GetGarmentType(udtDefault.GarmentType)

        'Printing the Header
        '**********************************************************************************
        sBodyText += "<html>" & vbCrLf
        ' Every fragment ends with vbCrLf, which only puts one tag per line in the saved file.
        ' Browsers ignore those breaks when they lay out the table, so removing them would change
        ' the file's look but not the rendered page.
        sBodyText += "<head>" & vbCrLf
        ' The title joins the names with a non-breaking space, the header below with "_" and the
        ' Chart row with a plain space. Each is a separate literal, so changing one does not
        ' change the others.
        sBodyText += "<title>Default Settings Summary:" & gsFirstName & "&nbsp;" & gsLastName & "</title>" & vbCrLf
        ' When the page is shown in an Internet Explorer based view, this asks for the newest
        ' document mode available instead of an older compatibility mode.
        sBodyText += "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        ' The declared charset matches the default UTF-8 output of StreamWriter, so names and
        ' notes with non-ASCII characters display correctly.
        sBodyText += "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The relative href is resolved against the page's own folder, so summary.css must sit
        ' beside PMDefaults.htm. The textHeader, textLabel, textData, textTabs and textNotes
        ' classes used below come from it.
        sBodyText += "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        ' The head closes here. Nothing later adds to it, so any further meta or link tags have to
        ' be inserted above this point, or they end up inside the body.
        sBodyText += "</head>" & vbCrLf
        sBodyText += "<body>" & vbCrLf
        ' This single table holds every row on the page, including the rows the three helper
        ' methods append. It stays open until the closing tags at the end of the method, so the
        ' helpers must add only tr elements, never a table of their own.
        sBodyText += "<table>" & vbCrLf
        '**********************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' The colspan of 2 makes the header cell as wide as the label and value columns together.
        ' Every divider row and section title row uses the same two-column span, so they run
        ' across the full table width.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' The header joins first and last name with an underscore. The Chart row below shows the
        ' same names with a space.
        sBodyText = sBodyText & "<div class=""textHeader"">Defaults Summary: " & gsFirstName & "_" & gsLastName & "</div>" & vbCrLf 'Patternmaking System Summary
        ' gsBlueDividerSM is an HTML fragment inserted verbatim. Each use sits in a full-width
        ' cell that spans both columns.
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf 'Blue divider image
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '**********************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' Each data row has one shape: a row, a left cell holding a textLabel div and a right cell
        ' holding a textData div. Keeping every setting in this shape keeps labels and values
        ' aligned in two columns, so copy an existing block when adding a row.
        sBodyText += "<td>" & vbCrLf
        ' Chart takes its value from gsFirstName and gsLastName alone. No settings record is read
        ' for this row, so it shows the same names whatever defaults are loaded.
        sBodyText += "<div class=""textLabel"">Chart:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Chart value is the person's full name, taken from the same globals as the title and
        ' header.
        sBodyText = sBodyText & "<div class=""textData"">" & gsFirstName & " " & gsLastName & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The garment type text is concatenated into the markup without any encoding. Any HTML
        ' characters it contains reach the browser as tags or entities, the same as every other
        ' string value on the page.
        sBodyText = sBodyText & "<div class=""textData"">" & sGarmentType & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' This divider closes the identity block of Chart and Garment Type. The General title
        ' follows at once, and then the rows appended by DefaultsSeamsHTML.
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' Section titles sit in a two-column cell with the textTabs class. Sleeves, Pockets,
        ' Darts, Pants/Skirts, Hems/Lengths and Overlay Settings are written the same way further
        ' down, each right after a divider row.
        sBodyText += "<div class=""textTabs"" colspan=""2"">General</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Print Seam Section
        DefaultsSeamsHTML(udtDefault.GarmentType)

        'Print the Fitting Allowances Header
        '*****************************************************************************************

        sBodyText += "<tr>" & vbCrLf
        ' Ease rows use the same scale-and-round pattern as the rest of the page. Concatenating a
        ' Double with & formats it in the current culture, so the decimal separator follows the
        ' Windows regional settings.
        sBodyText += "<td>" & vbCrLf
        ' The fitting allowance rows follow the seam rows from DefaultsSeamsHTML with no divider
        ' or spacer between them. On the page they read as part of the General section, under the
        ' same title.
        sBodyText += "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Every measured value is multiplied by udtGlobal.dUnits and rounded to
        ' udtGlobal.RoundUnits decimals. For example, 2 × 2.54 = 5.08, which prints 5.1 at one
        ' decimal. Math.Round rounds ties to even, so 2.25 becomes 2.2. RoundUnits must be between
        ' 0 and 15, or Math.Round throws.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Math.Round returns a Double, and a whole result prints without a decimal point. So a
        ' stored 2 with dUnits 1 shows as 2, not 2.0. Values are not padded to RoundUnits digits,
        ' so the column can mix 2 and 2.54.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The scaling is for display only. udtDefault.HipEase keeps its stored value, so printing
        ' the page does not convert the record, and running it twice gives the same numbers.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' For example, CrotchEase 0.5 with dUnits 2.54 and RoundUnits 2 gives 1.27, which prints
        ' as 1.27. With RoundUnits 0 the same value prints as 1.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        If udtDefault.ZeroEase = True Then
            ' Written only when ZeroEase is True. There is no "No" row, so a missing line means
            ' zero ease is off.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Zero Ease:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Yes is a fixed literal, and the ZeroEase value itself is never concatenated. Any
            ' text change for this row has to be made here.
            sBodyText += "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' An empty single-cell row adds a blank line between groups within a section. It carries
        ' no data, and the layout relies only on its height.
        sBodyText += "<td>" 'LABEL
        ' The non-breaking space gives the cell content, so browsers draw it at the height of one
        ' text line instead of collapsing it to nothing. The same spacer markup repeats between
        ' the later groups.
        sBodyText += "&nbsp;" 'LABEL
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'NECKLINE
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The neckline settings start here, still inside the General section, right after the
        ' spacer that follows the ease rows.
        sBodyText += "<div class=""textLabel"">Front Neck Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' FNeckDepth and BNeckDepth are printed independently. Nothing here compares or combines
        ' them, so each shows its own stored value after scaling, and a stored 0 prints 0.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Neck Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Neck Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Neck Width and Neck Point read separate fields, and each is converted on its own. For
        ' example, NeckWidth 3 with dUnits 1 and RoundUnits 1 prints 3.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Neck Point:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Collar Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Collar Width is the last row of the neckline group. The spacer row that follows
        ' separates it from the Armhole Depth row.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A spacer row between the neckline group and the armhole row. The trailing comments only
        ' mark the row and the label cell.
        sBodyText += "<tr>" & vbCrLf 'ROW
        sBodyText += "<td>" 'LABEL
        sBodyText += "&nbsp;" 'LABEL
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Armhole Depth label shows the ArmDrop field. Keep the label and field paired this
        ' way if either is renamed.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ArmDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Shoulder Height and Shoulder Point form their own small group, with spacer rows before
        ' and after it.
        sBodyText += "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' For example, ShoulderPoint 1 with dUnits 2.54 and RoundUnits 2 prints 2.54. With
        ' RoundUnits 1 the same value prints 2.5.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Side Arm Point:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Side Arm Point, Side Waist Point and Side Hip Point are three consecutive rows with the
        ' shared dUnits and RoundUnits conversion. No spacer separates them from the Waist Fit row
        ' that follows.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Side Waist Point:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Side Hip Point:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        'Waist Fit Option (Fitted, Semi-Fitted, Unfitted)
        '*************************************************************************************************************
        Dim sWaist As String = ""
        ' iWaistFit is a local copy used only for the comparisons below, so the record field is
        ' read once and is never written back.
        Dim iWaistFit As Integer = 0

        ' Values 1 to 3 name the waist fit. Any other value leaves sWaist empty, and the Waist Fit
        ' row shows a blank value.
        iWaistFit = udtDefault.WaistFit

        ' Each branch tests a distinct value, so at most one name is chosen. For example, WaistFit
        ' 2 sets sWaist to Semi-Fitted, while WaistFit 0 leaves it as the empty string it was
        ' declared with.
        If iWaistFit = 1 Then
            sWaist = "Fitted"
        ElseIf iWaistFit = 2 Then
            sWaist = "Semi-Fitted"
        ElseIf iWaistFit = 3 Then
            sWaist = "Unfitted"
        End If

        '*************************************************************************************************************

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waist Fit</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Unlike the Select Case blocks in Hems/Lengths, the waist fit name goes into a local
        ' variable. Printing it does not modify udtDefault.
        sBodyText += "<div class=""textData"">" & sWaist & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*****************************************************************************************
        '*****************************************************************************************
        'PRINT THE SLEEVE SECTION
        '*****************************************************************************************
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' This divider ends the General section. Everything from the seam rows down to Waist Fit
        ' falls under the General title.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' Each section ends with a blue divider row, then a textTabs row naming the next section.
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' The Sleeves section lists the sleeve measurements, then a spacer, then the arm shape
        ' rows appended by PrintArmShapeHTML before the next divider.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Sleeves</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Hem Allowance:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Sleeve Hem Allowance label shows SleeveHemWidth, which is scaled and rounded like
        ' the body measurements.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Elbow Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Elbow Depth reads SleeveElbowDepth. The Elbow Sleeve Length row in Hems/Lengths reads
        ' SleeveElbowLen, a different field, so editing one row does not move the other.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Elbow Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' SleeveElbowCir is a circumference but goes through the same linear dUnits scaling as the
        ' lengths. A stored 10 with dUnits 2.54 prints 25.4 at one decimal.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Cap Height:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Cuff width and cuff length are the last sleeve measurements. The spacer after them is
        ' the final row written before PrintArmShapeHTML runs.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' This spacer is followed directly by the arm shape rows. Those rows have no title of
        ' their own, so on the page they sit under Sleeves.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        '********************PRINT ARM SHAPE*********************************************************************************
        PrintArmShapeHTML()

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' The arm shape rows from PrintArmShapeHTML have just been appended to the Sleeves
        ' section. This divider closes that section.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' The Pockets section holds exactly three measurement rows and no spacer rows. It ends at
        ' the next divider.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Pockets</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pocket Opening:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' PktOpen and PktDepth use the same dUnits factor as every other length on the page. So a
        ' change to dUnits shifts the pocket values in step with the body values.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pocket Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pocket Bag:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Pocket Bag row shows BagDepth, scaled like the other pocket measurements.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        ' This divider closes Pockets, and the Darts title follows at once.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Darts</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The four dart lengths come in the order upper front, lower front, upper back, lower
        ' back. Each reads its own udtDefault field and is converted separately.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer between the dart lengths and the group of dart override and dart point rows.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' DartOverride is scaled by dUnits and rounded like a length, so it is treated as a
        ' measurement and not as a flag or count.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Dart Point Vertical:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Dart Point Vertical is taken from ShldBust. The label and the field name differ, so
        ' match on the field when editing.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShldBust * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Dart Point Horizontal:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Dart Point Horizontal is taken from BustApex. As with the vertical row, the label does
        ' not repeat the field name.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BustApex * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer before the three dart position rows.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Torso Dart Position:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Back torso, front and back dart positions are each converted like lengths. In this
        ' method none of them is tied to the dart counts listed after the next spacer.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Dart Position:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Dart Position:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer before the four dart count rows, the only unscaled numeric rows in this method
        ' apart from the click counts.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Num Front Torso Darts:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Dart counts are printed as stored, without dUnits scaling or rounding, because they are
        ' counts and not lengths.
        sBodyText += "<div class=""textData"">" & udtDefault.NumFTorsoDarts
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Num Back Torso Darts:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' As with the front torso count, the number is concatenated straight after the opening
        ' div. So a count of 2 appears as 2 whatever dUnits is.
        sBodyText += "<div class=""textData"">" & udtDefault.NumBTorsoDarts
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Num Skirt/Pant Front Darts:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The skirt and pant waist dart counts share the unscaled handling of the torso counts and
        ' follow them in the same front-then-back order.
        sBodyText += "<div class=""textData"">" & udtDefault.NumFWaistDarts
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Num Skirt/Pant Back Darts:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtDefault.NumBWaistDarts
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*****************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' This divider closes the Darts section, and the Pants/Skirts title comes next.
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '********************************************************************************************************
        '********************************************************************************************************
        ' PANTS SECTION
        '********************************************************************************************************
        '********************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' Pants/Skirts lists the movement, drop and crotch extension values, then waist and hip
        ' values, then waistline width, knee and flare values, then extensions and cut options,
        ' with spacer rows between these groups.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Pants/Skirts</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Sideseam and hemline movement are scaled and rounded like lengths, so a stored 0.5 with
        ' dUnits 2.54 and one decimal prints 1.3.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hemline Movement:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hemline Movement reads PantHemMove. With dUnits 1 the value prints as stored, rounded to
        ' RoundUnits decimals.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Center Front Drop:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The three drop rows read CfDrop, CbDrop and SsDrop, each converted on its own. The page
        ' shows no total or difference of them.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Center Back Drop:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sideseam Drop:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Front and back crotch extensions are separate fields. Each is converted independently,
        ' and neither value feeds the other here.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waist Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Waist Circumference label shows LowWaist. Keep this pairing when renaming either
        ' one.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hip Shape:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' HipShape goes through the same dUnits scaling as the depth rows around it.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hip Depth closes the waist and hip group. The spacer after it starts the group of
        ' waistline width, knee and flare rows.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waistline Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Waistline Width label shows WaistbandWidth.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' KneeDepth and KneeWidth here are the pant settings. Overlay Settings prints
        ' ShellKneeDepth and ShellKneeWidth under the same labels, so match on the field when
        ' editing.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.KneeWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pants Flare:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Pants Flare reads PantFlare. The "Flare" row below reads a different field, HemFlare, so
        ' the two are independent settings.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Flare:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' HemFlare is shown under the plain "Flare" label, separate from PantFlare above.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Flare Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' FlareDepth is printed after the two flare amounts and uses the same dUnits and
        ' RoundUnits conversion.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Center Front Extension:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Center front and center back extensions are separate fields, each scaled and rounded on
        ' its own. No spacer separates them from the cut rows that follow.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Center Back Extension:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        If udtStyle.WildCut Then
            ' This row depends on udtStyle, not udtDefault, so whether it appears follows the
            ' current style's WildCut flag. When the flag is False no Back Crotch row is written
            ' at all, and there is no No value.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "Wild Cut" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
        '*******************************************************************************************************************
        Dim sCrotchCut As String = ""
        ' iPantCrotchCut is a local copy of PantCrotchCut, used only for the If chain below. The
        ' record field is not changed.
        Dim iPantCrotchCut As Integer = 0

        ' Values 1 to 4 name the crotch cut. Any other value leaves sCrotchCut empty, and the
        ' Crotch Cut row still prints with a blank value.
        iPantCrotchCut = udtDefault.PantCrotchCut
        ' The chain tests 1 to 4 in order, and the values are distinct. For example, PantCrotchCut
        ' 3 gives Jeans Cut, and 0 leaves the value empty.
        If iPantCrotchCut = 1 Then
            sCrotchCut = "Slack Cut"
        ElseIf iPantCrotchCut = 2 Then
            sCrotchCut = "Trouser Cut"
        ElseIf iPantCrotchCut = 3 Then
            sCrotchCut = "Jeans Cut"
        ElseIf iPantCrotchCut = 4 Then
            sCrotchCut = "Culotte Cut"
        End If
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Crotch Cut:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' An unmatched PantCrotchCut still produces this row with an empty value, so the row count
        ' stays the same.
        sBodyText += "<div class=""textData"">" & sCrotchCut & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Crotch shaping rows are appended here so they sit after Crotch Cut and before the
        ' divider that closes the Pants/Skirts section.
        PrintCrotchShapeHTML()

        ' This divider closes Pants/Skirts after the crotch shaping rows appended by
        ' PrintCrotchShapeHTML.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '********************************************************************************************************
        '********************************************************************************************************
        ' HEMS/LENGTHS
        '********************************************************************************************************
        '********************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' Hems/Lengths has four groups: sleeve, skirt, sheath and pant. Each starts with a named
        ' option row, shows the current values, then a spacer, then a list of preset lengths.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Hems/Lengths</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        Select Case udtDefault.SleeveLengthOption
            ' The name is written back into udtDefault.SleeveLengthName, so building the summary
            ' also changes the defaults record. An option outside 1 to 4 matches no case, and
            ' whatever name the field already held is printed unchanged.
            Case 1
                ' Each case overwrites the stored name with a fixed English string. The text is
                ' not looked up from any table, so renaming an option means editing the literal
                ' here.
                udtDefault.SleeveLengthName = "Short"
            Case 2
                udtDefault.SleeveLengthName = "Elbow"
            Case 3
                udtDefault.SleeveLengthName = "Three Qtr"
            Case 4
                ' Wrist is the highest case. SleeveLengthOption 5 or 0 matches no case and leaves
                ' SleeveLengthName as it was.
                udtDefault.SleeveLengthName = "Wrist"
        End Select

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' This shows whatever SleeveLengthName holds after the Select Case, which may be a name
        ' left from earlier when the option matched no case.
        sBodyText += "<div class=""textData"">" & udtDefault.SleeveLengthName & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The underarm length and hem circumference are the current default values. The rows that
        ' follow list the preset value for each length option.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveUnderarmLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' SleeveHemCir is the current hem circumference. It is listed after the underarm length,
        ' with the same conversion.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer between the current sleeve values and the list of sleeve presets.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Short Sleeve Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Each sleeve preset prints a length and a hem circumference. All are scaled by dUnits and
        ' rounded to RoundUnits decimals.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveShortLen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Short Sleeve Hem Circ:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Each hem circumference row follows its length row, so the presets read as pairs in the
        ' order Short, Elbow, Three Qtr and Wrist.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveShortHem * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Elbow Sleeve Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' SleeveElbowLen is the elbow preset length, a different field from the SleeveElbowDepth
        ' shown in the Sleeves section.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveElbowLen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Elbow Sleeve Hem Circ:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveElbowHem * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Three Qtr Sleeve Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Three Qtr Sleeve Hem Circ:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Wrist Sleeve Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Wrist Sleeve Hem Circ:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SleeveWristHem * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer between the sleeve presets and the skirt group.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        Select Case udtDefault.SkirtLenOption
            ' Options 1 to 5 map to Mini through Floor and are stored back into
            ' udtDefault.SkirtLengthName. Any other value keeps the stored name as it was.
            Case 1
                ' SkirtLenOption 1 stores Mini. The name is written even when the field already
                ' holds it, so each run resets the field to the fixed text.
                udtDefault.SkirtLengthName = "Mini"
            Case 2
                udtDefault.SkirtLengthName = "Knee"
            Case 3
                udtDefault.SkirtLengthName = "Midi"
            Case 4
                udtDefault.SkirtLengthName = "Maxi"
            Case 5
                ' Floor is the last case. SkirtLenOption 6 or 0 matches nothing and leaves
                ' SkirtLengthName as it was.
                udtDefault.SkirtLengthName = "Floor"
        End Select

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' This shows SkirtLengthName after the Select Case above has possibly updated it.
        sBodyText += "<div class=""textData"">" & udtDefault.SkirtLengthName & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Skirt Hem Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' CInt rounds to a whole number with ties to even, so 30.5 prints 30 and 31.5 prints 32,
        ' whatever RoundUnits says. A value outside the Integer range raises OverflowException and
        ' stops the page before it is written.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.FinLength * udtGlobal.dUnits)
        ' The closing div is appended as a separate statement. The text produced is the same as
        ' one concatenation.
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Mini Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Skirt lengths keep RoundUnits decimals through Math.Round, unlike the Skirt Hem Length
        ' row above, which uses CInt and drops the fraction. So the same scaled 30.25 shows as 30
        ' in one row and 30.3 here when RoundUnits is 1.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SkirtMiniLen * udtGlobal.dUnits, udtGlobal.RoundUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Knee, midi, maxi and floor skirt lengths follow the mini row with the same Math.Round
        ' conversion and the same separate closing div.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SkirtKneeLen * udtGlobal.dUnits, udtGlobal.RoundUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Midi Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SkirtMidiLen * udtGlobal.dUnits, udtGlobal.RoundUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Maxi Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SkirtMaxiLen * udtGlobal.dUnits, udtGlobal.RoundUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Floor Skirt Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.SkirtFloorLen * udtGlobal.dUnits, udtGlobal.RoundUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' This spacer also puts a line break inside the cell text. Beside the non-breaking space,
        ' that has no visible effect.
        sBodyText += "&nbsp;" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        Select Case udtDefault.SheathLenOption
            ' Sheath options run 1 to 6, one more than the skirt list, because "Short" comes
            ' first. The name is stored in udtDefault.SheathLengthName, and an unmatched option
            ' keeps the previous name.
            Case 1
                ' For example, SheathLenOption 3 stores Knee while SkirtLenOption 3 stores Midi.
                ' The option numbers of the two lists are not interchangeable.
                udtDefault.SheathLengthName = "Short"
            Case 2
                udtDefault.SheathLengthName = "Mini"
            Case 3
                udtDefault.SheathLengthName = "Knee"
            Case 4
                udtDefault.SheathLengthName = "Midi"
            Case 5
                udtDefault.SheathLengthName = "Maxi"
            Case 6
                ' Option 6 is the last case. SheathLenOption 7 or 0 leaves SheathLengthName
                ' unchanged.
                udtDefault.SheathLengthName = "Floor"
        End Select
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The label text comes from the garment type, so it reads "<type> Length:" and not a fixed
        ' word.
        sBodyText += "<div class=""textLabel"">" & sGarmentType & " Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The value is whatever name the Select Case above left in SheathLengthName.
        sBodyText += "<div class=""textData"">" & udtDefault.SheathLengthName & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Cb/Finished Hem Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' udtMeas.Cb is added before scaling, so the figure is a total rather than the stored
        ' setting. For example, SheathFinLength 20 plus Cb 16 with dUnits 1 prints 36. The sum is
        ' then rounded to a whole number by CInt.
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathFinLength + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A spacer between the current sheath values and the sheath presets.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        '*******************************************************************************************************************

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Short Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Each sheath length gets the same udtMeas.Cb added before scaling and whole-number
        ' rounding. A change to Cb shifts all six rows by the same scaled amount.
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathShortLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Mini Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The mini through floor sheath rows repeat the Cb addition. For example, SheathMiniLen 18
        ' with Cb 16 and dUnits 1 prints 34.
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathMiniLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathKneeLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Midi Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathMidiLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Maxi Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathMaxiLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Floor Sheath Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' With dUnits 2.54, SheathFloorLen 40 plus Cb 16 gives 56 × 2.54 = 142.24, which CInt
        ' prints as 142.
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.SheathFloorLen + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        ''''''''PANT SECTION ''''''''''''''''''
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' A spacer that separates the sheath presets from the pant group.
        sBodyText += "&nbsp;" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        Select Case udtDefault.PantLengthOption
            ' Pant options 1 to 5 map to Shorts through Pant and are stored back into
            ' udtDefault.PantLengthName. An option with no matching case leaves the stored name
            ' unchanged.
            Case 1
                ' PantLengthOption 1 stores Shorts. Like the other Select Case blocks, this writes
                ' to udtDefault, so PantLengthName changes as a side effect of building the page.
                udtDefault.PantLengthName = "Shorts"
            Case 2
                udtDefault.PantLengthName = "Bermuda"
            Case 3
                udtDefault.PantLengthName = "Knee"
            Case 4
                udtDefault.PantLengthName = "Capri"
            Case 5
                ' Option 5 stores Pant and is the last case. Other values keep the stored name.
                udtDefault.PantLengthName = "Pant"
        End Select
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pant Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' This is printed after the Select Case, so it shows either the updated name or the
        ' earlier one when no case matched.
        sBodyText += "<div class=""textData"">" & udtDefault.PantLengthName & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Pant inseam and hem values use CInt, so they print as whole numbers with ties rounded to
        ' even, unlike the RoundUnits rows.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantsFinLength * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pant Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' For example, PantHemCir 8 with dUnits 2.54 gives 20.32, which CInt prints as 20.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantHemCir * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' A spacer between the current pant values and the pant presets.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Shorts Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Each pant preset prints a whole-number inseam length and hem circumference, both scaled
        ' by dUnits before CInt rounds them.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantShortsLen * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Shorts Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Shorts hem circumference pairs with the Shorts inseam row above. The same
        ' length-then-hem pairing repeats for Bermuda, Knee, Capri and Ankle.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantShortsHem * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Bermuda Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' For example, PantBermudaLen 9.4 with dUnits 1 prints 9, because CInt rounds to the
        ' nearest whole number.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantBermudaLen * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Bermuda Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The knee inseam reads PantKneeLen, which is separate from the KneeDepth and KneeWidth
        ' fields shown in Pants/Skirts.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantKneeLen * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantKneeHem * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Capri Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantCapriLen * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Capri Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantCapriHem * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Ankle Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The last preset pair is labelled Ankle and reads PantAnkleLen and PantAnkleHem.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Ankle Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        ' This divider closes Hems/Lengths, and the Overlay Settings title follows.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += gsBlueDividerSM & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' Overlay Settings reads the Shell fields of udtDefault. These are separate from the
        ' sleeve, knee and pant values printed earlier under the same labels.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Overlay Settings</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Cb/Hem Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The overlay hem length also adds udtMeas.Cb before scaling, like the sheath rows, and
        ' prints as a whole number.
        sBodyText += "<div class=""textData"">" & CInt((udtDefault.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Overlay sleeve and knee values keep RoundUnits decimals, while overlay hem and pant rows
        ' print whole numbers through CInt.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShellSleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' ShellSleeveHemCir keeps RoundUnits decimals, unlike the overlay pant hem circumference
        ' further down in this section.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShellSleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' ShellKneeDepth and ShellKneeWidth use the Knee Depth and Knee Width labels also used in
        ' Pants/Skirts. The section title is the only thing that tells them apart on the page.
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShellKneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & Math.Round(udtDefault.ShellKneeWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pant Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The overlay pant length and hem circumference are rounded to whole numbers by CInt, so
        ' an out-of-range value throws OverflowException before the file is written.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.ShellPantLength * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Pant Hem Circumference:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' For example, ShellPantHemCir 7.5 with dUnits 1 prints 8, because CInt rounds the tie to
        ' the even number.
        sBodyText += "<div class=""textData"">" & CInt(udtDefault.ShellPantHemCir * udtGlobal.dUnits)
        sBodyText += "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' Two spacer rows in a row leave a double gap before the optional notes.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "&nbsp;" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        '*******************************************************************************************************************
        '*******************************************************************************************************************
        If udtDefault.FitNotes <> "" Then
            ' Under VB string comparison, Nothing equals "", so both an empty and an unset
            ' FitNotes skip the Notes block.
            sBodyText += "<tr align=""left"">"
            ' The notes cell spans both columns and carries the textNotes class on the td itself.
            ' The row is aligned left.
            sBodyText += "<td class=""textNotes"" colspan=""2"">"
            ' A blank div adds space above the green divider.
            sBodyText += "<div>&nbsp;</div>" & vbCrLf
            ' The notes block uses the green divider, where section breaks use the blue one, which
            ' sets it apart from the settings rows.
            sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
            ' The label is indented with one non-breaking space, and the notes text below it is
            ' indented with two.
            sBodyText += "<div class=""textLabel"">&nbsp;Notes:</div>" & vbCrLf
            sBodyText += "<br />"
            ' The notes text is inserted as-is. Line breaks in it are not turned into <br />, so
            ' they display as spaces.
            sBodyText = sBodyText & "&nbsp;&nbsp;" & udtDefault.FitNotes & "<br />"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
        '*******************************************************************************************************************
        sBodyText += "<tr>" & vbCrLf
        ' This final spacer follows the notes when they are present, and otherwise follows the
        ' overlay rows.
        sBodyText += "<td>" & vbCrLf
        sBodyText += "&nbsp;" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        ' The table, body and html close only after the optional Notes block, so every row must be
        ' appended before this point.
        sBodyText += "</table>"
        sBodyText += "</body>"
        ' The closing tags are appended without line breaks, so they end the last line of the
        ' file. WriteLine then adds one more line break after them.
        sBodyText += "</html>"
        '*******************************************************************************************************************

        sFilename = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
        '*******************************************************************************************************************

        Using sw As New IO.StreamWriter(sFilename, False)
            ' The StreamWriter is opened with append False, so each run replaces the previous
            ' PMDefaults.htm. It writes UTF-8 by default, which matches the charset meta tag. The
            ' Contents\HTML folder must already exist, or the constructor throws and nothing is
            ' written. Using closes the file even if the write fails.
            sw.WriteLine(sBodyText)
        End Using

        '**************************************************************************************************************************

    End Sub
    '********************************************************************************************************************
    '********************************************************************************************************************
    Friend Sub DefaultsSeamsHTML(iGarmentType As Integer)

        ' Adds the seam rows for the given garment type. iGarmentType receives
        ' udtDefault.GarmentType from the caller.
        Dim sSeamUnits As String = ""

        ' GetSeamsByUnits returns text that is already formatted, so it is inserted as-is and not
        ' scaled by dUnits here.
        sSeamUnits = GetSeamsByUnits()

        ' 11/14/2010 Changes to be garment specific

        Select Case iGarmentType
            ' Garment type 1 shows only the seam allowance. Every other type, including unexpected
            ' values, also gets the hem allowance and facing width rows.
            Case gtSloper
                '*******************************************************************************************************************
                sBodyText += "<tr>" & vbCrLf
                ' This row and the first row of Case Else produce identical Seam Allowance markup.
                ' A change to the seam row format has to be made in both places.
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' sSeamUnits was fetched once before the Select Case, so both branches print the
                ' same text.
                sBodyText += "<div class=""textData"">" & sSeamUnits & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*******************************************************************************************************************

            Case Else
                '*******************************************************************************************************************
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & sSeamUnits & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*******************************************************************************************************************
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hem Allowance and Facing Width exist only in the Case Else branch. For gtSloper
                ' this method appends one row; for any other type it appends three.
                sBodyText += "<div class=""textLabel"">Hem Allowance:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hem and facing widths come from udtSetting, not udtDefault, and always round to
                ' 3 decimals instead of RoundUnits. With dUnits 2.54, a width of 1.5 prints 3.81.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*******************************************************************************************************************
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Facing Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Same fixed 3-decimal rounding as the hem width, so these two rows can show more
                ' digits than the rest of the page.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select
    End Sub
    '********************************************************************************************************************
    '********************************************************************************************************************
    Friend Sub PrintArmShapeHTML()

        '******************************************************************************************************************
        '******************************************************************************************************************

        If udtDefault.FChestLevel <> Nothing Then
            ' For a numeric field, comparing with Nothing compares with zero. So a zero
            ' FChestLevel never reaches this test; it takes the Else branch and prints the
            ' combined "Up/Down" label with a literal "0 clicks". Only nonzero values get a
            ' direction.
            If udtDefault.FChestLevel > 0 Then
                ' Positive levels print under the Up label. The number goes out as stored with the
                ' word clicks appended, so 3 prints "3 clicks" with no dUnits scaling. Each of the
                ' four fields in this method yields exactly one row.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Arm Up:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.FChestLevel & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                ' Negative levels land here and print with their sign, so a stored -3 shows as
                ' "Front Arm Down: -3 clicks". The label gives the direction and the number keeps
                ' its minus.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Arm Down:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The Down row prints the same field as the Up row. Only the label text differs,
                ' chosen by the sign test.
                sBodyText += "<div class=""textData"">" & udtDefault.FChestLevel & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            ' Zero is written as fixed text rather than from the field. Changes to how a nonzero
            ' value is formatted do not affect this row.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Arm Up/Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If

        ' As with FChestLevel, a zero width compares equal to Nothing. So it skips the sign test
        ' and prints the combined Left/Right row.
        If udtDefault.FChestWidth <> Nothing Then
            ' For the front, a positive width reads "Left" and a negative one "Right". The back
            ' width below uses the opposite pairing, so change both together if the sign
            ' convention changes.
            If udtDefault.FChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Arm Left:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.FChestWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Arm Right:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' For example, FChestWidth -2 prints "Front Arm Right: -2 clicks".
                sBodyText += "<div class=""textData"">" & udtDefault.FChestWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Arm Left/Right:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Zero is fixed text here as well, so this row always reads "0 clicks".
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If
        '********************************************************************************************************
        If udtDefault.BChestLevel <> Nothing Then
            ' Same three-way split as the front level: positive is Up, negative is Down with its
            ' sign, and zero falls to the combined Up/Down row.
            If udtDefault.BChestLevel > 0 Then
                ' The back arm level follows the front pattern. For example, BChestLevel 1 prints
                ' "Back Arm Up: 1 clicks", and the word clicks is never made singular.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Arm Up:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BChestLevel & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Arm Down:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BChestLevel & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' A zero back level prints this combined Up/Down row with fixed text.
            sBodyText += "<div class=""textLabel"">Back Arm Up/Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If

        If udtDefault.BChestWidth <> Nothing Then
            ' Mirror of the front: a positive BChestWidth reads "Right" here, while a positive
            ' FChestWidth reads "Left". For example, BChestWidth 2 prints "Back Arm Right: 2
            ' clicks".
            If udtDefault.BChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Arm Right:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BChestWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Arm Left:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' For example, BChestWidth -1 prints "Back Arm Left: -1 clicks".
                sBodyText += "<div class=""textData"">" & udtDefault.BChestWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Arm Left/Right:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' A zero back width writes this fixed row. It is the last row this method appends.
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If
    End Sub
    '********************************************************************************************************************
    '********************************************************************************************************************
    Friend Sub PrintCrotchShapeHTML()

        '****************************************************************************************************************
        'Crotch Shaping
        If udtDefault.FCrotchHeight <> Nothing Then
            ' Crotch shaping follows the arm-shape rules. Zero falls to the combined label, a
            ' positive value reads Up and a negative one reads Down with its minus sign. The
            ' values print as raw click counts, with no unit scaling.
            If udtDefault.FCrotchHeight > 0 Then
                ' For example, FCrotchHeight 2 prints "Front Crotch Up: 2 clicks". Each of the
                ' four crotch fields yields exactly one row, so this method always appends four
                ' rows.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Crotch Up:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.FCrotchHeight & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Crotch Down:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.FCrotchHeight & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Up/Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If

        ' A zero FCrotchWidth compares equal to Nothing and goes to the combined Left/Right row.
        If udtDefault.FCrotchWidth <> Nothing Then
            ' A positive front crotch width is labelled Left, a negative one Right. The back
            ' crotch width below uses the reverse pairing, matching the arm widths.
            If udtDefault.FCrotchWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Crotch Left:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.FCrotchWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Crotch Right:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' For example, FCrotchWidth -1 prints "Front Crotch Right: -1 clicks".
                sBodyText += "<div class=""textData"">" & udtDefault.FCrotchWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Front Crotch Left/Right:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The zero case writes fixed text, like every combined row in this method.
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If
        '****************************************************************************************************************
        ' BACK CROTCH
        If udtDefault.BCrotchHeight <> Nothing Then
            ' Same sign handling as the front crotch height. For example, BCrotchHeight -1 prints
            ' "Back Crotch Down: -1 clicks".
            If udtDefault.BCrotchHeight > 0 Then
                ' A positive BCrotchHeight prints under the Up label with its value and the word
                ' clicks.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Crotch Up:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BCrotchHeight & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Crotch Down:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BCrotchHeight & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Back Crotch Up/Down:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '*****************************************************************************************
        End If

        ' A zero BCrotchWidth compares equal to Nothing and prints the combined Left/Right row,
        ' which is the last row this method adds.
        If udtDefault.BCrotchWidth <> Nothing Then
            ' A positive BCrotchWidth reads "Right" and a negative one "Left", the reverse of the
            ' front. Keep this pairing in step with FCrotchWidth.
            If udtDefault.BCrotchWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Crotch Right:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' For example, BCrotchWidth 2 prints "Back Crotch Right: 2 clicks".
                sBodyText += "<div class=""textData"">" & udtDefault.BCrotchWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Crotch Left:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtDefault.BCrotchWidth & " clicks</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
                '*****************************************************************************************
            End If
        Else
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The zero case writes this combined label with a fixed "0 clicks" value.
            sBodyText += "<div class=""textLabel"">Back Crotch Left/Right </div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & "0 clicks</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            '****************************************************************************************************************
        End If
        '****************************************************************************************************************
    End Sub

End Module
