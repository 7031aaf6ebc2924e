Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the Style and Settings rows for a fitting garment to sBodyText and returns nothing.
    ''' It writes no table or body tags, so it must run inside an open table with two columns. The
    ''' rows it adds depend on udtStyleText.UStyle. A style other than the three fitting names
    ''' matched below gets only the divider, the Style heading, the garment type and the style name,
    ''' with no Settings heading at all.
    ''' </summary>
    Friend Sub SloperDesignSettingsHTML()
        ' The line breaks after each tag only lay out the generated source; the browser ignores
        ' whitespace between table tags.
        sBodyText += "<tr>" & vbCrLf
        ' Every row here is built the same way: open tr, open td, write the content, then close td
        ' and tr in reverse order. A dropped or swapped close tag would push every later row into
        ' the wrong cell, because all rows go into the same buffer.
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' gsBlueDividerSM is inserted as raw markup inside a cell spanning both columns, so it
        ' must already be valid HTML.
        sBodyText += gsBlueDividerSM & vbCrLf
        ' Closing the cell and then the row ends the divider row. The Style heading that follows
        ' then starts a row of its own instead of nesting inside the divider's cell.
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The Style heading row works like the divider row above: one cell with colspan 2, so the
        ' heading spans both the label column and the value column instead of filling only the
        ' left one.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' The Settings headings further down use the same textTabs class, so restyling that class
        ' changes both headings at once.
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The Garment Type row is written for every style, including a style that matches no Case
        ' below. Its value is fixed text and is not read from udtStyleText.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Each labelled row puts the label in the first cell and the value in the second. Every
        ' row keeping that order is what lines the values up in one column.
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">Fitting Garment</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The Style row is the last row common to all styles. Everything written after it depends
        ' on which Case, if any, matches.
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The style text goes into the page as is, with no HTML encoding, so a value containing
        ' "<" or "&" would be read as markup. The same holds for every udtStyleText field written
        ' below.
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Branches on the exact style string, so a renamed or added style needs its own Case here.
        ' Otherwise it falls through silently and its settings rows are never shown.
        Select Case udtStyleText.UStyle
            ' Select Case compares strings under the module's Option Compare setting. Under the
            ' default Binary compare, a style stored as "fitting top" or with a trailing space
            ' matches no Case, and only the common rows above are written.
            Case "Fitting Top"
                ' The top branch writes its rows in this order: Closure, Front Dart, the optional
                ' arm shape, Stretch Type, then the divider, the Settings heading, seams and ease,
                ' and the numeric groups split by spacer rows.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Fixed text: the top's closure is always printed as Back Zipper, and no setting
                ' is read for it here.
                sBodyText += "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Dart:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' If FDarts is Nothing, the & operator treats it as an empty string. The row is
                ' still written, with a blank value cell, and the method does not fail.
                sBodyText += "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The arm shape rows appear only when at least one of the four chest values is
                ' nonzero. When all four are zero, the section is left out entirely rather than
                ' printed as zeros.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or
                        udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    ' This call runs before the divider, so its rows land in the Style section,
                    ' not under Settings.
                    Call GetArmShapeHTML()
                End If

                ' Stretch Type comes after the arm shape check, so any rows GetArmShapeHTML adds
                ' sit between Front Dart and Stretch Type.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Each branch writes its own copy of this divider and of the Settings heading
                ' below. Changing their markup means editing all three branches.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf

                sBodyText += gsBlueDividerSM & vbCrLf

                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf
                sBodyText += "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This call must come after the Settings heading. It appends to the same buffer,
                ' so its seam and ease rows appear under that heading only because of this order.
                ' The skirt and pants branches follow the same rule.
                Call SeamsAndEaseHTML(giGarmentType)

                ' Unlike the shape sections, every numeric row is always printed, so a zero
                ' setting shows as 0 rather than being left out.
                sBodyText += "<tr>" & vbCrLf
                ' The row labelled Armhole Depth reads ArmDropSetting. The label and the field
                ' name differ, so trace this value by the field, not by the label.
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Each numeric row multiplies the stored value by udtGlobal.dUnits and then rounds
                ' to udtGlobal.RoundUnits digits. For example, 1.5 with dUnits 2.54 gives 3.81,
                ' which shows as 3.8 with one digit. Math.Round uses banker's rounding by default,
                ' so a value exactly halfway goes to the even digit: 2.5 at zero digits shows 2,
                ' and 3.5 shows 4. A digit count outside the range Math.Round accepts throws, and
                ' the rest of the report is not built. The result is turned into text with the
                ' current culture, so the decimal separator may be a comma.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits,
                                                                    udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Spacer row with a single cell holding a non-breaking space, so the otherwise
                ' empty cell keeps its height and separates the groups of settings.
                sBodyText += "<tr>" & vbCrLf
                ' The spacer's three appends put <td>&nbsp;</td> on one source line, with no line
                ' break inside the cell. The row holds one cell in a two-column table, so its
                ' second column has no cell at all.
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Worked example of the conversion: SideArmPoint 0.4 with dUnits 2.54 gives 1.016.
                ' That shows as 1.02 when RoundUnits is 2, and as 1 when it is 0.
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Side/Waist and Side/Hip follow the same pattern as Side/Arm, each with its own
                ' field. The spacer after Side/Hip ends this side-point group.
                sBodyText += "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The shoulder group reads height, length and point as three separate udtSetting
                ' fields, each converted and rounded the same way. A negative value keeps its
                ' sign: -0.5 with dUnits 2.54 and one digit prints as -1.3.
                sBodyText += "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The neckline group reads four fields: front depth, back depth, width and point.
                ' Front and back depth come from separate fields, so the two rows can show
                ' different values.
                sBodyText += "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Neckline Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Bust Pt Vertical:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' These two rows read from the measurements, not the fit settings, but use the
                ' same unit conversion and rounding.
                sBodyText += "<div class=""textData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Bust Pt Horizontal:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Dart Override goes back to udtSetting after the two measurement rows. It is
                ' scaled by dUnits like every other numeric row, even though it follows the bust
                ' point rows.
                sBodyText += "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip Depth ends the top branch with no trailing spacer or divider, so for a top
                ' the method's output stops on this row.
                sBodyText += "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' Skirt and pants share the Waist Fit, Stretch Type, waist drop, circumference and Hip
            ' Depth rows, and the top branch also prints Hip Depth. A change to one of these rows
            ' needs making in each branch that repeats it.
            Case "Fitting Skirt"
                ' The skirt branch has no fixed-text rows and no shape check. Waist Fit and
                ' Stretch Type are the only Style rows it adds before its divider.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' WaistFit is written as stored, like UStyle and StretchFactor, and a Nothing
                ' value leaves the cell blank.
                sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf

                sBodyText += gsBlueDividerSM & vbCrLf

                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf
                sBodyText += "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The argument is the global giGarmentType, not a value taken from UStyle. This
                ' branch passes on whatever that global holds at the moment of the call.
                Call SeamsAndEaseHTML(giGarmentType)

                ' Sideseam Movement is the first numeric Settings row for both skirt and pants.
                ' For a skirt, the three waist drops follow it directly.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The three waist drops print in the order center front, center back, sideseam,
                ' reading CfDrop, CbDrop and SsDrop. The pants branch repeats these three rows in
                ' the same order.
                sBodyText += "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This spacer separates the waist rows from the circumference and hip rows that
                ' close the skirt branch.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The row labelled Skirt/Pant Circumference reads LowWaist. The pants branch
                ' prints the same field under the same label, so both garments show it
                ' identically.
                sBodyText += "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip Depth is the skirt's last row. The skirt branch writes no Hip Shape row;
                ' only the pants branch adds that row.
                sBodyText += "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' The pants branch writes text rows for Waist Fit, Stretch Type and Crotch Cut, then
            ' the optional Back Crotch row and the crotch shape, all before its divider. Crotch
            ' Cut is printed for every pants style, whatever WildCut holds.
            Case "Fitting Pants"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Crotch Cut:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Fixed text: the crotch cut is always printed as Slack Cut, and no setting is
                ' read for it here.
                sBodyText += "<div class=""textData"">Slack Cut</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Added only when WildCut is True. When it is False, no Back Crotch row appears at
                ' all.
                If udtStyle.WildCut = True Then
                    ' The row's value is fixed text. WildCut only decides whether the row is
                    ' written, and it is read from udtStyle, a different structure from the
                    ' udtStyleText used for the text rows.
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textLabel"">Back Crotch:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=""textData"">Wild Cut</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                End If

                ' Same rule as the arm shape: the crotch shape rows appear only when one of the
                ' four crotch values is nonzero. They also come before the divider, so they sit in
                ' the Style section.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or
                        udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
                    ' This call runs after the Back Crotch check, so any rows it adds follow the
                    ' Wild Cut row when that row is present.
                    Call GetCrotchShapeHTML()
                End If

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf

                sBodyText += gsBlueDividerSM & vbCrLf

                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=""2"">" & vbCrLf
                sBodyText += "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' As in the skirt branch, this call receives giGarmentType and not a value derived
                ' from the matched style.
                Call SeamsAndEaseHTML(giGarmentType)

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Pant Hem Movement appears only in the pants branch. It sits between Sideseam
                ' Movement and the waist drops, so the pants list is one row longer at this point
                ' than the skirt's.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Pant Hem Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The pants waist drops read the same CfDrop, CbDrop and SsDrop fields with the
                ' same rounding as the skirt rows. A change to either copy needs matching in the
                ' other.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The first spacer in the pants Settings section separates the waist drops from
                ' the two crotch extensions.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The front and back crotch extensions read FCrotchExt and BCrotchExt and are not
                ' tied to the crotch shape check above. They are printed even when all four crotch
                ' shape values are zero.
                sBodyText += "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The second spacer separates the crotch extensions from the circumference, hip
                ' shape and hip depth rows.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip Shape goes through the same dUnits scaling as the lengths around it. With
                ' dUnits 2.54, a stored 1 shows as 2.54 at two digits, or as 3 at zero digits.
                sBodyText += "<div class=""textLabel"">Hip Shape:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip Depth ends the pants branch, as it ends the other two. After End Select the
                ' method returns with nothing more appended.
                sBodyText += "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits,
                                                                     udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

    End Sub

End Module
