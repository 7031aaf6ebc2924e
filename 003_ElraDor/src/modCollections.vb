' Builds an HTML catalog page of licensed collections from a SQL Server Compact Collections table
' and writes it to the file named by gsCollectionsHTML. GenerateCollectionsHTML clears the module
' buffer, adds the page head and a title row, then passes the buffer by reference to
' LoadCollectionsCatalogMainStyles, which appends one cell per licensed collection. Each cell
' holds a thumbnail whose click calls window.external.getstylename, so the page talks back to the
' program hosting it. LoadCollectionsCatalog builds a four-column grid from per-collection image
' folders and scales the images, but GenerateCollectionsHTML calls only the main styles builder.
Imports System.Data.SqlServerCe
Imports System.IO

Module modCollections

    ''' <summary>
    ''' Module-level page buffer, reset by GenerateCollectionsHTML; the ByRef parameter of the Load
    ''' subs shadows it, so they append to whatever string the caller passes.
    ''' </summary>
    Private sBodyText As String = ""

    ''' <summary>
    ''' Builds the collection rows that is then written to the HTML file
    ''' </summary>
    ''' <param name="sBodyText">Text string that contains all rows that will be added to the HTML file</param>
    ''' <remarks></remarks>
    Friend Sub LoadCollectionsCatalogMainStyles(ByRef sBodyText As String)

        Dim sImageName As String = ""
        Dim sImagePath As String = ""
        Dim copies As Integer = 0
        ' Never changed in this sub, so every thumbnail is written at its natural pixel size.
        Dim iRatio As Double = 1.0
        Dim iCount As Integer = 0
        Dim iDisplay As Integer = 1
        Dim sCollection As String = ""

        ' The connection is never opened here; Fill opens a closed connection and closes it again
        ' when it finishes.
        Dim conCollections As New SqlCeConnection(gsCollectionsData)
        Dim sSQL As String = ""
        Dim tblCollections As New DataTable
        Dim rowCollection As DataRow

        Dim sClass As String = ""
        Dim sDescription As String = ""

        'Getting image path
        Try

            sSQL = "SELECT * FROM Collections ORDER BY Name"
            Dim adpCollections As New SqlCeDataAdapter(sSQL, conCollections)
            adpCollections.Fill(tblCollections)

            ' Every thumbnail comes from the one MainStyles folder, and the path is joined to the
            ' file name by plain concatenation, so it must end with a separator.
            Call GetCollectionsFilePath("MainStyles", sImagePath)

            For Each rowCollection In tblCollections.Rows
                ' iCount goes up once per pass, unlicensed rows included, so this index picks the
                ' same row the loop already supplied.
                rowCollection = tblCollections.Rows(iCount)
                ' Counts every row, licensed or not, and its parity decides when a table row opens
                ' or closes.
                copies = copies + 1

                sCollection = rowCollection.Item("Name")

                ' sDescription is not cleared between rows, so a name without a matching case
                ' keeps the previous row's description.
                Call GetCollectionDescription(sCollection, sDescription)

                If IsLicensed(sCollection) Then
                    udtStyle.GarmentType = rowCollection.Item("GarmentType")
                    sImageName = rowCollection.Item("Name") & ".png"

                    ' Two cells per row. With all rows licensed: row 1 has copies=1 (odd) and
                    ' iDisplay=1, so a <tr> opens and iDisplay becomes 2. Row 2 has copies=2
                    ' (even) and iDisplay=2, so the </tr> below closes it and iDisplay returns to
                    ' 1.
                    If IsEvenNum(copies) = False And iDisplay = 1 Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<td " & Chr(34) & "colspan=1" & Chr(34) & ">" & vbCrLf

                    'Image thumbmail and link
                    If System.IO.File.Exists(sImagePath & sImageName) Then
                        ' The bitmap is loaded only to read its width and height for the img tag.
                        Dim load As New Bitmap(IO.Path.GetFullPath(sImagePath & sImageName))
                        ' The collection name and garment type go as-is inside single quotes, so
                        ' the host receives them as string arguments.
                        sBodyText = sBodyText & "<div align=" & Chr(34) & "center" & Chr(34) & ">" & _
                               "<a href=" & Chr(34) & "#" & Chr(34) & " " & _
                               "onClick=" & Chr(34) & "window.external.getstylename('" & sCollection & "', '" & udtStyle.GarmentType & "');" & Chr(34) & " " & _
                               "return false" & Chr(34) & ">" & _
                            " <img src=" & Chr(34) & sImagePath & sImageName & Chr(34) & " " & _
                                    "width=" & Chr(34) & (load.Width / iRatio).ToString & Chr(34) & " " & _
                                    "height=" & Chr(34) & (load.Height / iRatio).ToString & Chr(34) & " " & _
                            "border = " & Chr(34) & "0" & Chr(34) & " " & _
                            "/></a></div>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                    sBodyText = sBodyText & "<div class=" & Chr(34) & "gray-blue-med-bold" & Chr(34) & ">" & sDescription & "</div>" & vbCrLf

                    sBodyText = sBodyText & "</td>" & vbCrLf

                    ' Closing the row resets iDisplay to 0, and the increment below brings it back
                    ' to 1 so the next odd row opens a new <tr>.
                    If IsEvenNum(copies) = True And iDisplay = 2 Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        iDisplay = 0
                    End If

                    iDisplay = iDisplay + 1
                End If
                iCount = iCount + 1
            Next

        Catch ex As Exception
            ' Errors go to GeneralError under this method's name, and the caller keeps whatever
            ' HTML was appended before the failure.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        Finally
            'Clean up
            tblCollections.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the collection rows that is then written to the HTML file
    ''' </summary>
    ''' <param name="sBodyText">Text string that contains all rows that will be added to the HTML file</param>
    ''' <remarks></remarks>
    Friend Sub LoadCollectionsCatalog(ByRef sBodyText As String)

        Dim sImageName As String = ""
        Dim sImagePath As String = ""
        Dim copies As Integer = 0
        Dim iRatio As Double = 1.0
        Dim sDescription As String = ""
        Dim iCount As Integer = 0
        Dim iDisplay As Integer = 1
        Dim sCollection As String = ""

        Dim conCollections As New SqlCeConnection(gsCollectionsData)
        Dim sSQL As String = ""
        Dim tblCollections As New DataTable
        Dim rowCollection As DataRow

        Dim sClass As String = ""

        'Getting image path
        Try

            sSQL = "SELECT * FROM Collections ORDER BY Name"
            Dim adpCollections As New SqlCeDataAdapter(sSQL, conCollections)
            adpCollections.Fill(tblCollections)

            For Each rowCollection In tblCollections.Rows
                rowCollection = tblCollections.Rows(iCount)
                copies = copies + 1

                ' Reads the Collection, StyleName and ImageName columns, whereas the main styles
                ' list reads only Name.
                sCollection = rowCollection.Item("Collection")

                If IsLicensed(sCollection) Then
                    ' These globals are overwritten for each licensed row and keep the last row's
                    ' values after the loop.
                    udtStyleText.UStyle = rowCollection.Item("StyleName")
                    udtStyle.GarmentType = rowCollection.Item("GarmentType")
                    sImageName = rowCollection.Item("ImageName") & ".png"

                    ' The image folder is looked up again for each licensed row, from that row's
                    ' collection.
                    Call GetCollectionsFilePath(sCollection, sImagePath)

                    If IsEvenNum(copies) = False And iDisplay = 1 Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<td " & Chr(34) & "colspan=1" & Chr(34) & ">" & vbCrLf

                    'Image thumbmail and link
                    If System.IO.File.Exists(sImagePath & sImageName) Then
                        Dim load As New Bitmap(IO.Path.GetFullPath(sImagePath & sImageName))

                        ' The ratio is the larger side divided by its limit, with width checked
                        ' last. A 400x570 image gives (570-285)/285+1 = 2, then (400-200)/200+1 =
                        ' 2, so it is written at 200x285. A 300x600 image gets about 2.1 from
                        ' height, but width replaces it with 1.5, giving 200x400.
                        If load.Height > 285 Then iRatio = ((load.Height - 285) / 285) + 1
                        If load.Width > 200 Then iRatio = ((load.Width - 200) / 200) + 1

                        ' This handler passes three arguments (style, garment type, collection),
                        ' while the main styles page passes two.
                        sBodyText = sBodyText & "<div align=" & Chr(34) & "center" & Chr(34) & ">" & _
                               "<a href=" & Chr(34) & "#" & Chr(34) & " " & _
                               "onClick=" & Chr(34) & "window.external.getstylename('" & udtStyleText.UStyle & "', '" & udtStyle.GarmentType & "', '" & sCollection & "');" & Chr(34) & " " & _
                               "return false" & Chr(34) & ">" & _
                            " <img src=" & Chr(34) & sImagePath & sImageName & Chr(34) & " " & _
                                    "width=" & Chr(34) & (load.Width / iRatio).ToString & Chr(34) & " " & _
                                    "height=" & Chr(34) & (load.Height / iRatio).ToString & Chr(34) & " " & _
                            "border = " & Chr(34) & "0" & Chr(34) & " " & _
                            "/></a></div>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                    sBodyText = sBodyText & "<div class=" & Chr(34) & "gray-blue-med-bold" & Chr(34) & ">" & udtStyleText.UStyle & "</div>" & vbCrLf

                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                    sBodyText = sBodyText & "<div style=" & Chr(34) & "text-align:center" & Chr(34) & ">" & sDescription & "</div>" & vbCrLf

                    sBodyText = sBodyText & "</td>" & vbCrLf

                    ' Four cells per row. With all rows licensed, a row opens at copies=1 and
                    ' closes at copies=4 with iDisplay=4, and the reset to 0 then 1 begins the
                    ' next row.
                    If IsEvenNum(copies) = True And iDisplay = 4 Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        iDisplay = 0
                    End If

                    iDisplay = iDisplay + 1
                End If

                iCount = iCount + 1
            Next

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        Finally
            'Clean up
            tblCollections.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Build collections HTML page
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub GenerateCollectionsHTML()

        ' Clearing the buffer stops a second call from appending to the previous page.
        sBodyText = ""

        'Start Collections HTML page
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf

        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Wild Styles</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf

        ' The stylesheet is a relative reference, so it is resolved against the HTML file's own
        ' folder.
        sBodyText = sBodyText & "<link href=" & "wildstyles.css" & " rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        'End header

        'Start body
        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The title cell spans four columns, although the main styles grid closes each row after
        ' two cells.
        sBodyText = sBodyText & "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "4" & Chr(34) & ">" & vbCrLf


        sBodyText = sBodyText & "<div class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">PatternMaster Collections</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Fills the table body. The buffer is passed by reference, so the rows are added to the
        ' same string.
        Call LoadCollectionsCatalogMainStyles(sBodyText)

        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"

        sBodyText = sBodyText & "</html>"

        ' The False argument overwrites any existing file. StreamWriter writes UTF-8 by default,
        ' which matches the charset in the meta tag.
        Using fHTML As StreamWriter = New StreamWriter(gsCollectionsHTML, False)
            Dim sHTMLLine As String = sBodyText
            fHTML.WriteLine(sHTMLLine)
        End Using


    End Sub

    ''' <summary>
    ''' Getting collection desciption
    ''' </summary>
    ''' <param name="sCollection"></param>
    ''' <param name="sDescription"></param>
    ''' <remarks></remarks>
    Private Sub GetCollectionDescription(ByVal sCollection As String, ByRef sDescription As String)

        ' There is no Case Else, so any other code leaves the caller's sDescription unchanged.
        Select Case sCollection

            Case "PMB-01"
                sDescription = "PMB-01 Ancient Styles to 15th Century"
            Case "PMB-02"
                sDescription = "PMB-02 15th Century to 19th Century"
            Case "PMB-03"
                sDescription = "PMB-03 Historic Undergarments"
            Case "PMB-04"
                sDescription = "PMB-04 Historic Accessories"
        End Select

    End Sub


End Module
