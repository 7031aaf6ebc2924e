''' <summary>
''' Builds a one-page HTML help file that explains how to take one body measurement, and writes it
''' to the path in gsMeasHelpHTML, replacing any earlier page. A measurement number picks the page's
''' heading, instruction text and picture. GenerateMeasuresHelpHTML takes that number from the
''' global giMeasIndex, and GenerateOptionalMeasuresHelpHTML takes it from its argument. Each
''' generator clears the module-level sBodyText, writes the page head and heading row, then calls
''' its item routine to add the text. The item routine calls PlaceMeasureImageBelow, which appends
''' the picture markup straight to sBodyText, so the text and picture end up in one string only
''' because the generators pass that same field by reference.
''' </summary>
Module modMeasureHelp

    ''' <summary>
    ''' Holds the page being built. Each generator clears it first, and every routine here appends
    ''' to it. PlaceMeasureImageBelow writes to this field directly rather than through a parameter.
    ''' </summary>
    Private sBodyText As String = ""

    ''' <summary>
    ''' Writes the help page for the measurement numbered giMeasIndex. The heading and the
    ''' instruction text come from two separate Select blocks with different case lists. An index
    ''' that only GetMeasureItem handles (12 and 16 to 22) gets an empty heading cell above its
    ''' text. No range check is made, so an index matching neither block still writes a page, with
    ''' an empty heading and an empty body.
    ''' </summary>
    Friend Sub GenerateMeasuresHelpHTML()
        Dim sImage As String = ""
        Dim sStep1 As String = ""
        Dim sStep2 As String = ""
        Dim sStep3 As String = ""

        ' Reset so that text from the previous page never carries into this one; the step counter
        ' is also zeroed for each page.
        sBodyText = ""
        giGlossaryStepCounter = 0
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Measurements Help</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf

        ' The stylesheet href is relative, so the browser looks for measure_help.css in the folder
        ' of the written file. The picture added later uses an absolute file path instead.
        sBodyText = sBodyText & "<link href=measure_help.css rel=""stylesheet"" type=""text/css"">" & vbCrLf

        sBodyText = sBodyText & "</head>" & vbCrLf

        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The heading cell spans three columns, the same span PlaceMeasureImageBelow gives the
        ' image cell.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""3"">" & vbCrLf
        ' Only some indexes have a label; an index with no case here leaves the heading cell empty
        ' but the page is still built.
        Select Case giMeasIndex
            Case 1
                sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbCrLf
            Case 3
                sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width</div>" & vbCrLf
            Case 13
                sBodyText = sBodyText & "<div class=""textLabel"">Front Shoulder Width</div>" & vbCrLf
            Case 4
                sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference</div>" & vbCrLf
            Case 5
                sBodyText = sBodyText & "<div class=""textLabel"">Waist Circumference</div>" & vbCrLf
            Case 6
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference</div>" & vbCrLf
            Case 7
                sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length</div>" & vbCrLf
            Case 9
                sBodyText = sBodyText & "<div class=""textLabel"">Height</div>" & vbCrLf
            Case 10
                sBodyText = sBodyText & "<div class=""textLabel"">Weight</div>" & vbCrLf
            Case 11
                sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size</div>" & vbCrLf
            Case 2
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length</div>" & vbCrLf
            Case 8
                sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference</div>" & vbCrLf
            Case 23
                sBodyText = sBodyText & "<div class=""textLabel"">Seated Figure</div>" & vbCrLf
        End Select
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf

        ' When gbShowAllMeasuresEntries is True, the body cell stays empty and the page shows only
        ' the heading. Otherwise the text and picture for giMeasIndex are added.
        If gbShowAllMeasuresEntries = False Then
            ' The module field itself is passed ByRef, so the text GetMeasureItem appends and the
            ' picture PlaceMeasureImageBelow appends reach the same string, in the order they are
            ' called.
            GetMeasureItem(sBodyText)
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The closing tags are joined with no line breaks; the whole string is written in one
        ' WriteLine below.
        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Passing False for append overwrites the file, so each call replaces the previous help
        ' page. StreamWriter's default encoding is UTF-8, which matches the charset declared in
        ' the head.
        Using outfile As New System.IO.StreamWriter(gsMeasHelpHTML, False)
            outfile.WriteLine(sBodyText)
        End Using

    End Sub

    ''' <summary>
    ''' Appends the instruction paragraph for giMeasIndex, then its picture. The parameter hides the
    ''' module field of the same name. Because PlaceMeasureImageBelow writes to the field, the
    ''' picture reaches the caller's string only when the caller passes that field, as
    ''' GenerateMeasuresHelpHTML does. Cases 16 to 22 emit a plain div without the textStep class.
    ''' </summary>
    Friend Sub GetMeasureItem(ByRef sBodyText As String)
        Dim sImage As String = ""

        Select Case giMeasIndex
            Case 1
                ' Each picture path is built under gsSystemPath. If the file is missing,
                ' PlaceMeasureImageBelow adds nothing and the text stands alone.
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleChest.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Chest measurement is taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbCrLf
            Case 2
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleCb.png"
                sBodyText = sBodyText & "<div class=""textStep"">With the waistline be marked PARALLEL to the floor, measure Center Back Length from the protruding bone at the back of the neck to the waistline.  The Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbCrLf
            Case 3
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBWidth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Back Shoulder Width measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbCrLf
            Case 4
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleNeck.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Neck Circumference measurement taken around the neck.  This measurement will be approximately 13 inches for the average woman.  This measurement is taken high around the middle of the neck.</div>" & vbCrLf
            Case 5
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleWaist.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Waist Circumference measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbCrLf
            Case 6
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleHip.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Hip Circumference measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbCrLf
            Case 7
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleCrotchLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Crotch Length is measured from the center front at waist through the legs to the center back at waist.</div>" & vbCrLf
            Case 8
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBicep.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Bicep Circumference measurement is taken around the fullest part of the upper arm with the arm bent slightly.</div>" & vbCrLf
            Case 9
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleHeight.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Height is measured from the top of the head to the bottom of the feet without shoes.</div>" & vbCrLf
            Case 10
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleWeight.png"
                sBodyText = sBodyText & "<div class=""textStep"">Enter Weight here for information purposes only.  Weight does not affect how patterns draft.</div>" & vbCrLf
            Case 11
                sImage = gsSystemPath & "\Help\Images\MeasHelp\BraSize.png"
                sBodyText = sBodyText & "<div class=""textStep"">Retail Bra Cup Size is used to calculate the size of the side bust dart and adjustments needed to allow for the size of the breasts.</div>" & vbCrLf
            Case 23
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleSeatedFigure.png"
                sBodyText = sBodyText & "<div class=""textStep"">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Clothing Patterns on the Help Screen Articles tab.</div>" & vbCrLf
            Case 12
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleCf.png"
                sBodyText = sBodyText & "<div class=""textStep"">With the waistline marked PARALLEL to the floor, measure the Center Front Length from the base of the neck at the wishbone to the waist.  The Center Front Length should be approximately 1.5 shorter than the Center Back Length.</div>" & vbCrLf
            Case 13
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleFWidth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The Front Shoulder Width measurement is taken from shoulder point to shoulder point across the front of the body.   The Front Shoulder Width should be approximately .5 to 2 smaller than the Back Shoulder Width.</div>" & vbCrLf

            Case 16
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustRadius.png"
                sBodyText = sBodyText & "<div>From the ribcage directly under the breast over the bust mound to the apex of the breast.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbCrLf
            Case 17
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBraBust.png"
                sBodyText = sBodyText & "<div>Around the fullest part of the bust following the contours of the breasts and parallel to the floor.  This measurement should be taken while wearing your best fitting bra.</div>" & vbCrLf
            Case 20
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBraBustPt.png"
                sBodyText = sBodyText & "<div>From the center front at the breast bone over the curve of the breast to the nipple.  This measurement should be taken while wearing your best fitting bra.</div>" & vbCrLf
            Case 22
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustCurve.png"
                sBodyText = sBodyText & "<div>From the center front at the breast bone around and under the breast to sideseam.  This measurement can be the measurement of the desired underwire.  This measurement should be taken without a bra on.</div>" & vbCrLf
            Case 18
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustDepth.png"
                sBodyText = sBodyText & "<div>From the shoulder at the neck intersection to the apex of the bust.</div>" & vbCrLf
            Case 21
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustMound.png"
                sBodyText = sBodyText & "<div>From the breastbone at center front (between the breasts) around the fullest part of the breast and across the nipple to the side of the body where the breast flesh ends.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbCrLf
            Case 19
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustPt.png"
                sBodyText = sBodyText & "<div>From bust apex to bust apex.</div>" & vbCrLf
        End Select

        ' The flag is set True just before it is tested, so a picture is placed whenever the
        ' chosen case set a path. An index that matches no case leaves sImage empty, and then
        ' neither text nor picture is added.
        gbPrintImages = True
        If gbPrintImages = True Then
            If Not sImage = "" Then
                Call PlaceMeasureImageBelow(sImage)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Uses the same page layout as GenerateMeasuresHelpHTML, but the measurement comes from the
    ''' iMeas argument with its own numbering, 1 to 20. The same number therefore means different
    ''' measurements in the two routines: 1 is Chest Circumference there and Center Back/Top Length
    ''' here. The body is always filled, with no gbShowAllMeasuresEntries check, and the page
    ''' overwrites the same gsMeasHelpHTML file.
    ''' </summary>
    Friend Sub GenerateOptionalMeasuresHelpHTML(iMeas As Integer)
        Dim sImage As String = ""
        Dim sStep1 As String = ""
        Dim sStep2 As String = ""
        Dim sStep3 As String = ""

        sBodyText = ""
        giGlossaryStepCounter = 0
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Measurements Help</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf

        sBodyText = sBodyText & "<link href=measure_help.css rel=""stylesheet"" type=""text/css"">" & vbCrLf

        sBodyText = sBodyText & "</head>" & vbCrLf

        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' This heading cell spans two columns, while the image cell that PlaceMeasureImageBelow
        ' adds declares three.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        ' Cases 1 to 20 here match those in GetOptionalMeasureItem one for one, so a number
        ' outside that range gives both an empty heading and an empty body cell.
        Select Case iMeas
            Case 1
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Top Length</div>" & vbCrLf
            Case 2
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Knee Length</div>" & vbCrLf
            Case 3
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Floor Length</div>" & vbCrLf
            Case 4
                sBodyText = sBodyText & "<div class=""textLabel"">Pant Inseam Length</div>" & vbCrLf
            Case 5
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt Length</div>" & vbCrLf
            Case 6
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam to Floor Length</div>" & vbCrLf
            Case 7
                sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Elbow Length</div>" & vbCrLf
            Case 8
                sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Wrist Length</div>" & vbCrLf
            Case 9
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth</div>" & vbCrLf
            Case 10
                sBodyText = sBodyText & "<div class=""textLabel"">Knee Depth</div>" & vbCrLf
            Case 11
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Point Vertical</div>" & vbCrLf
            Case 12
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Point Horizontal</div>" & vbCrLf
            Case 13
                sBodyText = sBodyText & "<div class=""textLabel"">Across Chest Width</div>" & vbCrLf
            Case 14
                sBodyText = sBodyText & "<div class=""textLabel"">Aross Blade Width</div>" & vbCrLf
            Case 15
                sBodyText = sBodyText & "<div class=""textLabel"">Upper Bust Circumference</div>" & vbCrLf
            Case 16
                sBodyText = sBodyText & "<div class=""textLabel"">Under Bust Circumference</div>" & vbCrLf
            Case 17
                sBodyText = sBodyText & "<div class=""textLabel"">Low Waist Circumference</div>" & vbCrLf
            Case 18
                sBodyText = sBodyText & "<div class=""textLabel"">Low Hip Circumference</div>" & vbCrLf
            Case 19
                sBodyText = sBodyText & "<div class=""textLabel"">Knee Circumference</div>" & vbCrLf
            Case 20
                sBodyText = sBodyText & "<div class=""textLabel"">Thigh Circumference</div>" & vbCrLf
        End Select
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf

        ' The module field is passed by reference, so the picture that PlaceMeasureImageBelow
        ' appends to the field lands after this text in the same string.
        Call GetOptionalMeasureItem(sBodyText, iMeas)

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' This overwrites the file rather than appending, so only the most recently generated page
        ' remains at gsMeasHelpHTML.
        Using outfile As New System.IO.StreamWriter(gsMeasHelpHTML, False)
            outfile.WriteLine(sBodyText)
        End Using

    End Sub

    ''' <summary>
    ''' Appends the instruction text and picture for optional measurement iMeas. Cases 11 and 12
    ''' reuse the bust depth and bust point pictures that GetMeasureItem shows for its cases 18 and
    ''' 19. Like GetMeasureItem, the picture goes to the module field, not to this parameter.
    ''' </summary>
    Friend Sub GetOptionalMeasureItem(ByRef sBodyText As String, iMeas As Integer)
        Dim sImage As String = ""

        Select Case iMeas
            Case 1
                sImage = gsSystemPath & "\Help\Images\MeasHelp\CBTopLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the desired top length along the back of body.</div>" & vbCrLf
            Case 2
                sImage = gsSystemPath & "\Help\Images\MeasHelp\CBKneeLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the knee along the back of body.</div>" & vbCrLf
            Case 3
                sImage = gsSystemPath & "\Help\Images\MeasHelp\CBFloorLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the floor along the back of body.</div>" & vbCrLf
            Case 4
                sImage = gsSystemPath & "\Help\Images\MeasHelp\InseamLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the crotch to the ankle along the inside of the leg.</div>" & vbCrLf
            Case 5
                sImage = gsSystemPath & "\Help\Images\MeasHelp\SkirtLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from natural waist to the desired length of the skirt.</div>" & vbCrLf
            Case 6
                sImage = gsSystemPath & "\Help\Images\MeasHelp\SideseamFloor.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the natural waist to the floor along the side of the body.</div>" & vbCrLf
            Case 7
                sImage = gsSystemPath & "\Help\Images\MeasHelp\ElbowLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the underarm to the elbow.</div>" & vbCrLf
            Case 8
                sImage = gsSystemPath & "\Help\Images\MeasHelp\WristLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the underarm to the wrist with the elbow bent.</div>" & vbCrLf
            Case 9
                sImage = gsSystemPath & "\Help\Images\MeasHelp\HipDepth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement take from the natural waist to the fullest part of the hip.</div>" & vbCrLf
            Case 10
                sImage = gsSystemPath & "\Help\Images\MeasHelp\KneeDepth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement take from the natural waist to the knee.</div>" & vbCrLf
            Case 11
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustDepth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement take from the shoulder at the neck point to the apex of the breast.</div>" & vbCrLf
            Case 12
                sImage = gsSystemPath & "\Help\Images\MeasHelp\FemaleBustPt.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement take across the breasts from nipple to nipple.</div>" & vbCrLf
            Case 13
                sImage = gsSystemPath & "\Help\Images\MeasHelp\AcrossChest.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from armpit to armpit across the front chest and  PARALLEL to the floor.</div>" & vbCrLf
            Case 14
                sImage = gsSystemPath & "\Help\Images\MeasHelp\AcrossBlade.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from armpit to armpit across the shoulder blades and  PARALLEL to the floor.</div>" & vbCrLf
            Case 15
                sImage = gsSystemPath & "\Help\Images\MeasHelp\UpperBust.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the body at the armpits above the breasts and PARALLEL to the floor.</div>" & vbCrLf
            Case 16
                sImage = gsSystemPath & "\Help\Images\MeasHelp\Underbust.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the rib cage directly under the breasts and PARALLEL to the floor.</div>" & vbCrLf
            Case 17
                sImage = gsSystemPath & "\Help\Images\MeasHelp\LowWaistCir.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the body between the waist and hip and PARALLEL to the floor.</div>" & vbCrLf
            Case 18
                sImage = gsSystemPath & "\Help\Images\MeasHelp\LowHipCir.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the body below the hip and PARALLEL to the floor.</div>" & vbCrLf
            Case 19
                sImage = gsSystemPath & "\Help\Images\MeasHelp\KneeCir.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the knee and PARALLEL to the floor.</div>" & vbCrLf
            Case 20
                sImage = gsSystemPath & "\Help\Images\MeasHelp\ThighCir.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the fullest part of the thigh and PARALLEL to the floor.</div>" & vbCrLf

        End Select

        ' Forced True before the test, so a picture follows the text whenever iMeas matched a
        ' case; for any other number sImage stays empty and nothing is appended.
        gbPrintImages = True
        If gbPrintImages = True Then
            If Not sImage = "" Then
                Call PlaceMeasureImageBelow(sImage)
            End If
        End If


    End Sub


    ''' <summary>
    ''' Appends a row holding a divider and the picture at sImageName to the module field sBodyText,
    ''' scaled so it is never wider than 700 pixels. If the file does not exist, nothing is added
    ''' and no error is raised. The bitmap is opened only to read its pixel size.
    ''' </summary>
    Private Sub PlaceMeasureImageBelow(sImageName As String)
        Dim bExists As Boolean = False
        ' The scale divisor. It stays 1.0 for pictures 700 pixels wide or less, so they keep their
        ' natural size.
        Dim iDimWidth As Double = 1.0
        Dim bmp As Bitmap

        If System.IO.File.Exists(sImageName) Then
            bExists = True
            bmp = New Bitmap(IO.Path.GetFullPath(sImageName))
            sBodyText = sBodyText & "<tr>" & vbCrLf

            ' Example: a 1050 by 600 picture gives (1050 - 700) / 700 + 1 = 1.5, and dividing by
            ' that yields 700 by 400. The divisor always equals width / 700, so any wider picture
            ' comes out exactly 700 wide, with its height scaled by the same factor to keep the
            ' aspect ratio.
            If bmp.Width > 700 Then
                iDimWidth = ((bmp.Width - 700) / 700) + 1
            End If


            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            ' The markup held in gsBlueDividerMeas goes above the picture, inside the same cell.
            sBodyText = sBodyText & gsBlueDividerMeas & vbCrLf
            ' The src is the full file path as passed, not a path relative to the page. CInt
            ' rounds to the nearest whole number, with halves going to even, when the scaled size
            ' is not whole. The alt text is left empty.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""" & "alt=""""" &
                    " width=""" & CStr(CInt(bmp.Width / iDimWidth)) & """" &
                    " height=""" & CStr(CInt(bmp.Height / iDimWidth)) & """ /></div>" & vbCrLf
            ' Disposed only after both Width and Height have been read for the attributes. This
            ' frees the bitmap and the open file behind it.
            bmp.Dispose()
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

End Module
