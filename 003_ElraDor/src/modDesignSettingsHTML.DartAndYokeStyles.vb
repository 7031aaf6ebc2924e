' Builds the accessory style-summary page as HTML by appending table rows to the module-level
' string sBodyText, then writes that string to a .htm file. AccesoriesDesignSettingsHTML drives
' the page: it clears sBodyText, writes the head and header rows, calls the section builders, and
' saves the result. The section builders here (darts, yoke styles, yoke settings, technical
' drawings, style images, body photos) only append to the string and never reset it. They must
' therefore run after the page opening and before the closing table tags. They read their values
' from the shared udtStyle, udtStyleText, udtSetting, udtMeas and udtGlobal structures, and the
' image routines also share sImagePath, sImageName and sImageTitle.
Imports System.IO

Partial Module modDesignSettingsHTML


    ''' <summary>
    ''' Appends the Darts section: a divider row, a tab heading, then label and value rows. Text
    ''' fields from udtStyleText are shown as they are, while the numeric codes in udtStyle decide
    ''' which rows appear. Each measurement row shows a stored value multiplied by udtGlobal.dUnits
    ''' and rounded to udtGlobal.RoundUnits places. For example, a stored 3 with a factor of 2.54
    ''' and 1 place shows as 7.6.
    ''' </summary>
    Friend Sub DartStylesHTML()

        ' The divider row spans both columns, so it crosses the full label and value table.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Darts</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The label switches between Pleats and Darts according to the pleat flag, but the value
        ' is the same NumFTorsoDarts count either way. When FWaistPleats is set, that number
        ' counts pleats.
        If udtStyle.FWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        If udtStyle.BWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The upper and lower front dart lengths appear only when FDarts is neither 0 nor 11 and
        ' there is at least one front torso dart. With a NumFTorsoDarts of 0, both rows are
        ' skipped for every dart code.
        Select Case udtStyle.FDarts
            Case 0, 11
                'No dart measurements
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' The back follows the same rule: a BDarts of 0 or 11, or a back torso dart count of 0,
        ' suppresses both back length rows.
        Select Case udtStyle.BDarts
            Case 0, 11
                'no back darts
            Case Else

                If udtStyle.NumBTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' This test excludes only 0, so a BDarts code of 11, which hides the back length rows
        ' above, still shows the back shoulder dart length.
        If udtStyle.BDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Dart Override follows the same pattern on the front: any FDarts other than 0, including
        ' 11 and negative codes, shows it.
        If udtStyle.FDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' The bust cup adjustment has no condition and is written for every style.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Cup Adjustment:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The test is > 0 rather than <> 0, so a negative FDarts code hides the bust point rows
        ' while Dart Override above still shows. The bust point values come from the body
        ' measurements in udtMeas, not from the style settings.
        If udtStyle.FDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Bust Pt Vertical:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Bust Pt Horizontal:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Shoulder dart position is listed only for FDarts codes 4, 8 and 13; every other code
        ' writes no row.
        Select Case udtStyle.FDarts
            Case 4, 8, 13
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' This row is keyed on the back torso dart count alone, independent of the BDarts code
        ' checked earlier.
        If udtStyle.NumBTorsoDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">First Back Dart Position:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends the yoke style rows. The front and back yoke rows appear only when their flag is
    ''' set, and then always show the fixed text Yes. The seam and style rows are written
    ''' unconditionally from udtStyleText, even when neither yoke flag is set.
    ''' </summary>
    Friend Sub YokeStylesHTML()

        If udtStyle.FYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Seam:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeSeam & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the yoke measurement rows, each converted by dUnits and rounded like the dart
    ''' values. Yoke Gathers is written unconditionally, after the depth rows.
    ''' </summary>
    Friend Sub YokeSettingsHTML()

        If udtStyle.FYoke Then
            ' With YokeSeam code 3, the front depth row also needs FDarts equal to 0; any other
            ' seam code shows the row whenever FYoke is set. Trace: FYoke true, YokeSeam 3 and
            ' FDarts 2 writes no front depth row, while FYoke true and YokeSeam 1 writes it
            ' whatever FDarts is.
            If udtStyle.YokeSeam = 3 Then
                'F&B Yoke
                If udtStyle.FDarts = 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
            Else
                'Only Frt Yoke
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        ' The back depth row depends only on BYoke, not on the seam code.
        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Gathers:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the Style Sketches section, placing the front and back sketch images side by side in
    ''' one table row. The body runs only when gsFormFlag is frmCatalog, frmPrint or frmSave. Any
    ''' exception goes to GeneralErrorNoDialog, so after a failure sBodyText keeps whatever was
    ''' appended before it.
    ''' </summary>
    Private Sub LoadTechDrawings()

        ' Each image's pixel size is divided by this factor to set its displayed size. A 500 by
        ' 300 sketch is shown at 400 by 240.
        Dim dImage As Double
        dImage = 1.25
        ' A saved style reads its sketches from the Images folder for its garment type under
        ' Summaries; otherwise the temporary image folder is used. The sImagePath set here stays
        ' in the module and is reused by LoadStylePics.
        If gbOpenStyle Then
            sImagePath = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Images\"
        Else
            sImagePath = udtImagePath.Temp
        End If
        Try
            Select Case gsFormFlag
                Case "frmCatalog", "frmPrint", "frmSave"
                    ' Saved styles name their sketches after the style (StyleName_Front.png);
                    ' unsaved styles use the fixed Temp_ names.
                    If gbOpenStyle Then
                        sImageName = sImagePath & udtStyle.StyleName & "_Front.png"
                    Else
                        sImageName = sImagePath & "Temp_Front.png"
                    End If
                    ' Tracks whether a row was opened, so the front and back sketches share one
                    ' row and that row is closed once, and only if something opened it.
                    Dim bRowOpen As Boolean = False
                    ' The section header is written only together with the front sketch. If only
                    ' the back sketch exists, its cell appears with no header row.
                    If File.Exists(sImageName) Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & gsGoldDividerSM & vbCrLf
                        sBodyText = sBodyText & "<div class=""textHeader"">Style Sketches</div>" & vbCrLf
                        sBodyText = sBodyText & gsGoldDividerSM & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' The Bitmap is loaded only to read its pixel dimensions, and it is
                        ' disposed right after the img tag is built, which releases the file.
                        Dim objImage As New Bitmap(IO.Path.GetFullPath(sImageName))
                        sImageTitle = "Front View"

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        bRowOpen = True
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        ' Width and height are written through CStr of a Double, so a non-integer
                        ' result appears with decimals in the attribute. For example, 417 pixels
                        ' divided by 1.25 gives 333.6.
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """" & "alt="""" width=""" & CStr(objImage.Width / dImage) & """ height=""" & CStr(objImage.Height / dImage) & """ /></div>" & vbCrLf
                        objImage.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If

                    If gbOpenStyle Then
                        sImageName = sImagePath & udtStyle.StyleName & "_Back.png"
                    Else
                        sImageName = sImagePath & "Temp_Back.png"
                    End If
                    If File.Exists(sImageName) Then
                        Dim objImage As New Bitmap(IO.Path.GetFullPath(sImageName))
                        sImageTitle = "Back View"
                        ' A row is opened here only if the front sketch did not already open one,
                        ' so the back cell joins the front cell.
                        If Not bRowOpen Then
                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            bRowOpen = True
                        End If
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """" & "alt="""" width=""" & CStr(objImage.Width / dImage) & """ height=""" & CStr(objImage.Height / dImage) & """ /></div>" & vbCrLf
                        objImage.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If
                    ' The row is closed when either sketch was written. With neither file present,
                    ' the method adds nothing at all.
                    If bRowOpen Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    End If
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the Style Images section for the style's front, back and side pictures. Each picture
    ''' is passed to PlaceImageBelow right after its title is set in sImageTitle. Files are looked
    ''' up under sImagePath; when gbWildStyle is false, the path is whatever an earlier step left,
    ''' such as the folder LoadTechDrawings chose.
    ''' </summary>
    Private Sub LoadStylePics()

        If gbWildStyle Then
            sImagePath = udtImagePath.WildStyle
        End If

        Try
            ' The header is written if any of the three names is non-empty, even when none of the
            ' named files exists on disk.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & gsGoldDividerSM & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Style Images</div>" & vbCrLf
                sBodyText = sBodyText & gsGoldDividerSM & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Each view is checked in turn. An empty name or a missing file skips only that
                ' view, and the views that are present keep the order front, back, side.
                If udtStyle.FrontView <> "" Then
                    sImageName = sImagePath & udtStyle.FrontView
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If

                If udtStyle.BackView <> "" Then
                    sImageName = sImagePath & udtStyle.BackView
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If

                If udtStyle.SideView <> "" Then
                    sImageName = sImagePath & udtStyle.SideView
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends a Body Photos section for up to three photos recorded with the measurements, all
    ''' read from the Charts\Photos folder under gsSystemPath. It overwrites the shared sImagePath,
    ''' so any later image routine relying on that variable sees this folder.
    ''' </summary>
    Private Sub LoadMeasPics()
        Try
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

                sImagePath = gsSystemPath & "\Charts\Photos\"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                If udtMeas.Photo1 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo1
                    ' Photo1, Photo2 and Photo3 are titled front, side and back respectively, a
                    ' different order from the style images.
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If

                If udtMeas.Photo2 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If

                If udtMeas.Photo3 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Produces the complete accessory summary page and writes it to disk. Call it only after
    ''' udtStyle, udtStyleText, udtGlobal and the related structures are filled, since every row
    ''' reads them directly.
    ''' </summary>
    Friend Sub AccesoriesDesignSettingsHTML()

        ' Clearing the string first starts a new page and discards any rows built by earlier
        ' calls.
        sBodyText = ""

        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The stylesheet is a relative link, so the page renders with its styles only when
        ' summary.css sits beside the saved .htm file.
        sBodyText = sBodyText & "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf

        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"">Style Summary: " & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & gsBlueDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Date:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Today is turned into text with the current culture's date format, so the shown date
        ' follows the machine's regional settings.
        sBodyText = sBodyText & "<div class=""textData"">" & Today & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Units:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf

        ' Only unit codes 0 and 1 have labels; any other value leaves the Units cell empty.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText & "<div class=""textData"">" & "Inches" & "</div>" & vbCrLf
            Case 1
                sBodyText = sBodyText & "<div class=""textData"">" & "Centimeters" & "</div>" & vbCrLf
        End Select

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Both calls run while the main table is still open, so any rows they append to sBodyText
        ' become part of it. Moving them after the closing table tag below would place those rows
        ' outside any table.
        SeamsAndEaseHTML(gtAccessories)

        AccessoryDesignSettings()

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The description and notes go into a second table, written only when at least one of them
        ' is non-empty.
        sBodyText = sBodyText & "</table>" & vbCrLf

        If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
            sBodyText = sBodyText & "<table>" & vbCrLf

            ' Each block starts with a blank div for spacing, and the notes block also ends with
            ' one.
            If udtStyle.Description <> "" Then
                sBodyText = sBodyText & "<tr align=""left"">"
                sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;&nbsp;&nbsp;&nbsp;Style Description:</div>" & vbCrLf
                sBodyText = sBodyText & "<br />"
                sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If

            If udtStyle.Notes <> "" Then
                sBodyText = sBodyText & "<tr align=""left"">"
                sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;&nbsp;&nbsp;&nbsp;Notes:</div>" & vbCrLf
                sBodyText = sBodyText & "<br />"
                sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
            sBodyText = sBodyText & "</table>" & vbCrLf
        End If

        ' Sketches are added only for these three callers, and LoadTechDrawings checks the same
        ' form list again inside itself.
        Select Case gsFormFlag
            Case "frmCatalog", "frmPrint", "frmSave"

                sBodyText = sBodyText & "<table>" & vbCrLf
                LoadTechDrawings()
                sBodyText = sBodyText & "</table>" & vbCrLf
        End Select

        ' This repeats the test inside LoadStylePics, so that no empty table pair is written when
        ' the style has no pictures.
        If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
            sBodyText = sBodyText & "<table>" & vbCrLf
            LoadStylePics()
            sBodyText = sBodyText & "</table>" & vbCrLf
        End If

        sBodyText = sBodyText & "<table>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGrayDividerSM & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Example Patterns, Inc.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>" & vbCrLf

        sBodyText = sBodyText & "</body>" & vbCrLf
        sBodyText = sBodyText & "</html>" & vbCrLf

        ' Print and save codes 3 and 4 save a copy named after the style in the Summaries folder;
        ' every other code overwrites the single shared Summary.htm under Contents\HTML. Opening
        ' the StreamWriter with False replaces any existing file instead of appending to it.
        Select Case giPrintSaveFlag
            Case 3, 4
                Using outputFile As New StreamWriter(gsSystemPath & "\Summaries\" & udtStyle.StyleName & ".htm", False)
                    ' WriteLine adds one extra line break after the closing html tag.
                    outputFile.WriteLine(sBodyText)
                End Using

            Case Else
                Using outputFile As New StreamWriter(gsSystemPath & "\Contents\HTML\Summary.htm", False)
                    outputFile.WriteLine(sBodyText)
                End Using
        End Select

    End Sub


End Module
