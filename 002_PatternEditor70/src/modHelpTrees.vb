''' <summary>
''' Builds the two help-index tree views and maps numbered help videos to file paths. SetCommandTree
''' fills tvIndex with one top-level node per initial letter and one child per command or topic.
''' SetVideosTree fills tvVideos with category nodes whose children carry an integer Tag from 0 to
''' 31, each used once. GetVideoName turns one of those integers into a full .mp4 path under the
''' system folder. Both builders reuse the same module-level node variables as cursors and select
''' the first top-level node once their nodes are added.
''' </summary>
Module modHelpTrees
    ''' <summary>
    ''' Cursor for the most recently added child entry, shared by both tree builders. It is
    ''' overwritten on every Add, so after a builder finishes it holds that tree's last leaf.
    ''' </summary>
    Private Nodx As TreeNode
    Private Nodx2 As TreeNode
    ''' <summary>
    ''' Cursor for the current top-level group node, shared by both builders. Reassigning it never
    ''' removes a group, because each group already lives in its tree's Nodes collection.
    ''' </summary>
    Private RootNode As TreeNode

    ''' <summary>
    ''' Appends the command index to tvIndex, group by group and child by child, in the exact order
    ''' written. The control is not cleared first, so a second call adds a second full set of letter
    ''' groups after the first.
    ''' </summary>
    Friend Sub SetCommandTree()
        'build the command tree
        RootNode = tvIndex.Nodes.Add("A")           '1
        ' In this tree only the letter groups get a Tag, and it repeats the group text. A node
        ' whose Tag is Nothing is therefore a command entry rather than a heading.
        RootNode.Tag = "A"
        ' Image 0 marks a group heading and image 1 marks an entry. Setting SelectedImageIndex to
        ' the same value keeps the icon unchanged when the node is selected.
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Entry text holds the command name with its typed shortcut code in parentheses. Some
        ' entries instead show a key combination such as Ctrl G, or a topic name with no code.
        Nodx = RootNode.Nodes.Add("Align (AL)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Arc (AR)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' ExpandAll opens the group so its entries show without a click. EnsureVisible scrolls the
        ' control so the group heading is in view, and each later group does the same in turn.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Starting the next group just repoints RootNode. The "A" group stays in tvIndex.Nodes
        ' with its two entries already attached.
        RootNode = tvIndex.Nodes.Add("C")           '2
        RootNode.Tag = "C"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Calculate and Scale (CT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Calculator (CA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Change Prop (CH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' Entries appear in insertion order unless the control itself sorts. That is why
        ' "Clicking" sits ahead of "Circle" here.
        Nodx = RootNode.Nodes.Add("Clicking")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Circle (CI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Command Line")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Construction Pts (CP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Copy Objects (CO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Copy Radial (RC)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Curve (CV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Each group repeats the same pattern: add the heading, tag it with its letter, give it
        ' image 0, add entries with image 1, then expand and scroll to it.
        RootNode = tvIndex.Nodes.Add("D")           '4
        RootNode.Tag = "D"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Dart Transfer (DT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Delete Invalid Objects (DI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Direct Distance Entry")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("F")           '6
        RootNode.Tag = "F"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Fill Symbol")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Flip Horizontal (FH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Flip Vertical (FV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("G")           '7
        RootNode.Tag = "G"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Grid")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' Here the parentheses hold a keyboard combination instead of a two-letter command code.
        ' The text is display-only, so nothing parses it.
        Nodx = RootNode.Nodes.Add("Group (Ctrl G)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("I")           '8
        RootNode.Tag = "I"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Intersect (IN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("K")           '9
        RootNode.Tag = "K"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Keys")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("L")           '10
        RootNode.Tag = "L"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Line (LI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Locate Mid Point (LM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Locate Points (LP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' The M group holds seven entries, in the order added here.
        RootNode = tvIndex.Nodes.Add("M")          '13
        RootNode.Tag = "M"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Measure")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Measure Angle (MA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Measure Distance (MS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Mirror (MI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Move Dart Point (MD)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Move Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Move Point (MP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("O")           '15
        RootNode.Tag = "O"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Object Settings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Offset (OF)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Open Files (Ctrl O)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Ortho Mode")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("P")           '19
        RootNode.Tag = "P"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Place Symbol (PS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Point (PO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Point Types")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Print (FP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("R")           '20
        RootNode.Tag = "R"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Rectangle (RE)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Reprint Files")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Rotate (RO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Rotate by Angle (RA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Rotate by Units (RU)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' The S group is the largest, with eleven entries added in the order below.
        RootNode = tvIndex.Nodes.Add("S")           '22
        RootNode.Tag = "S"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Save File As (FA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Save File (Ctrl S)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Scale (SZ)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Scissors (BR)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Segment (SG)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Select Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Slash/Pivot (SV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Slash/Spread (SS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Snapping")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Specification (SK)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Square Line (SQ)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' The T entries are not alphabetical. Tape Measure, Trap Angle, Touch Screen Mode and Text
        ' show in exactly this sequence unless the control sorts.
        RootNode = tvIndex.Nodes.Add("T")           '24
        RootNode.Tag = "T"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Tape Measure (TM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Trap Angle")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Touch Screen Mode")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Text (TE)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvIndex.Nodes.Add("U")           '28
        RootNode.Tag = "U"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Ungroup (Ctrl U)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx = RootNode.Nodes.Add("Undo (Ctrl Z)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Z is the last group added, so it ends up as the last top-level node in tvIndex.
        RootNode = tvIndex.Nodes.Add("Z")           '30
        RootNode.Tag = "Z"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Zooms")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        'set the initial node selection
        tvIndex.SelectedNode = tvIndex.Nodes(0)
    End Sub

    ''' <summary>
    ''' Appends the video index to tvVideos. Each leaf's integer Tag is the number GetVideoName maps
    ''' to a movie file, so the Tag, not the display text or position, decides which video plays. As
    ''' with the command tree, nothing is cleared first.
    ''' </summary>
    Friend Sub SetVideosTree()
        'build the video tree
        RootNode = tvVideos.Nodes.Add("General")        '1
        RootNode.Tag = "A"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Every video leaf, unlike command leaves, gets a Tag. A node with an Integer Tag is a
        ' playable entry, while a String Tag marks a category.
        Nodx = RootNode.Nodes.Add("Intro to PE")        '0
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' For example, this Tag of 0 reaches GetVideoName as iMovieIndex 0, which gives the path
        ' ending in "PEIntro.mp4".
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Point Types")        '1
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 1
        Nodx = RootNode.Nodes.Add("Clicking/Snapping")  '2
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 2
        Nodx = RootNode.Nodes.Add("Selecting Objects")  '3
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 3
        Nodx = RootNode.Nodes.Add("Moving Objects")     '4
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 4
        Nodx = RootNode.Nodes.Add("Zooms")              '5
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 5
        Nodx = RootNode.Nodes.Add("Group Objects")     '6
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 6
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvVideos.Nodes.Add("Create")         '2
        RootNode.Tag = "B"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Numbering carries on from the General group, so Create's first video is 7 ("Lines.mp4")
        ' rather than restarting at 0.
        Nodx = RootNode.Nodes.Add("Draw Lines")         '7
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 7
        Nodx = RootNode.Nodes.Add("Draw Arcs")          '8
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 8
        Nodx = RootNode.Nodes.Add("Draw Circles")       '9
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 9
        Nodx = RootNode.Nodes.Add("Draw Rectangles")    '10
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 10
        Nodx = RootNode.Nodes.Add("Draw Text")          '11
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 11
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvVideos.Nodes.Add("Design")         '3
        RootNode.Tag = "C"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Design covers indexes 12 through 16. For example, "Move Dart Point" with Tag 16 resolves
        ' to "MoveDartPoint.mp4".
        Nodx = RootNode.Nodes.Add("Dart Transfer")      '12
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 12
        Nodx = RootNode.Nodes.Add("Slash/Spread")       '13
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 13
        Nodx = RootNode.Nodes.Add("Slash/Pivot")        '14
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 14
        Nodx = RootNode.Nodes.Add("True Dart")          '15
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 15
        Nodx = RootNode.Nodes.Add("Move Dart Point")          '16
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = tvVideos.Nodes.Add("Tools")          '4
        RootNode.Tag = "D"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Tools uses 17 through 28 and then jumps to 30 and 31. Index 29 belongs to the Measure
        ' group added afterward.
        Nodx = RootNode.Nodes.Add("Align Objects")      '17
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 17
        Nodx = RootNode.Nodes.Add("Copy Objects")       '18
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 18
        Nodx = RootNode.Nodes.Add("Intersect")          '19
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 19
        Nodx = RootNode.Nodes.Add("Locate Points")      '20
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 20
        Nodx = RootNode.Nodes.Add("Mirror")       '21
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 21
        Nodx = RootNode.Nodes.Add("Move Points")       '22
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 22
        Nodx = RootNode.Nodes.Add("Offset")       '23
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 23
        Nodx = RootNode.Nodes.Add("Rotate by Angle")       '24
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 24
        Nodx = RootNode.Nodes.Add("Rotate by Units")       '25
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 25
        Nodx = RootNode.Nodes.Add("Scale")       '26
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 26
        Nodx = RootNode.Nodes.Add("Scissors")       '27
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 27
        Nodx = RootNode.Nodes.Add("Segment")       '28
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 28
        ' This is the one place where the order of nodes and the Tag numbers part ways. The node
        ' follows Segment (28) but carries 30, which GetVideoName maps to "SquareLine.mp4".
        Nodx = RootNode.Nodes.Add("Square Line")       '30
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 30
        Nodx = RootNode.Nodes.Add("Calculate and Scale")       '31
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 31
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Last category, tagged "E". Its single child fills the index 29 that Tools skipped.
        RootNode = tvVideos.Nodes.Add("Measure")         '4
        RootNode.Tag = "E"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Tag 29 resolves to "Measure.mp4". This completes the 0–31 set with each index appearing
        ' exactly once across all categories.
        Nodx = RootNode.Nodes.Add("Measuring Tools")      '29
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = 29
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        'set the initial node selection
        tvVideos.SelectedNode = tvVideos.Nodes(0)
    End Sub

    ''' <summary>
    ''' Maps a video index from a tvVideos leaf Tag to a full file path. It joins the system path,
    ''' the fixed "\Movies\PE\" folder and one file name chosen by the Select Case. Any index
    ''' outside 0–31 yields an empty string, so callers should treat "" as no video.
    ''' </summary>
    Private Function GetVideoName(iMovieIndex As Integer) As String
        Dim sPath As String
        'returns the name of the movie for the passed index
        'lookup the movie
        sPath = gsSystemPath & "\Movies\PE\"
        ' The empty default is assigned before the Try. If anything fails, the function still
        ' returns "" instead of an unset value.
        GetVideoName = ""
        Try
            'the first 7 movies are in the general section
            Select Case iMovieIndex
                Case 0
                    GetVideoName = sPath & "PEIntro.mp4"
                Case 1
                    GetVideoName = sPath & "Points.mp4"
                Case 2
                    GetVideoName = sPath & "ClickSnap.mp4"
                Case 3
                    GetVideoName = sPath & "Select.mp4"
                Case 4
                    GetVideoName = sPath & "MovingObjects.mp4"
                Case 5
                    GetVideoName = sPath & "Zooms.mp4"
                Case 6
                    GetVideoName = sPath & "GroupObjects.mp4"
                Case 7
                    GetVideoName = sPath & "Lines.mp4"
                Case 8
                    GetVideoName = sPath & "Arcs.mp4"
                Case 9
                    GetVideoName = sPath & "Circles.mp4"
                Case 10
                    GetVideoName = sPath & "Rectangles.mp4"
                Case 11
                    GetVideoName = sPath & "Text.mp4"
                Case 12
                    GetVideoName = sPath & "DartTransfer.mp4"
                Case 13
                    GetVideoName = sPath & "SlashSpread.mp4"
                Case 14
                    GetVideoName = sPath & "SlashPivot.mp4"
                Case 15
                    GetVideoName = sPath & "TrueDart.mp4"
                Case 16
                    GetVideoName = sPath & "MoveDartPoint.mp4"
                Case 17
                    GetVideoName = sPath & "Align.mp4"
                Case 18
                    GetVideoName = sPath & "Copy.mp4"
                Case 19
                    GetVideoName = sPath & "Intersect.mp4"
                Case 20
                    GetVideoName = sPath & "LocatePoints.mp4"
                Case 21
                    GetVideoName = sPath & "Mirror.mp4"
                Case 22
                    GetVideoName = sPath & "MovePoints.mp4"
                Case 23
                    GetVideoName = sPath & "Offset.mp4"
                Case 24
                    GetVideoName = sPath & "RotateAngle.mp4"
                Case 25
                    GetVideoName = sPath & "RotateUnits.mp4"
                Case 26
                    GetVideoName = sPath & "Scale.mp4"
                Case 27
                    GetVideoName = sPath & "Scissors.mp4"
                Case 28
                    GetVideoName = sPath & "Segment.mp4"
                Case 29
                    GetVideoName = sPath & "Measure.mp4"
                Case 30
                    GetVideoName = sPath & "SquareLine.mp4"
                Case 31
                    GetVideoName = sPath & "CalcScale.mp4"
                ' Negative numbers and anything above 31 fall through to here. Any such index
                ' gives the same empty result as the default.
                Case Else
                    GetVideoName = ""
            End Select
        Catch ex As Exception
            ' The current method's name is read by reflection and passed along with the exception.
            ' This lets the shared error routine report where the failure happened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' After GeneralError returns, the function does not rethrow. The caller gets whatever
            ' value was last assigned, which is "" at minimum.
            GeneralError(sProcName, ex)
        End Try
    End Function

End Module
