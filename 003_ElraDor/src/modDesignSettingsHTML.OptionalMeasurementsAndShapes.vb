' Builds HTML table rows that list optional body measurements and neckline and armhole shape
' adjustments, appending all of it to the shared module-level string sBodyText.
' PrintOptionalMeasurements reads udtOptionalChart and scales each stored length by udtGlobal's
' unit factor and rounding digits. GetNeckShapeHTML and GetArmShapeHTML read udtSetting and print
' whole click counts under a direction word chosen from the value's sign. Each sub emits only <tr>
' fragments, so its output is table markup only when it lands between a table's opening and
' closing tags. The order in which the subs are called sets the order of their sections on the
' page, and nothing here clears sBodyText, so calling a sub twice appends its rows twice.
Option Strict Off
Option Explicit On
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the Optional Data heading, one row for each named measurement that is not zero, a
    ''' spacer, then one row for each free-form measurement slot Meas1 to Meas10 that is not zero,
    ''' and a closing spacer. If every value is zero, only the heading and the three spacer rows are
    ''' written.
    ''' </summary>
    Friend Sub PrintOptionalMeasurements()

        ' The heading row uses a single cell spanning two columns, so it stretches across both the
        ' label column and the value column of the rows below, framed above and below by the small
        ' blue divider markup held in gsBlueDividerSM.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= gsBlueDividerSM & vbCrLf
        sBodyText &= "<div class=""textHeader"" colspan=""2"">Optional Data</div>" & vbCrLf
        sBodyText &= gsBlueDividerSM & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' An empty row holding a non-breaking space keeps some vertical gap between the heading
        ' and the first data row, since an empty cell may collapse to nothing.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' A value of exactly zero means the measurement is skipped and no row is written. The test
        ' is exact, so a tiny nonzero value such as 0.0001 still gets a row, and with RoundUnits
        ' of 2 that row shows 0.
        If udtOptionalChart.ShortLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Short Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' The stored length is multiplied by udtGlobal.dUnits and rounded to
            ' udtGlobal.RoundUnits decimal places before display, for example 20 times 2.54
            ' rounded to 1 place gives 50.8. Math.Round rounds midpoints to even by default, so a
            ' product of 2.25 at 1 place shows 2.2, not 2.3, and a negative RoundUnits makes it
            ' throw. The & operator turns the number into text with Option Strict Off, so the
            ' decimal separator follows the current culture.
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.ShortLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.KneeLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Knee Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.KneeLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.FloorLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Floor Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.FloorLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The InseamLength field is displayed under the label Pant Inseam Length, and the same
        ' zero-skip and scale-and-round steps apply as for the rows above.
        If udtOptionalChart.InseamLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Pant Inseam Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.InseamLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.KneeDepth <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Knee Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.KneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.SideseamFloor <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Sideseam to Floor:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.SideseamFloor * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Not applies to the whole comparison because = binds tighter, so this reads as DartPtVert
        ' <> 0, the same test the earlier rows write with <>.
        If Not udtOptionalChart.DartPtVert = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Dart Point Vertical:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.DartPtVert * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.DartPtHorz = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Dart Point Horizontal:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.DartPtHorz * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.UnderBust = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Underbust Circumference:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.UnderBust * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The HighHipCir field is displayed under the label Low Waist Circumference. Anyone
        ' searching the output for that label should look at this field.
        If Not udtOptionalChart.HighHipCir = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Low Waist Circumference:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.HighHipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The ElbowLength and WristLength rows below label their values as distances measured from
        ' the underarm.
        If Not udtOptionalChart.ElbowLength = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Underarm to Elbow:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.ElbowLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.WristLength = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;Underarm to Wrist:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.WristLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' This spacer separates the fixed, named measurements above from the user-labelled slots
        ' below, and it is written even when both groups are empty.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Each slot MeasN pairs with the caption MeasTextN, so Meas1 is shown beside MeasText1
        ' followed by a colon. The caption goes into the page exactly as stored, and a slot whose
        ' value is zero is skipped even if its caption is filled in.
        If Not udtOptionalChart.Meas1 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText1 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Free-form slots get the same unit scaling and rounding as the named measurements, so
            ' a Meas1 of 10 with dUnits 2.54 and RoundUnits 0 shows 25.
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas1 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas2 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText2 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas2 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas3 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText3 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas3 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas4 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText4 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas4 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas5 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText5 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas5 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas6 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText6 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas6 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas7 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText7 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas7 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas8 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText8 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas8 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas9 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText9 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas9 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If Not udtOptionalChart.Meas10 = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">&nbsp;" & udtOptionalChart.MeasText10 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas10 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The closing spacer wraps its non-breaking space in a div rather than placing it straight
        ' in the cell, which still keeps the row from collapsing.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends neckline shape rows from udtSetting, between two spacer rows, for the front and back
    ''' height and width offsets. Each offset is a signed click count shown as an integer without
    ''' unit scaling, and a zero offset writes no row.
    ''' </summary>
    Friend Sub GetNeckShapeHTML()

        ' A leading spacer row separates the neckline rows from whatever sBodyText already holds.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The outer test drops zero, and the inner sign test picks the label, so positive values
        ' read Up and negative values read Down.
        If Not udtSetting.FNeckHeight = 0 Then
            If udtSetting.FNeckHeight > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Neckline Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The raw value is printed with its sign, so a height of -3 appears as -3 clicks
                ' under the Down label, not as 3.
                sBodyText &= "<div>" & udtSetting.FNeckHeight & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Neckline Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FNeckHeight & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' For the front width, a positive value is labelled Left and a negative value Right.
        If Not udtSetting.FNeckWidth = 0 Then
            If udtSetting.FNeckWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Neckline Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FNeckWidth & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Neckline Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FNeckWidth & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The back height follows the same rule as the front: positive is Up, negative is Down.
        If Not udtSetting.BNeckHeight = 0 Then
            If udtSetting.BNeckHeight > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Neckline Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BNeckHeight & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Neckline Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BNeckHeight & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' For the back width the mapping is mirrored against the front: a positive value is
        ' labelled Right and a negative value Left. Keep this in mind before making the two blocks
        ' match.
        If Not udtSetting.BNeckWidth = 0 Then
            If udtSetting.BNeckWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Neckline Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BNeckWidth & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Neckline Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BNeckWidth & " clicks</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The trailing spacer is written even when all four offsets are zero, so this sub always
        ' adds at least two rows.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends armhole shape rows from udtSetting for the front and back chest level and chest
    ''' width, using the same zero-skip and sign-to-direction rules as GetNeckShapeHTML, between two
    ''' spacer rows. Click counts are printed as stored, with no unit scaling or rounding.
    ''' </summary>
    Friend Sub GetArmShapeHTML()

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' A positive FChestLevel is labelled Up and a negative one Down, for example 2 gives Front
        ' Armhole Shape Up with 2 clicks.
        If Not udtSetting.FChestLevel = 0 Then
            If udtSetting.FChestLevel > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Armhole Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The count and the word clicks are appended without a line break, so the closing
                ' cell tag that follows lands on the same output line.
                sBodyText &= "<div>" & udtSetting.FChestLevel & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Armhole Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FChestLevel & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' For the front chest width, positive values are labelled Left and negative values Right,
        ' matching the front neckline width rule.
        If Not udtSetting.FChestWidth = 0 Then
            If udtSetting.FChestWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Armhole Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FChestWidth & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Front Armhole Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.FChestWidth & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The back chest level uses the same Up for positive and Down for negative mapping as the
        ' front.
        If Not udtSetting.BChestLevel = 0 Then
            If udtSetting.BChestLevel > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Armhole Shape Up:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BChestLevel & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Armhole Shape Down:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BChestLevel & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' For the back chest width, positive values are labelled Right and negative values Left,
        ' mirrored against the front width just as for the back neckline.
        If Not udtSetting.BChestWidth = 0 Then
            If udtSetting.BChestWidth > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Armhole Shape Right:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BChestWidth & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Else
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Back Armhole Shape Left:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & udtSetting.BChestWidth & " clicks"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The closing spacer separates the armhole rows from any content the caller appends to
        ' sBodyText afterwards.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

End Module
