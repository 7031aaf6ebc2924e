''' <summary>
''' Two lookup functions turn a help selection into a file name to open: one maps an article title
''' from the tree view to an .htm file name, and the other maps a video index to a relative .mp4
''' path. Some video paths sit in Measures or QuickStart subfolders. Neither function keeps state,
''' so they can be called in any order. Both return an empty string for input they do not recognise,
''' so callers must check for "" before using the result.
''' </summary>
Module modArticles
    ''' <summary> Takes the selection from the TreeView item and returns the file path </summary>
    ''' <param name="sSelection">Selected Item in the Tree view</param>
    ''' <returns>String of filename to be sent to the browser</returns>
    Friend Function GetArticleName(ByVal sSelection As String) As String
        ' Titles are matched as whole strings under the module's Option Compare setting. Under the
        ' default Binary setting the match is case-sensitive and exact, so the tree text must
        ' agree character for character, including punctuation such as the commas in "Armscye,
        ' Sleeves, Biceps".
        Select Case sSelection
            Case "Get Fit"
                Return "GetFit.htm"
            Case "Importing Data"
                Return "ImportingData.htm"
            Case "Email Support"
                Return "SendingEmailArticle.htm"
            Case "Frequently Asked Questions"
                Return "PMFAQ.htm"
            Case "Anatomy of the Sloper"
                Return "SloperAnatomy.htm"
            Case "Anatomy of the Collar"
                Return "CollarAnatomy.htm"
            Case "Anatomy of the Sleeve"
                Return "SleeveAnatomy.htm"
            Case "Anatomy of the Pocket"
                Return "PocketAnatomy.htm"
            Case "Color Blocking"
                Return "ColorBlocking.htm"
            Case "Editing Digital Photos"
                Return "EditDigitalPhotos.htm"
            Case "Move Your Program"
                Return "MovePM7.htm"
            Case "Picture Your Fit"
                Return "PictureYourFit.htm"
            Case "Power Tee"
                Return "PowerTee.htm"
            Case "Custom Paper Sizes"
                Return "CustomPaperSizes.htm"
            Case "Installing a PDF Driver"
                Return "PDFDrivers.htm"
            Case "Printing to PDF"
                Return "PrintingToPDF.htm"
            Case "Projecting Your Patterns"
                Return "ProjectorPrinting.htm"
            Case "Tracing Patterns in PE"
                Return "TracingPatterns.htm"
            Case "Collar Styles"
                Return "CollarPics.htm"
            Case "Sleeve Styles"
                Return "SleevePics.htm"
            Case "Adjusting for Knits"
                Return "Knits.htm"
            Case "Common Error Messages"
                Return "ErrorsArticle.htm"
            Case "Fit and Flatter a Tummy"
                Return "TummyFit.htm"
            Case "Adaptive Clothing Options"
                Return "AdaptiveClothingPatterns.htm"
            Case "Specialty Fabrics"
                Return "Fabrics.htm"
            Case "Understanding Ease"
                Return "UnderstandingEase.htm"
            Case "Understanding Darts"
                Return "UnderstandingDarts.htm"
            Case "Understanding Pants"
                Return "UnderstandingPants.htm"
            Case "Dress Fitting Guide"
                Return "DressFitGuide.htm"
            Case "Pants Fitting Guide"
                Return "PantsFitGuide.htm"
            ' The fitting-guide section titles from here through "Bras" map to files that share an
            ' FG prefix. For example, "Waist" returns "FGWaist.htm".
            Case "Neck and Upper Back"
                Return "FGNeckUpperBack.htm"
            Case "Shoulders"
                Return "FGShoulders.htm"
            Case "Chest and Shoulder Blades"
                Return "FGChestShoulderBlades.htm"
            Case "Bust and Bust Darts"
                Return "FGBust.htm"
            Case "Waist"
                Return "FGWaist.htm"
            Case "Armscye, Sleeves, Biceps"
                Return "FGArmscyes.htm"
            Case "Hips and Thighs"
                Return "FGHips.htm"
            Case "Abdomen and Buttocks"
                Return "FGAbdomen.htm"
            Case "Crotch"
                Return "FGCrotch.htm"
            Case "Bras"
                Return "FGBras.htm"
            Case "Our Sewing Friends"
                Return "SewingFriends.htm"
            ' Any title not listed falls through to here and returns "". That includes Nothing,
            ' which Visual Basic compares as equal to an empty string, and no case is empty.
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Returns a path relative to the video folder for a list index. The indices are not grouped in
    ''' order: general videos use 0–4 and 36–38, measurement videos use 5–20 and 29–35, and quick
    ''' starts use 23–28. For example, index 19 gives "Measures\Cf.mp4" and index 36 gives
    ''' "PMPrinting.mp4". Case order inside the Select does not affect the result, because each
    ''' index appears only once.
    ''' </summary>
    Friend Function GetVideoName(ByVal iMovieIndex As Integer) As String
        Select Case iMovieIndex
            Case 0
                Return "IntroToPM.mp4"
            Case 1
                Return "PMMeasFit.mp4"
            Case 2
                Return "PMClassicMode.mp4"
            Case 3
                Return "PMDefaults.mp4"
            Case 4
                Return "PMYardageCalculator.mp4"
            ' Indices 36–38 belong with the general videos even though they come after the
            ' measurement range numerically. Adding a new video means choosing an unused index
            ' here and keeping it consistent with whatever list supplies the index.
            Case 36
                Return "PMPrinting.mp4"
            Case 37
                Return "PMStyleCatalog.mp4"
            Case 38
                Return "PMDesignerMode.mp4"

                'Measure Fit Movies
            Case 5
                ' Subfolder paths use a backslash separator and no leading slash. The caller has
                ' to join them to a base folder.
                Return "Measures\IntroMeasures.mp4"
            Case 6
                Return "Measures\MarkBody.mp4"
            Case 7
                Return "Measures\LocateWaist.mp4"
            Case 8
                Return "Measures\Chest.mp4"
            ' Index 19 is placed between 8 and 9 and index 20 between 9 and 10, so the list order
            ' follows the measuring sequence rather than the numbers.
            Case 19
                Return "Measures\Cf.mp4"
            Case 9
                Return "Measures\Cb.mp4"
            Case 20
                Return "Measures\FWidth.mp4"
            Case 10
                Return "Measures\BWidth.mp4"
            Case 11
                Return "Measures\Neck.mp4"
            Case 12
                Return "Measures\Waist.mp4"
            Case 13
                Return "Measures\Hip.mp4"
            Case 14
                Return "Measures\CrotchLength.mp4"
            Case 15
                Return "Measures\Height.mp4"
            Case 16
                Return "Measures\Bicep.mp4"
            Case 17
                Return "Measures\BraSize.mp4"
            Case 18
                Return "Measures\Weight.mp4"
            Case 29
                Return "Measures\BraBust.mp4"
            Case 30
                Return "Measures\BraBustPt.mp4"
            Case 31
                Return "Measures\BustDepth.mp4"
            Case 32
                Return "Measures\BustPt.mp4"
            Case 33
                Return "Measures\BustMound.mp4"
            Case 34
                Return "Measures\BustCurve.mp4"
            Case 35
                Return "Measures\BustRadius.mp4"

                'Quick Starts
            Case 23
                Return "QuickStart\PMQuickStart1.mp4"
            Case 24
                Return "QuickStart\PMQuickStart2.mp4"
            Case 25
                Return "QuickStart\PMQuickStart3.mp4"
            Case 26
                Return "QuickStart\PMQuickStart4.mp4"
            Case 27
                Return "QuickStart\PMQuickStart5.mp4"
            Case 28
                Return "QuickStart\PMQuickStart6.mp4"
            ' Indices 21 and 22, negative numbers, and anything above 38 have no case and return
            ' "".
            Case Else
                Return ""
        End Select

    End Function
End Module
