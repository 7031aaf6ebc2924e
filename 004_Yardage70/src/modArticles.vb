''' <summary>
''' Supplies the help window's Article Center. It fills the tvArticles tree with five groups of
''' article titles, maps a chosen title to the HTML file that holds that article, and maps a video
''' index to a video file name. SetArticlesTree only adds nodes, so tvArticles must already point at
''' the help form's tree, which LoadHelpControlArrays sets. The leaf texts written by
''' SetArticlesTree are the keys GetArticleName matches. A title renamed in one place must be
''' renamed in the other, or that article resolves to an empty string.
''' </summary>
Module modArticles
    Private sNodeText As String = ""
    ''' <summary>
    ''' RootNode and Nodx are scratch cursors for SetArticlesTree. RootNode holds the group being
    ''' filled and Nodx holds the article just added, and each is overwritten by the next Add.
    ''' </summary>
    Private Nodx As TreeNode
    Private Nodx2 As TreeNode
    Private RootNode As TreeNode

    ''' <summary>
    ''' Looks up the file by exact match on the text of a tree node; for example, "Waist" gives
    ''' "FGWaist.htm". The result is a bare file name, and no folder part is added here.
    ''' </summary>
    Friend Function GetArticleName(sSelection As String) As String
        Select Case sSelection
            Case "Getting Started"
                Return "GettingStartedArticle.htm"
            Case "Importing Data"
                Return "ImportingData.htm"
            Case "Email Support"
                Return "SendingEmailArticle.htm"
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
            Case "Frequently Asked Questions"
                Return "PMFAQ.htm"
            Case "Move Your Program"
                Return "MovePM7.htm"
            Case "Picture Your Fit"
                Return "PictureYourFit.htm"
            Case "Power Tee"
                Return "PowerTee.htm"
            Case "Printing to PDF"
                Return "PrintingToPDF.htm"
            Case "Tracing Patterns in PE"
                Return "TracingPatterns.htm"
            Case "Collar Styles"
                Return "CollarPics.htm"
            Case "Sleeve Styles"
                Return "SleevePics.htm"
            Case "Custom Paper Sizes"
                Return "CustomPaperSizes.htm"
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
            ' Unknown titles return an empty string rather than raising. This includes group nodes
            ' such as "Article Center" or "Fit Guides", so an empty result means the selection is
            ' not an article.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Builds the tree one group at a time: it adds the group node to tvArticles, sets its Tag and
    ''' icon, adds its articles under it, then expands it. Nothing clears tvArticles first, so a
    ''' second call appends a second copy of every group.
    ''' </summary>
    Friend Sub SetArticlesTree()
        RootNode = tvArticles.Nodes.Add("Article Center")
        ' Only group nodes receive a Tag, and article leaves get none. The Tag need not equal the
        ' display text; here "Article Center" carries "Get Started".
        RootNode.Tag = "Get Started"
        RootNode.ImageIndex = 13
        ' Setting SelectedImageIndex to the same value as ImageIndex keeps the icon from switching
        ' when the node is selected. Every article leaf below uses 12 in the same way.
        RootNode.SelectedImageIndex = 13
        ' Add sub nodes under this node
        Nodx = RootNode.Nodes.Add("Getting Started")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Importing Data")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Email Support")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        ' ExpandAll opens the group so its articles show without a click, and EnsureVisible
        ' scrolls the view to it. Each group repeats this pair after its last leaf.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Style Guides
        RootNode = tvArticles.Nodes.Add("Style Guides")
        RootNode.Tag = "Styles"
        RootNode.ImageIndex = 8
        RootNode.SelectedImageIndex = 8
        ' Add sub nodes under this node
        Nodx = RootNode.Nodes.Add("Anatomy of the Collar")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Anatomy of the Pocket")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Anatomy of the Sleeve")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Collar Styles")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Sleeve Styles")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Fit and Flatter a Tummy")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Adaptive Clothing Options")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Power Tee")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Ease")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Darts")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Pants")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Fit Guides
        RootNode = tvArticles.Nodes.Add("Fit Guides")
        RootNode.Tag = "Fit Guides"
        RootNode.ImageIndex = 9
        RootNode.SelectedImageIndex = 9
        ' Add sub nodes under this node
        Nodx = RootNode.Nodes.Add("Abdomen and Buttocks")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Armscye, Sleeves, Biceps")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Bust and Bust Darts")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Chest and Shoulder Blades")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Crotch")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Hips and Thighs")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Neck and Upper Back")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Shoulders")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Waist")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Tutorials
        RootNode = tvArticles.Nodes.Add("Tutorials")
        RootNode.Tag = "Tutorials"
        RootNode.ImageIndex = 10
        RootNode.SelectedImageIndex = 10
        ' Add sub nodes under this node
        Nodx = RootNode.Nodes.Add("Adjusting for Knits")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Custom Paper Sizes")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Color Blocking")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Editing Digital Photos")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Picture Your Fit")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Printing to PDF")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Tracing Patterns in PE")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        'General
        RootNode = tvArticles.Nodes.Add("General")
        RootNode.Tag = "General"
        RootNode.ImageIndex = 11
        RootNode.SelectedImageIndex = 11
        ' Add sub nodes under this node
        Nodx = RootNode.Nodes.Add("Common Error Messages")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Frequently Asked Questions")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Move Your Program")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Our Sewing Friends")
        Nodx.ImageIndex = 12
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Selecting Nodes(0), the Article Center group, once all five groups exist puts the
        ' highlight at the top of the tree. Otherwise it would sit where the last EnsureVisible
        ' scrolled.
        tvArticles.SelectedNode = tvArticles.Nodes(0)
    End Sub

    ''' <summary>
    ''' Maps a zero-based video position to its .mp4 file name; for example, 2 gives
    ''' "PMPrinting.mp4". Any index outside 0 to 3, including -1, returns an empty string.
    ''' </summary>
    Friend Function GetVideoName(iMovieIndex As Integer) As String
        Select Case iMovieIndex
            Case 0
                Return "IntroToPM.mp4"
            Case 1
                Return "PMStyleCatalog.mp4"
            Case 2
                Return "PMPrinting.mp4"
            Case 3
                Return "PMYardageCalculator.mp4"
            Case Else
                Return ""
        End Select
    End Function
End Module
