''' <summary>
''' Maps help-article captions to .htm file names and tutorial video indexes to relative .mp4 paths,
''' and fills the tvArticles tree with the captions users pick from. SetArticlesTree adds five
''' category nodes, each holding article nodes whose Text is the same caption that GetArticleName
''' switches on, so a node's text and its Case label must stay identical or the lookup returns an
''' empty string. The module-level node fields are scratch variables that SetArticlesTree reuses
''' while building, so they hold only the last nodes it added. GetVideoName is independent of the
''' tree and keys on a zero-based integer instead of text.
''' </summary>
Module modArticles
    ''' <summary>
    ''' Reused for each article node in turn, so after SetArticlesTree it refers only to the last
    ''' one added ("Our Sewing Friends").
    ''' </summary>
    Private Nodx As Windows.Forms.TreeNode
    Private Nodx2 As Windows.Forms.TreeNode
    ''' <summary>
    ''' Reused for each category, so after SetArticlesTree it refers to the "General" node, not the
    ''' first root.
    ''' </summary>
    Private RootNode As Windows.Forms.TreeNode
    Private sNodeText As String = ""

    ''' <summary>
    ''' Finds the file by exact text match on the caption; there is no trimming. Category captions
    ''' such as "Article Center" or "Style Guides" have no Case, so they fall through to the empty
    ''' result. For example, "Shoulders" gives "FGShoulders.htm", and "shoulders " gives "".
    ''' </summary>
    Friend Function GetArticleName(ByVal sSelection As String) As String
        Select Case sSelection
            ' File names often differ from their captions ("Email Support" becomes
            ' "SendingEmailArticle.htm"), so the caption, not the file name, is the key callers
            ' must pass.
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
            ' Captions from the Fit Guides category map to files with an FG prefix; the order of
            ' Cases here does not follow the tree order and does not affect the result.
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
        End Select
        ' Reached for any caption without a Case, including a Nothing argument, which VB compares
        ' equal to an empty string; callers get "" rather than an exception.
        Return ""
    End Function

    ''' <summary>
    ''' Only appends nodes and never clears tvArticles, so a second call adds a duplicate copy of
    ''' every category and article.
    ''' </summary>
    Friend Sub SetArticlesTree()
        RootNode = tvArticles.Nodes.Add("Article Center")
        ' The Tag is a category key that differs from the caption for two roots ("Get Started"
        ' here, "Styles" below), so code comparing Tag values must use these strings, not the
        ' visible text.
        RootNode.Tag = "Get Started"
        ' Each category gets its own folder image index (13, 8, 9, 10, 11), while every article
        ' node uses 12; setting SelectedImageIndex to the same value keeps the icon unchanged when
        ' the node is selected.
        RootNode.ImageIndex = 13 'INote folder
        RootNode.SelectedImageIndex = 13
        ' Each article caption added here must match a Case label in GetArticleName character for
        ' character, or selecting it yields no file name.
        Nodx = RootNode.Nodes.Add("Getting Started")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Importing Data")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Email Support")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        ' ExpandAll opens this category's children and EnsureVisible scrolls the root into view;
        ' every category repeats this, so all five start expanded.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Display order comes only from the sequence of Add calls, so reordering these blocks
        ' reorders the tree without affecting GetArticleName.
        RootNode = tvArticles.Nodes.Add("Style Guides")
        RootNode.Tag = "Styles"
        RootNode.ImageIndex = 8 'INote folder
        RootNode.SelectedImageIndex = 8
        Nodx = RootNode.Nodes.Add("Anatomy of the Collar")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Anatomy of the Pocket")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Anatomy of the Sleeve")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Collar Styles")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Sleeve Styles")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Fit and Flatter a Tummy")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Adaptive Clothing Options")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Power Tee")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Ease")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Darts")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Understanding Pants")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' These nine article nodes are added in alphabetical order; keeping that order is a choice
        ' made here, not something the TreeView enforces.
        RootNode = tvArticles.Nodes.Add("Fit Guides")
        RootNode.Tag = "Fit Guides"
        RootNode.ImageIndex = 9 'INote folder
        RootNode.SelectedImageIndex = 9
        Nodx = RootNode.Nodes.Add("Abdomen and Buttocks")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Armscye, Sleeves, Biceps")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Bust and Bust Darts")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Chest and Shoulder Blades")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Crotch")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Hips and Thighs")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Neck and Upper Back")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Shoulders")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Waist")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Adds the tutorials category; like the others it needs a matching Case in GetArticleName
        ' for each child it lists.
        RootNode = tvArticles.Nodes.Add("Tutorials")
        RootNode.Tag = "Tutorials"
        RootNode.ImageIndex = 10 'INote folder
        RootNode.SelectedImageIndex = 10
        Nodx = RootNode.Nodes.Add("Adjusting for Knits")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Custom Paper Sizes")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Color Blocking")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Editing Digital Photos")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Picture Your Fit")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Printing to PDF")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Tracing Patterns in PE")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Adds the last category; its EnsureVisible is the final scroll request before the
        ' selection below.
        RootNode = tvArticles.Nodes.Add("General")
        RootNode.Tag = "General"
        RootNode.ImageIndex = 11 'INote folder
        RootNode.SelectedImageIndex = 11
        Nodx = RootNode.Nodes.Add("Common Error Messages")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Frequently Asked Questions")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Move Your Program")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        Nodx = RootNode.Nodes.Add("Our Sewing Friends")
        Nodx.ImageIndex = 12     'document
        Nodx.SelectedImageIndex = 12
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Selects the first root, "Article Center", which raises the tree's selection events; its
        ' caption has no Case in GetArticleName, so any lookup on the initial selection returns
        ' "".
        tvArticles.SelectedNode = tvArticles.Nodes(0)
    End Sub

    ''' <summary>
    ''' Maps a zero-based video index to a path relative to some base folder; no folder is prepended
    ''' here. The valid range is 0 to 31 with no gaps: 12 gives "PE\DartTransfer.mp4", while 32 or
    ''' -1 gives "".
    ''' </summary>
    Friend Function GetVideoName(ByVal iMovieIndex As Integer) As String
        Select Case iMovieIndex
            ' The indexes are positional, so adding a video in the middle means renumbering every
            ' later Case and whatever list supplies the index.
            Case 0
                Return "PE\PEIntro.mp4"
            Case 1
                Return "PE\Points.mp4"
            Case 2
                Return "PE\ClickSnap.mp4"
            Case 3
                Return "PE\Select.mp4"
            Case 4
                Return "PE\MovingObjects.mp4"
            Case 5
                Return "PE\Zooms.mp4"
            Case 6
                Return "PE\GroupObjects.mp4"
            Case 7
                Return "PE\Lines.mp4"
            Case 8
                Return "PE\Arcs.mp4"
            Case 9
                Return "PE\Circles.mp4"
            Case 10
                Return "PE\Rectangles.mp4"
            Case 11
                Return "PE\Text.mp4"
            Case 12
                Return "PE\DartTransfer.mp4"
            Case 13
                Return "PE\SlashSpread.mp4"
            Case 14
                Return "PE\SlashPivot.mp4"
            Case 15
                Return "PE\TrueDart.mp4"
            Case 16
                Return "PE\MoveDartPoint.mp4"
            Case 17
                Return "PE\Align.mp4"
            Case 18
                Return "PE\Copy.mp4"
            Case 19
                Return "PE\Intersect.mp4"
            Case 20
                Return "PE\LocatePoints.mp4"
            Case 21
                Return "PE\Mirror.mp4"
            Case 22
                Return "PE\MovePoints.mp4"
            Case 23
                Return "PE\Offset.mp4"
            Case 24
                Return "PE\RotateAngle.mp4"
            Case 25
                Return "PE\RotateUnits.mp4"
            Case 26
                Return "PE\Scale.mp4"
            Case 27
                Return "PE\Scissors.mp4"
            Case 28
                Return "PE\Segment.mp4"
            Case 29
                Return "PE\Measure.mp4"
            Case 30
                Return "PE\SquareLine.mp4"
            Case 31
                Return "PE\CalcScale.mp4"
            ' Any index outside 0 to 31 returns an empty string instead of raising an error, so
            ' callers must check for "" before using the path.
            Case Else
                Return ""
        End Select
    End Function

End Module
