''' <summary>
''' Builds one static HTML help page for the upgrade wizard and writes it to a file.
''' GenerateHelpHTML clears and fills the module-level sBodyText with a page header, then calls
''' GetSysMgrHelpItem for the body text, which in turn calls PlaceHelpImageBelow for each
''' screenshot. Then GenerateHelpHTML closes the markup and writes the whole string. All of these
''' methods append to the same module-level buffer, so they are only meaningful inside one
''' GenerateHelpHTML call. GetHTMLPath supplies the target file name for the "Help" report type.
''' </summary>
Module modHelp

    ''' <summary>
    ''' Shared output buffer. GenerateHelpHTML resets it on every call, and the helper methods in
    ''' this module append to it.
    ''' </summary>
    Private sBodyText As String = ""
    Private sGarmentType As String = ""
    ''' <summary>
    ''' Decorative divider picture, referenced by a relative path. It only displays if it sits
    ''' beside the written page or is reachable from it.
    ''' </summary>
    Private sBorderImage As String = "grdBlueLg.png"

    Friend Sub GenerateHelpHTML(sHelpItem As String, sHTMLName As String)

        Dim sMessage As String = ""
        Dim sTitle As String = ""

        ' Clearing first keeps a second call from appending a new page after the previous one.
        sBodyText = ""
        sBodyText = sBodyText & "<html>"
        sBodyText = sBodyText & "<head>"
        sBodyText = sBodyText & "<title>PatternMaster Help</title>"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=iso-8859-1"">"
        sBodyText = sBodyText & "<link href=""help.css"" rel=""stylesheet"" type=""text/css"">"
        sBodyText = sBodyText & "</head>"
        sBodyText = sBodyText & "<body>"
        sBodyText = sBodyText & "<table>"


        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><b>PatternMaster Upgrade Wizard Help</b></div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """alt=""brivomex.com"""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td class=""textStepBody"" colspan=""2"">" & vbCrLf

        ' The module field is passed ByRef, so inside GetSysMgrHelpItem the parameter and the
        ' field are the same variable. Text that PlaceHelpImageBelow appends to the field
        ' therefore lands in this same string.
        GetSysMgrHelpItem(sHelpItem, sBodyText)

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">&nbsp;</td>"
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">&nbsp;</td>"
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Passing False for append makes each run replace any existing file rather than add to it.
        Dim objWriter As New System.IO.StreamWriter(sHTMLName, False)
        Try
            Dim sLine As String = sBodyText

            objWriter.WriteLine(sLine)
        Finally
            ' Disposing in Finally flushes and closes the file even if the write throws.
            objWriter.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Appends the fixed upgrade instructions, then two screenshots from the system Help\Images
    ''' folder. The second screenshot file is placed first, and any screenshot that does not exist
    ''' is skipped silently by PlaceHelpImageBelow.
    ''' </summary>
    Friend Sub GetSysMgrHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        Dim sImage As String = ""
        Dim dResize As Double = 1.0
        Dim bDimmed As Boolean = False
        Dim sDesc As String = ""

        'load the help string with info
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div><b>PatternMaster v6 Upgrade Wizard</b></div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div>The PatternMaster Upgrade Wizard converts data from PatternMaster v5 or v6 to PatternMaster v7.</div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        sBodyText = sBodyText & "<div>We highly recommend you complete the steps in the order listed below to ensure that your data is upgraded correctly.</div>" & vbCrLf
        sBodyText = sBodyText & "<ol>" & vbCrLf
        sBodyText = sBodyText & "<li>Download and install the final PatternMaster v5 or v6 update.</li>" & vbCrLf
        sBodyText = sBodyText & "<li>Back up the PatternMaster v5 or v6 Databases, Charts, Patterns, and Summaries folders as instructed in the PatternMaster User's Guides.</li>" & vbCrLf
        sBodyText = sBodyText & "<li>Run the PatternMaster v7 Upgrade Wizard <b>BEFORE</b> adding new styles to PatternMaster v7.</li>" & vbCrLf
        sBodyText = sBodyText & "<li><b>Be certain PatternMaster v7 is closed prior to running the PatternMaster Upgrade Wizard.</b></li>" & vbCrLf
        sBodyText = sBodyText & "<li>If the location of your PatternMaster v5 or v6 files are somewhere other than the path showing in the text box, browse to select the location of the PatternMaster v5 files where ever you have saved them.</li>" & vbCrLf
        sBodyText = sBodyText & "<li>Press the Upgrade button.  Depending upon the amount of data, this process may take several minutes.</li>" & vbCrLf
        sBodyText = sBodyText & "<li>After running the Upgrade Wizard, launch PatternMaster v7 and review clients, measurement charts, defaults, and styles BEFORE adding new items to PatternMaster v6.</li>" & vbCrLf
        sBodyText = sBodyText & "<li><b>Contact Technical Support if there are any issues with upgrading your data and patterns prior to adding new styles in PatternMaster v7.</b></li>" & vbCrLf
        sBodyText = sBodyText & "</ol>" & vbCrLf

        sImage = gsSystemPath + "\Help\Images\UpgradeWizard2.png"
        If sImage <> "" Then
            PlaceHelpImageBelow(sImage)
        End If
        sImage = gsSystemPath + "\Help\Images\UpgradeWizard1.png"
        If sImage <> "" Then
            PlaceHelpImageBelow(sImage)
        End If

    End Sub

    ''' <summary>
    ''' Appends a divider row and then a row showing the image. Images wider than 700 pixels are
    ''' scaled down proportionally. If the file is missing, nothing at all is appended.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(sImageName As String)

        Dim objImage As Bitmap
        Dim iResize As Double = 1.0

        ' The bitmap is opened only to read its pixel size. It is disposed once the dimensions are
        ' written into the tag.
        If System.IO.File.Exists(sImageName) = True Then

            'check for a new image size
            objImage = New Bitmap(IO.Path.GetFullPath(sImageName))

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            ' (w - 700) / 700 + 1 equals w / 700, so wide images come out exactly 700 wide. For
            ' example, a 1400 by 900 image gives a factor of 2.0 and is shown at 700 by 450.
            ' Images 700 wide or narrower keep a factor of 1.0.
            If objImage.Width > 700 Then
                iResize = (objImage.Width - 700) / 700 + 1.0
            End If

            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            ' CInt rounds the scaled size to a whole pixel, and a .5 result goes to the even
            ' neighbour.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(objImage.Width / iResize) & """ height=""" & CInt(objImage.Height / iResize) & """ /></div>" & vbCrLf
            objImage.Dispose()
            sBodyText = sBodyText & "</td>" & vbCrLf

            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Like PlaceHelpImageBelow, but the caller chooses the divisor and a horizontal rule is used
    ''' instead of the divider image. For example, iResize 2 turns 800 by 600 into 400 by 300. The
    ''' sizes are not rounded, so they can be fractional.
    ''' </summary>
    Friend Sub PlaceHalfSizeHelpImageBelow(sImageName As String, ByVal iResize As Double)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
        sBodyText = sBodyText & "<hr />" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        If My.Computer.FileSystem.FileExists(sImageName) = True Then

            'check for a new image size
            Dim objImage As New Bitmap(IO.Path.GetFullPath(sImageName))

            sBodyText = sBodyText & "<td align=""center"" colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt=""brivomex.com"" width=""" & objImage.Width / iResize & """ height=""" & objImage.Height / iResize & """ /></div>" & vbCrLf
            objImage.Dispose()
        End If

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


    End Sub

    ''' <summary>
    ''' Only the "Help" type sets a path, below the system folder. Any other value leaves sHTMLName
    ''' as the caller passed it.
    ''' </summary>
    Friend Sub GetHTMLPath(sReportType As String, ByRef sHTMLName As String)

        Select Case sReportType
            Case "Help"
                sHTMLName = gsSystemPath + "\Contents\HTML\Help.htm"
        End Select

    End Sub

End Module
