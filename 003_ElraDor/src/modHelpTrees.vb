''' <summary>
''' Fills six tree views with fixed lists of topics: contents, index, style settings, articles,
''' glossary and videos. A seventh procedure appends a print branch to the contents tree. Each Set
''' procedure adds a top-level root per group, adds that group's entries under it, expands the
''' branch and moves on. Six of the seven procedures then select their tree's first root. All of
''' them write the same three module-level node references as scratch, so one build must finish
''' before another starts. Entries gated on udtGlobal.ProgramFlag or gsHelpFlag follow those values
''' as they stood when the procedure ran, because nothing here rebuilds a tree when they change.
''' </summary>
Module modHelpTrees

  '*******************************************************************************************
  'Purpose: Define the help contents treeview

  '*******************************************************************************************

  Private Nodx As TreeNode
  ''' <summary>
  ''' Nodx2 holds third-level nodes under Nodx. It is used by the full-screen index entries and the
  ''' print help branch.
  ''' </summary>
  Private Nodx2 As TreeNode

  ''' <summary>
  ''' RootNode, Nodx and Nodx2 are scratch references shared by every Set procedure in this module.
  ''' Each Add overwrites them, so they point only at the last node added. They carry nothing
  ''' meaningful from one call to the next.
  ''' </summary>
  Private RootNode As TreeNode

  '*******************************************************************************************
  'Purpose: Define the help contents treeview
  '	Parameter List:
  '		n/a

  '	Return Value:
  '		n/a
  '*******************************************************************************************
  Friend Sub SetHelpTree()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("PatternMaster Help")
    ' Nodes are appended without clearing tvContents, so this should run once on an empty tree or
    ' every topic appears twice. Root tags differ from the display text ("Help" for "PatternMaster
    ' Help", "Measurements" for "Measurement Charts"), so Tag and Text cannot be swapped when
    ' identifying a root. Only roots get a Tag here; child pages have none.
    RootNode.Tag = "Help"
    ' Index 0 marks a top-level topic and 1 a page, in the tree's image list. The glossary reuses
    ' the same pair.
    RootNode.ImageIndex = 0
    ' Setting SelectedImageIndex to the same value as ImageIndex keeps the icon unchanged when the
    ' node is selected. A TreeNode left with SelectedImageIndex at -1 falls back to the tree's own
    ' selected image, which could differ. The same pairing is repeated for every node in this
    ' module.
    RootNode.SelectedImageIndex = 0

    ' Nodes.Add on RootNode appends a child after any existing ones and returns it. Nodx holds
    ' that return only long enough to set its icons. Display order under a root is therefore the
    ' order of these Add calls, not the alphabetical order of the text.
    Nodx = RootNode.Nodes.Add("Activation")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' Each child block stands alone. Moving a block moves that page in the displayed list and
    ' changes the Index of every sibling after it. Anything that locates a page by its position
    ' rather than its Text would then pick a different page.
    Nodx = RootNode.Nodes.Add("Getting Started")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' Expanding each branch right after its children are added makes the tree open fully expanded.
    ' EnsureVisible scrolls to this root as it is built.
    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Navigation")
    ' Adding to tvContents.Nodes rather than RootNode.Nodes makes this a new top-level node after
    ' the Help root. For this root the Tag and the display text are the same string.
    RootNode.Tag = "Navigation"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Navigation has eleven child pages, added in the order they are listed from here down to
    ' "Program Help". None of them carries a Tag.
    Nodx = RootNode.Nodes.Add("Home Screen")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("System Settings")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Back Up Files")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Program Alerts")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Program Reminders")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Program Updates")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' Display text differs between trees for related topics. This page is "Deactivation" here,
    ' while the index lists "Deactivating Program" and "Product Deactivation". Code that matches a
    ' node by Text must use the exact string of the tree it searches.
    Nodx = RootNode.Nodes.Add("Deactivation")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Clients")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Editor")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Upgrade Wizard")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Program Help")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' Because ExpandAll runs on each root right after its children exist, every later root starts
    ' below a fully opened Navigation list of eleven pages.
    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Measurement Charts")
    RootNode.Tag = "Measurements"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Measurement Charts gets seven child pages, from "Chart Functions" to "Measuring Videos".
    Nodx = RootNode.Nodes.Add("Chart Functions")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Chart Summary")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' This page is added for every ProgramFlag. The bra entries in the style settings tree are
    ' added only when ProgramFlag is 4.
    Nodx = RootNode.Nodes.Add("Optional Bra Measures")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Optional Data")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Chart Notes")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Chart Photos")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Measuring Videos")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Style Editor")
    ' As with Navigation, the Tag and the text of this root are identical.
    RootNode.Tag = "Style Editor"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Style Editor has ten child pages, from "Classic Interface" to "Designing for Knits". This is
    ' the largest branch in the contents tree.
    Nodx = RootNode.Nodes.Add("Classic Interface")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Designer Interface")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Design Style")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Style Sketches")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Default Settings")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Fit Garment Overlay")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' The index spells this topic two ways. It has "Show Full Screen" under S and a separate "Full
    ' Screen" entry under F, whose sub-entries depend on gsHelpFlag.
    Nodx = RootNode.Nodes.Add("Show Full Screen")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Send Summary")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Style Summary")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Designing for Knits")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Save Style")
    ' "Save Style" and "Style Catalog" have no child pages, so they have nothing to expand.
    RootNode.Tag = "Save Style"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Style Catalog")
    ' Like Save Style, this root gets no children and no ExpandAll. It still takes the topic image
    ' 0, so a root is not distinguished from a page by whether it has children.
    RootNode.Tag = "Style Catalog"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Print Style")
    ' This root, tagged "Print Style", is separate from the "Print Patterns" branch that
    ' SetPrintHelpTree appends with the Tag "PRN". Both can exist in tvContents at once.
    RootNode.Tag = "Print Style"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Print Style has six child pages. "Print Screen" here has no children, unlike the "Print
    ' Screen" node in the print branch, which holds fifteen.
    Nodx = RootNode.Nodes.Add("Printing Patterns")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Reprint Patterns")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Print Summary")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Print Guide Sheet")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Print Screen")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Print Yardage Summary")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    ' After this branch, the roots Save Style and Style Catalog sit collapsed-free between Style
    ' Editor and Print Style, since they have nothing to open.
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Sewing")
    ' The Tag "Sewing Help" does not match this root's text "Sewing". It matches the text of the
    ' child added below, so looking up that string can find either node.
    RootNode.Tag = "Sewing Help"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Sewing has two pages. The second one shares its text with the root's Tag.
    Nodx = RootNode.Nodes.Add("Guide Sheets")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("Sewing Help")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    ' Sewing is the last root, so its EnsureVisible is the final scroll request before the
    ' selection below is set.
    RootNode.EnsureVisible()

    ' The first root is selected only after every branch exists, so selection events raised by the
    ' tree see the full contents. Nodes(0) always exists because the roots above are added
    ' unconditionally.
    tvContents.SelectedNode = tvContents.Nodes(0)

    ' Exit Sub placed directly before End Sub returns exactly as reaching End Sub would.
    Exit Sub

  End Sub

  '*******************************************************************************************
  'Purpose: Define the help index treeview
  '	Parameter List:
  '		n/a

  '	Return Value:
  '		n/a

  '*******************************************************************************************
  Friend Sub SetIndexTree()

    ' Index roots are single letters, each tagged with its own letter, and use images 4 and 5.
    ' Letters with no topics, such as J, L and Q, get no root at all. Nodes are appended without
    ' clearing, so a second call duplicates the index.
    RootNode = tvIndex.Nodes.Add("A")
    ' Each index root's Tag repeats its letter, so Tag and Text agree for every letter root in
    ' this tree.
    RootNode.Tag = "A"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' Index entries have no Tag, so code reading Tag on an entry gets Nothing and must use the
    ' entry's Text. A has six entries.
    Nodx = RootNode.Nodes.Add("Active Chart")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Active Style")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Adjusting for Knits")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Alerts")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Articles")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Assembling Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvIndex.Nodes.Add("B")
    RootNode.Tag = "B"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' B holds a single entry, so the B branch is one root plus one child.
    Nodx = RootNode.Nodes.Add("Back Up Files")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("C")
    ' The C root reuses the same pattern: letter as both Text and Tag, image 4 for the root.
    RootNode.Tag = "C"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' C has eleven entries, from "Calculating Yardage" to "Custom Paper Sizes".
    Nodx = RootNode.Nodes.Add("Calculating Yardage")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Calibration Square")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Chart Photos")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Chart Summary")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Classic Interface")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Classic Interface Toolbar")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Client Information")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Collars Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Compare Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Components")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Custom Paper Sizes")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvIndex.Nodes.Add("D")
    RootNode.Tag = "D"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' D has sixteen entries, the most of any index letter except P and S. They appear in the order
    ' added, for example "Decimal Chart" before "Deactivating Program", because no sorting is
    ' applied here.
    Nodx = RootNode.Nodes.Add("Darts Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Decimal Chart")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Deactivating Program")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Default Program Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Default Style Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Defaults Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Delete Chart")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Delete Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Delete Style")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Designer Interface")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Designer Interface Toolbar")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Design and Fit Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Designing Styles")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Details Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Dimensions Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Display Units")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("E")
    RootNode.Tag = "E"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' E has six entries. "Error Messages" here relates to the article "Common Error Messages", but
    ' the two texts differ.
    Nodx = RootNode.Nodes.Add("Ease Chart")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Edit Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Edit Style Record")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Edit Layout Details")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Enter Measurements")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Error Messages")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("F")
    RootNode.Tag = "F"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' F has nine second-level entries. "Full Screen" must remain the last of them for the
    ' conditional block below to attach where intended.
    Nodx = RootNode.Nodes.Add("Files")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("File Types")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Fit Garments")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Fit Help")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Fit Garment Overlay")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Fit Garment Overlay Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Fit and Design Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Folders")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Full Screen")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    ' This block attaches to Nodx, which at this point is the "Full Screen" node added just above.
    ' Moving it, or adding another F entry between that node and this block, would hang these
    ' command topics under the wrong parent. They are added only when gsHelpFlag equals
    ' "frmFullScreen"; otherwise "Full Screen" stays a plain leaf.
    If gsHelpFlag = "frmFullScreen" Then
      ' Each full-screen entry gets image 5, the same image as its parent entry, so depth is shown
      ' only by indentation. The print branch uses a separate image for its third level.
      ' Twenty-three entries are added when the condition holds.
      Nodx2 = Nodx.Nodes.Add("Align (AL)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Arc (AR)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Change Prop (CH)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Clicking")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Construction Pts (CP)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Direct Distance Entry")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Flip Vertical (FV)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Flip Horizontal (FH)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      ' Group and Ungroup are added as a pair, so they sit next to each other even though their
      ' text does not sort together.
      Nodx2 = Nodx.Nodes.Add("Group (GP)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Ungroup (GX)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Intersect (IN)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      ' Some entries carry a two-letter code in parentheses and some do not. The parentheses are
      ' part of the display text, so a lookup by Text must include them.
      Nodx2 = Nodx.Nodes.Add("Keys")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Line (LI)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Measure Distance (MS)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Measure Angle (MA)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Move Point (MP)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Open Files (FO)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Pan")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Select Objects")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Snapping")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Trap Angle")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      Nodx2 = Nodx.Nodes.Add("Zoom All (ZA)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

      ' "Zoom Window (ZW)" is the last full-screen entry. Any new one added after it still hangs
      ' under "Full Screen" while it stays inside this If.
      Nodx2 = Nodx.Nodes.Add("Zoom Window (ZW)")
      Nodx2.ImageIndex = 5
      Nodx2.SelectedImageIndex = 5

    End If

    ' Expanding the F branch also opens the full-screen command entries when they were added,
    ' since ExpandAll covers every level.
    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("G")
    RootNode.Tag = "G"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' G has four entries.
    Nodx = RootNode.Nodes.Add("Garment Dimensions")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Garments Menu")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    ' "Getting Started" also appears as a page in the contents tree. Text alone does not say which
    ' tree a node belongs to.
    Nodx = RootNode.Nodes.Add("Getting Started")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Guide Sheets")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("H")
    RootNode.Tag = "H"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' H, I, K and N each hold a single entry, so their branches expand to just one line.
    Nodx = RootNode.Nodes.Add("Home Screen")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("I")
    RootNode.Tag = "I"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    Nodx = RootNode.Nodes.Add("Interface Style")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("K")
    RootNode.Tag = "K"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' K has one entry. The index skips J, and L follows the same rule, so K is followed directly
    ' by M.
    Nodx = RootNode.Nodes.Add("Knit Fabrics")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("M")
    RootNode.Tag = "M"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' M has six entries, including "Measurement/Fit Help" with a slash in its text.
    Nodx = RootNode.Nodes.Add("Measure Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Measurement Charts")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Measurement/Fit Help")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Measurement Notes")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Measuring Videos")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Moving to New Computer")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("N")
    RootNode.Tag = "N"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' N has a single entry.
    Nodx = RootNode.Nodes.Add("Notes")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("O")
    RootNode.Tag = "O"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' O has six entries. The two "Open/Edit" entries contain slashes, which are kept as literal
    ' characters in the text.
    Nodx = RootNode.Nodes.Add("Open/Edit Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Open/Edit Style")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Open Program Folder")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Optional Data")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Optional Measurements")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Overlay Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("P")
    RootNode.Tag = "P"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' P has seventeen entries, from "Patterns Tab" to "Program Updates".
    Nodx = RootNode.Nodes.Add("Patterns Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("PDF Files")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Photos")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Pockets Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Printer Setup")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Print Guide Sheet")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Printing Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Printing to PDF")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Print Numbering")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Print Registration Marks")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Print Screen")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Print Summary")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Product Deactivation")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    ' "Program Alerts" and "Program Updates" also appear under Navigation in the contents tree,
    ' with the same text.
    Nodx = RootNode.Nodes.Add("Program Alerts")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Program Guides")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Program Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Program Updates")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("R")
    RootNode.Tag = "R"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' R has six entries.
    Nodx = RootNode.Nodes.Add("Registration Marks")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Release Notes")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Reminders")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Reprint Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Reset Defaults")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Restore Files")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("S")
    RootNode.Tag = "S"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' S has twenty-eight entries, from "Save Measurements" to "System Settings", the largest
    ' letter in the index.
    Nodx = RootNode.Nodes.Add("Save Measurements")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Save Patterns")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Save Style")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Save Summary")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Send Chart")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Send Summary")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Settings Help")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Settings Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Sewing Help")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Show Full Screen")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Sketches")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Skins")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Sleeves Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Stretch Gauge")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Catalog")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Components")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Editor")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Editor Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Notes")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Settings Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Tab")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Sketches")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Style Summary")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Summary Editor")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Summary Formats")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Support Ticket")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("System Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("T")
    RootNode.Tag = "T"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' T has four entries.
    Nodx = RootNode.Nodes.Add("Tabs")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Technical Support")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Text Settings")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Touch Screen Mode")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("U")
    RootNode.Tag = "U"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' U has three entries. "Updates" and "Program Updates" under P are separate nodes with
    ' different text.
    Nodx = RootNode.Nodes.Add("Units")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Updates")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Upgrade Wizard")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("V")
    RootNode.Tag = "V"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' V has four entries.
    Nodx = RootNode.Nodes.Add("Videos")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("View Clients")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("View Layout Details")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("View Menu")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("W")
    RootNode.Tag = "W"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' A letter root does not check its entries' text. The first two entries here begin with
    ' another word and are listed under W only because they are added to this root. W has three
    ' entries.
    Nodx = RootNode.Nodes.Add("Acme Wiki")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Acme TV")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    Nodx = RootNode.Nodes.Add("Wild Styles")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvIndex.Nodes.Add("Z")
    RootNode.Tag = "Z"
    RootNode.ImageIndex = 4
    RootNode.SelectedImageIndex = 4

    ' Z is the last letter added, so its EnsureVisible is the last scroll request before the
    ' selection.
    Nodx = RootNode.Nodes.Add("Zooms")
    Nodx.ImageIndex = 5
    Nodx.SelectedImageIndex = 5

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    ' Selection comes last so the whole index is in place before any selection event fires. The
    ' "A" root is always present.
    tvIndex.SelectedNode = tvIndex.Nodes(0)

    Exit Sub

  End Sub

  ''' <summary>
  ''' Fills tvSettings with one lettered root per group of style settings. Roots use image 2 and
  ''' settings use image 3. Several entries depend on udtGlobal.ProgramFlag, so a flag outside 1 to
  ''' 5 gets only the unconditional ones. Nodes are appended without clearing the tree first, so a
  ''' second call duplicates every letter.
  ''' </summary>
  Friend Sub SetStyleSettingsTree()

    RootNode = tvSettings.Nodes.Add("A")
    ' Letter roots in this tree, like the index roots, carry their letter as Tag.
    RootNode.Tag = "A"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' A has two settings, with no conditions on them.
    Nodx = RootNode.Nodes.Add("Armhole Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Armhole Shape")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("B")
    RootNode.Tag = "B"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' Back Vent Height and Belt Width are added for every ProgramFlag.
    Nodx = RootNode.Nodes.Add("Back Vent Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Belt Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

		' Conditional entries sit between fixed ones so the B list stays alphabetical in the order
		' added. Blousing is added for ProgramFlag 1, 2 or 5, the bra entries for 4 and Bust Cup
		' Adjustment for 1 or 5. Back Vent Height, Belt Width and Button Size are always present.
		If udtGlobal.ProgramFlag = 1 Or udtGlobal.ProgramFlag = 2 Or udtGlobal.ProgramFlag = 5 Then

			' Visual Basic's Or evaluates all three comparisons. None of them has a side effect,
			' so the result is the same as with OrElse. Blousing (flags 1, 2, 5) and the bra
			' entries (flag 4) never appear together, since no flag meets both tests.
			Nodx = RootNode.Nodes.Add("Blousing")
			Nodx.ImageIndex = 3
			Nodx.SelectedImageIndex = 3

		End If

    ' The bra settings appear only for ProgramFlag 4. This is the same flag that adds Strap Width
    ' under S and the Bras fit guide in the articles tree.
    If udtGlobal.ProgramFlag = 4 Then

      ' These nine entries all start with "Bra" and are added in a run, so they stay contiguous
      ' between Belt Width or Blousing and Button Size.
      Nodx = RootNode.Nodes.Add("Bra Center Back Height")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Center Piece Height")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Center Piece Width")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Cup Shape")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Lower Band Width")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Strap Offset")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Stretch Type")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      Nodx = RootNode.Nodes.Add("Bra Underarm Height")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

      'Upper Cup Height
      Nodx = RootNode.Nodes.Add("Bra Upper Cup Height")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

    End If

    Select Case udtGlobal.ProgramFlag
      ' Bust Cup Adjustment is limited to flags 1 and 5. It must stay ahead of Button Size to keep
      ' the alphabetical order.
      Case 1, 5

        ' Flags 1 and 5 are the only ones that add both Blousing and Bust Cup Adjustment.
        Nodx = RootNode.Nodes.Add("Bust Cup Adjustment")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

    End Select

    ' Worked count of B entries. Flag 4 gives Back Vent Height, Belt Width, nine bra entries and
    ' Button Size, which is 12. Flags 1 and 5 give 5. Flag 2 gives 4. Flag 3 or any other value
    ' gives 3.
    Nodx = RootNode.Nodes.Add("Button Size")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("C")
    RootNode.Tag = "C"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' C has eighteen settings, none of them conditional, from "Cap Ease" to "Cuff Width".
    Nodx = RootNode.Nodes.Add("Cap Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Cap Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Center Back Extension")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Center Front Extension")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Center Waist Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    ' "Cb/Waist Drop" and "Cf/Waist Drop" use mixed case and slashes in their text. A Text lookup
    ' must match them exactly.
    Nodx = RootNode.Nodes.Add("Cb/Waist Drop")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Cf/Waist Drop")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Chest Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Collar Points")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Collar Spread")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Collar Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Crotch Cut")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Crotch Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Crotch Extension")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Crotch Shape")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Crotch Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Cuff Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Cuff Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'D
    RootNode = tvSettings.Nodes.Add("D")
    RootNode.Tag = "D"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' Dart Length is unconditional and always the first D entry.
    Nodx = RootNode.Nodes.Add("Dart Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Select Case udtGlobal.ProgramFlag

      ' Dart Override shows for flags 1, 4 and 5 but not for 2 or 3.
      Case 1, 4, 5

        Nodx = RootNode.Nodes.Add("Dart Override")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

    End Select

    Select Case udtGlobal.ProgramFlag

      ' Both dart point entries share the flag 1 and 5 condition, so they appear or disappear
      ' together.
      Case 1, 5

        Nodx = RootNode.Nodes.Add("Dart Point Horizontal")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Dart Point Vertical")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

    End Select

    ' Worked count of D entries. Flags 1 and 5 give Dart Length, Dart Override, both dart points
    ' and Dart Position, which is 5. Flag 4 gives 3. Flags 2, 3 or any other value give 2.
    Nodx = RootNode.Nodes.Add("Dart Position")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("E")
    RootNode.Tag = "E"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' E has three settings.
    Nodx = RootNode.Nodes.Add("Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Elbow Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Elbow Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("F")
    RootNode.Tag = "F"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' F has four settings. "Fit Garment Overlay" also appears in the contents tree and the index,
    ' each as a separate node.
    Nodx = RootNode.Nodes.Add("Facing Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Fit Garment Overlay")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Flare")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Flare Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'G
    RootNode = tvSettings.Nodes.Add("G")
    RootNode.Tag = "G"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' G has three settings.
    Nodx = RootNode.Nodes.Add("Gathers")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Godet Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Godet Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'H
    RootNode = tvSettings.Nodes.Add("H")
    RootNode.Tag = "H"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' H has nine settings, shown in the order added. So "Hemline Gathers" sits before "Hem Move".
    Nodx = RootNode.Nodes.Add("Hem Allowance")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hem Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hemline Gathers")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hem Move")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hemline Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hem Shape Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hip Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hip Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Hip Shape")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'I
    RootNode = tvSettings.Nodes.Add("I")
    RootNode.Tag = "I"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    Nodx = RootNode.Nodes.Add("Inseam Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("K")
    RootNode.Tag = "K"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' K has three settings.
    Nodx = RootNode.Nodes.Add("Kick Pleat Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Knee Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Knee Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("L")
    RootNode.Tag = "L"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' L has two settings. The settings tree has no J or M root.
    Nodx = RootNode.Nodes.Add("Lapel Angle")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Lapel Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvSettings.Nodes.Add("N")
    RootNode.Tag = "N"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' N has ten settings, from "Neck Depth" to "Number of Pleats".
    Nodx = RootNode.Nodes.Add("Neck Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Neck Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Neck Shape")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Neck Split")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Neck Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Notch Angle")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Notch Collar Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Notch Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Notch Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Number of Pleats")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'P
    RootNode = tvSettings.Nodes.Add("P")
    RootNode.Tag = "P"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' P has seventeen settings, none conditional, from "Pant Cuff Width" to "Pocket Width".
    Nodx = RootNode.Nodes.Add("Pant Cuff Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Flare")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Hem Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Hem Move")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Inseam Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Knee Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Knee Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Panel Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pant Waist Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Peak Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pleat Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pleat Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pocket Bag Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pocket Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pocket Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pocket Opening")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Pocket Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'R
    RootNode = tvSettings.Nodes.Add("R")
    RootNode.Tag = "R"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' R has one setting.
    Nodx = RootNode.Nodes.Add("Raise Waistline")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'S
    RootNode = tvSettings.Nodes.Add("S")
    RootNode.Tag = "S"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' S holds twenty-five unconditional settings, plus Strap Width for flag 4, making 26 in that
    ' case.
    Nodx = RootNode.Nodes.Add("Seam Allowance")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Shoulder Dart Position")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Shoulder Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Shoulder Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Shoulder Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Side/Arm Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Side/Hip Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Side/Waist Drop")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Side/Waist Point")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sideseam Movement")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Skirt Gathers")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Skirt Waist Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Cap Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Cap Gathers")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Cap Height")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Cuff Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Cuff Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Elbow Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Elbow Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Flare")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Hem Circum")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Hem Allowance")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Length")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Sleeve Pleat Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    ' Strap Width follows the same ProgramFlag 4 rule as the bra entries under B.
    If udtGlobal.ProgramFlag = 4 Then

      Nodx = RootNode.Nodes.Add("Strap Width")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

    End If

    ' "Stretch Type" here is a different node and text from "Bra Stretch Type" under B, which is
    ' added only for flag 4.
    Nodx = RootNode.Nodes.Add("Stretch Type")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'T
    RootNode = tvSettings.Nodes.Add("T")
    RootNode.Tag = "T"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' T always has Torso Darts. With ProgramFlag 3 it has two entries, otherwise one.
    Nodx = RootNode.Nodes.Add("Torso Darts")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    ' Tummy Adjustment is the only settings entry limited to ProgramFlag 3.
    If udtGlobal.ProgramFlag = 3 Then

      Nodx = RootNode.Nodes.Add("Tummy Adjustment")
      Nodx.ImageIndex = 3
      Nodx.SelectedImageIndex = 3

    End If

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'U
    RootNode = tvSettings.Nodes.Add("U")
    RootNode.Tag = "U"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' U has one setting.
    Nodx = RootNode.Nodes.Add("Upper Back Dart")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'W
    RootNode = tvSettings.Nodes.Add("W")
    RootNode.Tag = "W"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' W has four settings.
    Nodx = RootNode.Nodes.Add("Waistline Width")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Waist Darts")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Waist Ease")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    Nodx = RootNode.Nodes.Add("Wild Cut")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Y
    RootNode = tvSettings.Nodes.Add("Y")
    RootNode.Tag = "Y"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' Y has one setting.
    Nodx = RootNode.Nodes.Add("Yoke Depth")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Z
    RootNode = tvSettings.Nodes.Add("Z")
    RootNode.Tag = "Z"

    RootNode.ImageIndex = 2
    RootNode.SelectedImageIndex = 2

    ' Z has one setting and is the last root, so its EnsureVisible is the final scroll before the
    ' selection.
    Nodx = RootNode.Nodes.Add("Zipper Type")
    Nodx.ImageIndex = 3
    Nodx.SelectedImageIndex = 3

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    ' The "A" root is always added, so Nodes(0) exists whatever ProgramFlag is.
    tvSettings.SelectedNode = tvSettings.Nodes(0)

    ' Reaching Exit Sub here ends the procedure exactly as End Sub would.
    Exit Sub

  End Sub


  ''' <summary>
  ''' Fills tvArticles with five group roots: Article Center, Style Guides, Fit Guides, Tutorials
  ''' and General. Only roots get a Tag; articles have none, so an article is identified by its
  ''' Text. The Bras guide depends on ProgramFlag, and as in the other trees the build ends by
  ''' selecting the first root.
  ''' </summary>
  Friend Sub SetArticlesTree()
    RootNode = tvArticles.Nodes.Add("Article Center")
    ' Root tags differ from their display text: "Get Started" for "Article Center" and "Styles"
    ' for "Style Guides". Each group has its own image (13, 8, 9, 10 and 11), while every article
    ' uses 12.
    RootNode.Tag = "Get Started"
    RootNode.ImageIndex = 13
    RootNode.SelectedImageIndex = 13

    ' Article Center holds three articles.
    Nodx = RootNode.Nodes.Add("Get Fit")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Importing Data")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Email Support")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvArticles.Nodes.Add("Style Guides")
    ' Group images differ by root (8 here), while articles keep image 12.
    RootNode.Tag = "Styles"
    RootNode.ImageIndex = 8
    RootNode.SelectedImageIndex = 8


    ' Style Guides holds twelve articles, from the four "Anatomy of" entries to "Understanding
    ' Pants".
    Nodx = RootNode.Nodes.Add("Anatomy of the Collar")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Anatomy of the Pocket")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Anatomy of the Sleeve")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Anatomy of the Sloper")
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

    RootNode = tvArticles.Nodes.Add("Fit Guides")
    ' Fit Guides, Tutorials and General have Tags equal to their text, unlike the first two roots.
    RootNode.Tag = "Fit Guides"
    RootNode.ImageIndex = 9
    RootNode.SelectedImageIndex = 9

    ' Fit Guides holds eleven articles, or twelve when ProgramFlag is 4 and Bras is added between
    ' the second and third.
    Nodx = RootNode.Nodes.Add("Abdomen and Buttocks")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Armscye, Sleeves, Biceps")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    ' The Bras guide appears only for ProgramFlag 4, matching the bra entries in the style
    ' settings tree.
    If udtGlobal.ProgramFlag = 4 Then

      Nodx = RootNode.Nodes.Add("Bras")
      Nodx.ImageIndex = 12
      Nodx.SelectedImageIndex = 12

    End If

    ' Everything from here to "Waist" is added for every ProgramFlag.
    Nodx = RootNode.Nodes.Add("Bust and Bust Darts")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Chest and Shoulder Blades")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Crotch")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Dress Fitting Guide")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Hips and Thighs")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Neck and Upper Back")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Pants Fitting Guide")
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

    'Top Level Topics
    RootNode = tvArticles.Nodes.Add("Tutorials")
    ' Tutorials uses image 10.
    RootNode.Tag = "Tutorials"
    RootNode.ImageIndex = 10
    RootNode.SelectedImageIndex = 10

    ' Tutorials holds nine articles. "Adjusting for Knits", "Custom Paper Sizes" and "Printing to
    ' PDF" also appear in the index with the same text, as separate nodes.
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

    Nodx = RootNode.Nodes.Add("Installing a PDF Driver")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Picture Your Fit")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Printing to PDF")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Projecting Your Patterns")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Tracing Patterns in PE")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'General
    'Top Level Topics
    RootNode = tvArticles.Nodes.Add("General")
    ' General uses image 11 and is the last root.
    RootNode.Tag = "General"
    RootNode.ImageIndex = 11
    RootNode.SelectedImageIndex = 11

    ' General holds three articles.
    Nodx = RootNode.Nodes.Add("Common Error Messages")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Frequently Asked Questions")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    Nodx = RootNode.Nodes.Add("Move Your Program")
    Nodx.ImageIndex = 12
    Nodx.SelectedImageIndex = 12

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Set default selected node to the top
    tvArticles.SelectedNode = tvArticles.Nodes(0)

    ' Exit Sub directly before End Sub behaves as End Sub.
    Exit Sub

  End Sub


  ''' <summary>
  ''' The glossary uses the same 0/1 image pair as the contents tree. Terms are stored in lower case
  ''' as display text, and roots are tagged with their letter.
  ''' </summary>
  Friend Sub SetGlossaryTree()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("A")
    ' The glossary's letter roots follow the same Tag-equals-letter rule as the index and settings
    ' trees.
    RootNode.Tag = "A"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' A has two terms. Terms carry no Tag, so a chosen term is known only by its lower-case Text.
    Nodx = RootNode.Nodes.Add("armscye")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("armscye markings")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("B")
    RootNode.Tag = "B"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' B has ten terms, listed in the order added. So "boning" precedes "blunting".
    Nodx = RootNode.Nodes.Add("back stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("ball point needles")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("bar tack")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("basting stitches")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("bias grainline")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("bias binding")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("blind hem")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("boning")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("blunting")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("buttonholes")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("C")
    RootNode.Tag = "C"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' C has five terms.
    Nodx = RootNode.Nodes.Add("casing")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("catch stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("clean finish")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("clipping seams")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("cutting line")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("D")
    RootNode.Tag = "D"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' D has four terms.
    Nodx = RootNode.Nodes.Add("darts")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("dart tucks")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("dart equivalents")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("directional stitching")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("E")
    RootNode.Tag = "E"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' E has three terms.
    Nodx = RootNode.Nodes.Add("ease")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("ease stitching")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("edge stitching")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("F")
    RootNode.Tag = "F"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' F has three terms.
    Nodx = RootNode.Nodes.Add("facing")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("foldline")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("fusible")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("G")
    RootNode.Tag = "G"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' G has six terms. "grain" and "grainline" are separate siblings.
    Nodx = RootNode.Nodes.Add("gathering")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("godet")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("gored seam")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("grading seams")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("grain")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("grainline")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("H")
    RootNode.Tag = "H"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Variants such as "hem - folded" are siblings of "hem", not its children. The glossary has
    ' only two levels, and the " - " is just part of the text.
    Nodx = RootNode.Nodes.Add("hem")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("hem - folded")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("hem - clean finish")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("hem - shirt tail")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("I")
    RootNode.Tag = "I"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    Nodx = RootNode.Nodes.Add("inseam")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("interfacing")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("interlining")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("K")
    RootNode.Tag = "K"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' K has one term.
    Nodx = RootNode.Nodes.Add("kick pleat")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("L")
    RootNode.Tag = "L"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' The glossary has an L root even though the index does not. Each tree's letters are chosen
    ' independently.
    Nodx = RootNode.Nodes.Add("lining")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("M")
    RootNode.Tag = "M"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' M has three terms.
    Nodx = RootNode.Nodes.Add("marking methods")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("marking symbols")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("miter")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("N")
    RootNode.Tag = "N"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' N has three terms.
    Nodx = RootNode.Nodes.Add("nap")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("non woven fabrics")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("notching seams")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("O")
    RootNode.Tag = "O"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' O has one term.
    Nodx = RootNode.Nodes.Add("overlock stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("P")
    RootNode.Tag = "P"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' P has nine terms. The four "pleats - " variants follow "pleats" as flat siblings, in the
    ' same way as the hem variants.
    Nodx = RootNode.Nodes.Add("placket")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pivot")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pleats")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pleats - box")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pleats - inverted")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pleats - knife")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pleats - trouser")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("pressing")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("princess seams")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("R")
    RootNode.Tag = "R"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' R has three terms.
    Nodx = RootNode.Nodes.Add("raw edge")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("reinforcement stitches")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    ' The abbreviation in parentheses is part of the term's text and pairs with "wrong side (WS)"
    ' under W.
    Nodx = RootNode.Nodes.Add("right side (RS)")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("S")
    RootNode.Tag = "S"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' S has fourteen terms, from "seam allowance" to "stitch width".
    Nodx = RootNode.Nodes.Add("seam allowance")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("seam finishes")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("seam line")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("seams - flat-felled")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("seams - french")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("seams - mock flat-felled")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("sleeve markings")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("selvage")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("serging")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("slip stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("stay stitching")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("stitch in the ditch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("stitch length")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("stitch width")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("T")
    RootNode.Tag = "T"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' T has four terms.
    Nodx = RootNode.Nodes.Add("tailor tacks")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("top stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("trimming seams")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("tucks")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("U")
    RootNode.Tag = "U"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' U has two terms.
    Nodx = RootNode.Nodes.Add("understitching")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("universal needles")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("W")
    RootNode.Tag = "W"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' W has one term.
    Nodx = RootNode.Nodes.Add("wrong side (WS)")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    'Top Level Topics
    RootNode = tvGlossary.Nodes.Add("Z")
    RootNode.Tag = "Z"
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0

    ' Z has seven terms: "zig zag stitch" and six "zippers - " variants.
    Nodx = RootNode.Nodes.Add("zig zag stitch")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - centered")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - exposed")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - fly")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - invisible")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - lapped")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    Nodx = RootNode.Nodes.Add("zippers - separating")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    ' Selection comes last, after all letters exist. Nodes(0) is the "A" root.
    tvGlossary.SelectedNode = tvGlossary.Nodes(0)

    ' Exit Sub here behaves the same as End Sub.
    Exit Sub

  End Sub

  '*******************************************************************************************
  'Purpose: Define the Videos treeview

  '*******************************************************************************************
  Friend Sub SetVideosTree()

    'Top Level Topics
    RootNode = tvVideos.Nodes.Add("Quick Start")
    ' Video tags are Integers, while the other trees use strings, so code reading Tag here gets a
    ' boxed number. Each group header carries the same number as its own "Introduction" child (23,
    ' 0 and 5). Choosing the header or that child therefore gives the same value.
    RootNode.Tag = 23
    ' Video groups use image 7 and individual videos use image 6.
    RootNode.ImageIndex = 7
    RootNode.SelectedImageIndex = 7

    Nodx = RootNode.Nodes.Add("Introduction")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Unlike the other trees, video entries carry a Tag. Tag is set after the icons, and the order
    ' of these assignments does not matter.
    Nodx.Tag = 23

    Nodx = RootNode.Nodes.Add("Taking Measurements")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 24

    Nodx = RootNode.Nodes.Add("Fit Garments")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Quick Start tags run 23 to 28 without gaps, in display order.
    Nodx.Tag = 25

    Nodx = RootNode.Nodes.Add("Evaluating Fit")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 26

    Nodx = RootNode.Nodes.Add("Getting Fit Assistance")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 27

    Nodx = RootNode.Nodes.Add("Defaults and Settings")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 28

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvVideos.Nodes.Add("Program")
    ' "Program" and its Introduction both carry tag 0. Zero is a real video number here, not a
    ' missing tag.
    RootNode.Tag = 0
    ' Program follows Quick Start with the same header image and a Tag that repeats its
    ' Introduction's number.
    RootNode.ImageIndex = 7
    RootNode.SelectedImageIndex = 7

    Nodx = RootNode.Nodes.Add("Introduction")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 0

    Nodx = RootNode.Nodes.Add("Measuring and Fit")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Program's tags in display order are 0, 1, 2, 38, 3, 37, 36, 4.
    Nodx.Tag = 1

    Nodx = RootNode.Nodes.Add("Style Editor - Classic Interface")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 2

    Nodx = RootNode.Nodes.Add("Style Editor - Designer Interface")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Tag numbers do not follow display order: 38 sits between 2 and 3 here, and 37 and 36 come
    ' next. The number, not the node's position, identifies the video, so a reordered entry must
    ' keep its own tag.
    Nodx.Tag = 38

    Nodx = RootNode.Nodes.Add("Style Defaults")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Style Defaults takes 3 even though it follows 38.
    Nodx.Tag = 3

    Nodx = RootNode.Nodes.Add("Style Catalog")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 37

    Nodx = RootNode.Nodes.Add("Printing")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 36

    Nodx = RootNode.Nodes.Add("Yardage Calculator")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Yardage Calculator closes the Program group with tag 4. The Measurements numbering then
    ' continues from 5.
    Nodx.Tag = 4

    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    RootNode = tvVideos.Nodes.Add("Measurements")
    ' The Measurements header shares Tag 5 with its Introduction.
    RootNode.Tag = 5
    RootNode.ImageIndex = 7
    RootNode.SelectedImageIndex = 7

    Nodx = RootNode.Nodes.Add("Introduction")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 5

    Nodx = RootNode.Nodes.Add("Marking the Body")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Tags 6, 7 and 8 follow display order for the first measuring videos.
    Nodx.Tag = 6

    Nodx = RootNode.Nodes.Add("Locating the Waistline")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 7

    Nodx = RootNode.Nodes.Add("Chest Circumference")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 8

    Select Case udtGlobal.ProgramFlag

      ' Center Front Length (tag 19) and Front Shoulder Width (tag 20) appear only when
      ' ProgramFlag is 1. Their numbers sit outside the 8 to 18 run, so leaving them out shifts no
      ' other tag.
      Case 1

        Nodx = RootNode.Nodes.Add("Center Front Length")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 19

    End Select

    ' Center Back Length is always present with tag 9, whether or not Center Front Length was
    ' added before it.
    Nodx = RootNode.Nodes.Add("Center Back Length")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 9

    ' This second Select Case repeats the flag 1 test so that Front Shoulder Width lands after
    ' Center Back Length. Folding it into the first Case 1 would place it right after Center Front
    ' Length instead.
    Select Case udtGlobal.ProgramFlag

      Case 1

        Nodx = RootNode.Nodes.Add("Front Shoulder Width")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 20

    End Select

    Nodx = RootNode.Nodes.Add("Back Shoulder Width")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    ' Back Shoulder Width takes 10. Tags 11 to 15 then follow display order through Height.
    Nodx.Tag = 10

    Nodx = RootNode.Nodes.Add("Neck Circumference")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 11

    Nodx = RootNode.Nodes.Add("Waist Circumference")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 12

    Nodx = RootNode.Nodes.Add("Hip Circumference")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 13

    Nodx = RootNode.Nodes.Add("Crotch Length")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 14

    Nodx = RootNode.Nodes.Add("Height")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 15

    Select Case udtGlobal.ProgramFlag

      ' Among flags 1 to 5, only ProgramFlag 2 omits Bicep Circumference. Any flag outside 1 to 5
      ' omits it too.
      Case 1, 3, 4, 5

        Nodx = RootNode.Nodes.Add("Bicep Circumference")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 16

    End Select

    ' Bra Cup Size is added for every ProgramFlag, unlike the bra entries in the style settings
    ' tree, which need flag 4.
    Nodx = RootNode.Nodes.Add("Bra Cup Size")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 17

    Nodx = RootNode.Nodes.Add("Weight")
    Nodx.ImageIndex = 6
    Nodx.SelectedImageIndex = 6
    Nodx.Tag = 18

    ' Worked count of Measurements videos. Flag 1 gives 16 (adding tags 19, 20 and 16). Flags 3, 4
    ' and 5 give 14 (adding 16 only). Flag 2 or any other value gives 13.
    RootNode.ExpandAll()
    RootNode.EnsureVisible()

    ' Nodes(0) is "Quick Start", so the initial selection carries Tag 23, the same as its
    ' Introduction video.
    tvVideos.SelectedNode = tvVideos.Nodes(0)

    ' Exit Sub directly before End Sub returns just as End Sub would.
    Exit Sub

  End Sub
  ''' <summary>
  ''' Appends a "Print Patterns" branch to tvContents, the same tree SetHelpTree fills, and leaves
  ''' the current selection alone. Every node at all three levels carries the Tag "PRN". The tag
  ''' only says that some print topic was chosen; the node's Text tells which one.
  ''' </summary>
  Private Sub SetPrintHelpTree()

    'Top Level Topics
    RootNode = tvContents.Nodes.Add("Print Patterns")
    ' The root is appended after any roots tvContents already has. After SetHelpTree has run, it
    ' follows Sewing.
    RootNode.ImageIndex = 0
    RootNode.SelectedImageIndex = 0
    ' Here Tag is set after the icons. The root still carries the same "PRN" value as every node
    ' below it.
    RootNode.Tag = "PRN"

    ' PDF Patterns has no children, so Print Screen is the only second-level node with entries
    ' under it.
    Nodx = RootNode.Nodes.Add("PDF Patterns")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1
    Nodx.Tag = "PRN"

    Nodx = RootNode.Nodes.Add("Print Screen")
    Nodx.ImageIndex = 1
    Nodx.SelectedImageIndex = 1
    Nodx.Tag = "PRN"

    ' These third-level entries attach to Nodx, which is now "Print Screen", not "PDF Patterns".
    ' Inserting another second-level node before this point would move the whole group under that
    ' node instead.
    Nodx2 = Nodx.Nodes.Add("All to Black")
    ' Third-level entries use image 2, the only image in this branch outside the 0 and 1 pair used
    ' for roots and pages.
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"


    ' Print Screen receives fifteen entries in all, from "All to Black" to "Update Preview", shown
    ' in the order added. So "Select Patterns" precedes "Select Pages".
    Nodx2 = Nodx.Nodes.Add("Assembling the Patterns")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Default Print Settings")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Line Width")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Middle Mouse Button")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Page Numbering")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Pop Up Menu")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Printer Setup")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Registration Marks")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    ' "Reprint Patterns" also appears as a page under Print Style. The two nodes sit under
    ' different parents, and only this one carries the "PRN" Tag.
    Nodx2 = Nodx.Nodes.Add("Reprint Patterns")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Rotate Patterns")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Scale Patterns")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Select Patterns")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Select Pages")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    Nodx2 = Nodx.Nodes.Add("Update Preview")
    Nodx2.ImageIndex = 2
    Nodx2.SelectedImageIndex = 2
    Nodx2.Tag = "PRN"

    ' ExpandAll opens all three levels, so Print Screen's fifteen entries are visible as soon as
    ' the branch is added.
    RootNode.ExpandAll()
    RootNode.EnsureVisible()

  End Sub

End Module
