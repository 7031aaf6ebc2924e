' Stripes and plaids (frmStripes, frmSelectStripe) and the layout details of styles (frmLayoutDetails).
Public Class StripeAndDetailTests

    <Xunit.Fact>
    Public Sub Stripes_AddsPreviewsAndDeletesAStripe()
        OnUi(Sub()
                 Example()
                 ' −1 marks a value the handler never set.
                 Dim iPreview As Integer = -1
                 Dim iRows As Integer = -1
                 WhenShown(Of Yardage70.frmStripes)(Sub(f)
                                                         f.txtStripeName.Text = "Gingham"
                                                         ' A 2 × 2 repeat with one stripe each way, each 0.5
                                                         ' wide: the width stripe is red and the length
                                                         ' stripe blue.
                                                         f.txtRepeatLength.Text = "2" : f.txtRepeatWidth.Text = "2"
                                                         f.txtNumHStripes.Text = "1" : f.txtNumVStripes.Text = "1"
                                                         f.txtWidth0.Text = "0.5" : f.cboWidth0.Color = Color.Red
                                                         f.txtLength0.Text = "0.5" : f.cboLength0.Color = Color.Blue
                                                         f.btnSave.PerformClick()
                                                         ' Counted inside the handler, after Save and before
                                                         ' Delete removes the row.
                                                         iRows = CInt(Scalar("SELECT COUNT(*) FROM Stripes WHERE StripeName = 'Gingham' AND RepeatWidth = 2"))
                                                         ' Walks the preview canvas with First and Next,
                                                         ' counting every entity; two are expected for this
                                                         ' stripe.
                                                         Dim h As Long, b As Boolean = f.CAD1.First(h)
                                                         iPreview = 0
                                                         While b : iPreview += 1 : b = f.CAD1.Next(h) : End While
                                                         f.lstStripes.SelectedItem = "Gingham"
                                                         f.btnDelete.PerformClick()
                                                         f.btnDone.PerformClick()
                                                     End Sub)
                 ' Three answers for the job's three prompts, taken in order.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(0) : qAnswers.Enqueue(2)
                 Main.btnStripes.PerformClick()
                 Xunit.Assert.Equal(1, iRows)
                 Xunit.Assert.Equal(2, iPreview)
                 Xunit.Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Stripes")))
                 ' After Done the active canvas is Main.CAD1 again, not the form's preview.
                 Xunit.Assert.Same(Main.CAD1, Yardage70.modYCGlobals.gActiveCAD)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub Stripes_EditsAStoredStripeAndClears()
        OnUi(Sub()
                 Example()
                 ' A 4 × 4 repeat with one stripe each way, each 1 wide.
                 Scalar("INSERT INTO Stripes(StripeName, RepeatWidth, RepeatLength, NumHorzStripes, NumVertStripes, Width0, WidthColor0, Length0, LengthColor0) VALUES ('Check', 4, 4, 1, 1, 1, -65536, 1, -16776961)")
                 Dim sWidth As String = "", sCleared As String = ""
                 WhenShown(Of Yardage70.frmStripes)(Sub(f)
                                                         f.lstStripes.SelectedItem = "Check"
                                                         f.btnOpen.PerformClick()
                                                         ' Open fills the form from the row, so RepeatWidth
                                                         ' shows as "4".
                                                         sWidth = f.txtRepeatWidth.Text
                                                         f.txtRepeatWidth.Text = "3"
                                                         f.btnSave.PerformClick()
                                                         ' New clears the form for the next stripe.
                                                         f.btnNew.PerformClick()
                                                         ' The name, repeat width and preview emptiness are
                                                         ' joined with '|' so one assertion checks all three:
                                                         ' "|0|True".
                                                         sCleared = f.txtStripeName.Text & "|" & f.txtRepeatWidth.Text & "|" & f.CAD1.IsDrawingEmpty()
                                                         f.btnDone.PerformClick()
                                                     End Sub)
                 ' Four answers for the four prompts; the third message shown, at index 2, is the
                 ' save confirmation.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(2) : qAnswers.Enqueue(0) : qAnswers.Enqueue(2)
                 Main.btnStripes.PerformClick()
                 Xunit.Assert.Equal("4", sWidth)
                 Xunit.Assert.Equal("Stripe/plaid record has been saved.", lstShown(2))
                 Xunit.Assert.Equal("|0|True", sCleared)
                 ' The edit replaced the row's width with 3 and added no second row.
                 Xunit.Assert.Equal(3.0, CDbl(Scalar("SELECT RepeatWidth FROM Stripes WHERE StripeName = 'Check'")))
                 Xunit.Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM Stripes")))
             End Sub)
    End Sub

    ' In centimetres a stored stripe shows its repeat in centimetres, and saving it again keeps the
    ' stored repeat.
    <Xunit.Fact>
    Public Sub Stripes_KeepsTheRepeatOfAStoredStripeInCentimetres()
        OnUi(Sub()
                 Example()
                 Scalar("INSERT INTO Stripes(StripeName, RepeatWidth, RepeatLength, NumHorzStripes, NumVertStripes, Width0, WidthColor0, Length0, LengthColor0) VALUES ('Check', 4, 4, 1, 1, 1, -65536, 1, -16776961)")
                 Dim sWidth As String = ""
                 ' In centimetres the stored repeat of 4 in shows as 4 × 2.54 = 10.16; saving
                 ' without edits must leave 4 stored, not 10.16.
                 Main.btnUnits.PerformClick()
                 ' Units is toggled back in Finally so that a failed assertion does not leave Main
                 ' in centimetres.
                 Try
                     WhenShown(Of Yardage70.frmStripes)(Sub(f)
                                                             f.lstStripes.SelectedItem = "Check"
                                                             f.btnOpen.PerformClick()
                                                             sWidth = f.txtRepeatWidth.Text
                                                             f.btnSave.PerformClick()
                                                             f.btnDone.PerformClick()
                                                         End Sub)
                     ' Three answers for the three prompts, in order.
                     qAnswers.Enqueue(2) : qAnswers.Enqueue(2) : qAnswers.Enqueue(0)
                     Main.btnStripes.PerformClick()
                 Finally
                     Main.btnUnits.PerformClick()
                 End Try
                 Xunit.Assert.Equal("10.16", sWidth)
                 Xunit.Assert.Equal(4.0, CDbl(Scalar("SELECT RepeatWidth FROM Stripes WHERE StripeName = 'Check'")), 6)
                 Xunit.Assert.Equal(4.0, CDbl(Scalar("SELECT RepeatLength FROM Stripes WHERE StripeName = 'Check'")), 6)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ShowStripes_DrawsTheChosenStripeOverTheFabric()
        OnUi(Sub()
                 Example()
                 LayPieces()
                 Setup("45", False)
                 Scalar("INSERT INTO Stripes(StripeName, RepeatWidth, RepeatLength, NumHorzStripes, NumVertStripes, Width0, WidthColor0, Length0, LengthColor0) VALUES ('Check', 4, 4, 1, 1, 1, -65536, 1, -16776961)")
                 WhenShown(Of Yardage70.frmSelectStripe)(Sub(f)
                                                              f.lstStripes.SelectedItem = "Check"
                                                              f.btnSelect.PerformClick()
                                                          End Sub)
                 Main.btnShowStripes.PerformClick()
                 ' With a stripe chosen, the stripes are shown as more than ten entities in
                 ' Ents(-1, 41), and Main.CAD1 is the active canvas again.
                 Xunit.Assert.True(Yardage70.modYCGlobals.gbShowStripePlaid)
                 Xunit.Assert.Same(Main.CAD1, Yardage70.modYCGlobals.gActiveCAD)
                 Xunit.Assert.True(Ents(-1, 41).Count > 10)
                 ' A second click hides the stripes and leaves Ents(-1, 41) empty.
                 Main.btnShowStripes.PerformClick()
                 Xunit.Assert.Empty(Ents(-1, 41))
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub ShowStripes_CancelledGivesTheDrawingBack()
        OnUi(Sub()
                 Example()
                 LayPieces()
                 Setup("45", False)
                 WhenShown(Of Yardage70.frmSelectStripe)(Sub(f) f.btnCancel.PerformClick())
                 Main.btnShowStripes.PerformClick()
                 Xunit.Assert.Same(Main.CAD1, Yardage70.modYCGlobals.gActiveCAD)
                 ' Cancel leaves no stripe entities and gives the active canvas back to Main.CAD1.
                 Xunit.Assert.Empty(Ents(-1, 41))
                 Main.btnShowStripes.PerformClick()
                 Main.btnCalculate.PerformClick()
                 ' Calculate still measures 48 in after the cancelled and repeated Show Stripes.
                 Xunit.Assert.Equal("Current Length: 48 in / 1.33 yds", Main.lblCurrLengthIns.Caption)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub LayoutDetails_ShowsAndSavesTheYardageOfAStyle()
        OnUi(Sub()
                 Example()
                 Scalar("INSERT INTO StyleOptions(StyleName, GarmentType, LayoutSaved) VALUES ('Classic Shirt', 2, 1)")
                 ' The layout row is inserted with a width of 45.123 to check how the form rounds
                 ' it.
                 Scalar("INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, iSpreadType, sSpreadType, Fabric, Swatch) VALUES ('Shirt Layout', 2, 'Classic Shirt', 48, 45.123, 0, 0, 0, 'Flat', '', '')")
                 Dim sLength As String = "", sWidth As String = ""
                 WhenShown(Of Yardage70.frmLayoutDetails)(Sub(f)
                                                               ' The tree lists the style in upper case, with its
                                                               ' layout as the first child node.
                                                               f.tvStyles.SelectedNode = f.tvStyles.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "CLASSIC SHIRT").Nodes(0)
                                                               sLength = f.lblLength.Text
                                                               sWidth = f.lblWidth.Text
                                                               f.txtFabrics.Text = "Cotton lawn"
                                                               f.btnSave.PerformClick()
                                                               f.btnDone.PerformClick()
                                                           End Sub)
                 ' Two answers for the prompts of Save and Done, in order.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(0)
                 Main.btnView.PerformClick()
                 Xunit.Assert.Contains("48", sLength)
                 ' The width is shown to two places, so 45.123 becomes "45.12".
                 Xunit.Assert.Equal("45.12", sWidth)
                 Xunit.Assert.Equal("Cotton lawn", Scalar("SELECT Fabric FROM Layouts WHERE LayoutName = 'Shirt Layout'"))
                 ' The save message names the style as the tree shows it.
                 Xunit.Assert.Equal("Yardage details for CLASSIC SHIRT have been saved.", lstShown.Last())
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub LayoutDetailsDelete_RemovesTheLayoutRecord()
        OnUi(Sub()
                 Example()
                 Scalar("INSERT INTO StyleOptions(StyleName, GarmentType, LayoutSaved) VALUES ('Classic Shirt', 2, 1)")
                 Scalar("INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, iSpreadType, sSpreadType, Fabric, Swatch) VALUES ('Shirt Layout', 2, 'Classic Shirt', 48, 45, 0, 0, 0, 'Flat', '', '')")
                 Dim iLeft As Integer = -1
                 WhenShown(Of Yardage70.frmLayoutDetails)(Sub(f)
                                                               f.tvStyles.SelectedNode = f.tvStyles.Nodes(0).Nodes(0)
                                                               f.btnDelete.PerformClick()
                                                               ' Counted before Done closes the form; the style
                                                               ' node is left with no layouts.
                                                               iLeft = f.tvStyles.Nodes(0).Nodes.Count
                                                               f.btnDone.PerformClick()
                                                           End Sub)
                 qAnswers.Enqueue(2)
                 Main.btnView.PerformClick()
                 ' The prompt is asserted exactly as the form words it.
                 Xunit.Assert.Equal("This command CANNOT be udone.  Delete layout Shirt Layout?", lstShown.Last())
                 Xunit.Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM Layouts")))
                 Xunit.Assert.Equal(0, iLeft)
             End Sub)
    End Sub

    ' A swatch picture chosen in the file dialog is shown, and its copy is written in Layouts\Images
    ' named for the style and the layout; the saved record keeps its name. Clear takes the picture
    ' and its file away.
    <Xunit.Fact>
    Public Sub Swatch_AttachesAndClearsThePicture()
        OnUi(Sub()
                 Example()
                 Scalar("INSERT INTO StyleOptions(StyleName, GarmentType, LayoutSaved) VALUES ('Classic Shirt', 2, 1)")
                 Scalar("INSERT INTO Layouts(LayoutName, GarmentType, StyleName, Length, Width, TopSelvage, BottomSelvage, iSpreadType, sSpreadType, Fabric, Swatch) VALUES ('Shirt Layout', 2, 'Classic Shirt', 48, 45, 0, 0, 0, 'Flat', '', '')")
                 Dim sPick As String = IO.Path.Combine(IO.Path.GetTempPath(), "p004swatch.png")
                 ' A blank 300 × 150 PNG in the temp folder serves as the picture to pick.
                 Using b As New Bitmap(300, 150) : b.Save(sPick, Imaging.ImageFormat.Png) : End Using
                 ' The expected copy joins the style as the tree shows it, the layout name and
                 ' "Swatch" with underscores, keeping the .png extension.
                 Dim sSwatch As String = Path("\Layouts\Images\CLASSIC SHIRT_Shirt Layout_Swatch.png")
                 Dim szShown As Size, sName As String = "", bCleared As Boolean, bWritten As Boolean
                 WhenShown(Of Yardage70.frmLayoutDetails)(Sub(f)
                                                               f.tvStyles.SelectedNode = f.tvStyles.Nodes(0).Nodes(0)
                                                               ' In the file dialog: the picture's name typed, then Open.
                                                               lstUser.Add(Function(d As Form)
                                                                               ' Returns False for any form except the file
                                                                               ' dialog's window, found by its type name, and True
                                                                               ' once it has handled that window.
                                                                               If d.GetType().Name <> "DialogForm" Then Return False
                                                                               ' BeginInvoke defers the typing and the Open press
                                                                               ' until the message loop runs again with the dialog
                                                                               ' open.
                                                                               d.BeginInvoke(Sub()
                                                                                                 Dim fl As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                                                                                                 ' The dialog's private file name box and Open button
                                                                                                 ' are reached by reflection on FileDialog, standing
                                                                                                 ' in for a user typing and pressing Open.
                                                                                                 DirectCast(GetType(FileDialog).GetField("fileNameComboBox", fl).GetValue(f.CD1), ComboBox).Text = sPick
                                                                                                 DirectCast(GetType(FileDialog).GetField("openSaveButton", fl).GetValue(f.CD1), Button).PerformClick()
                                                                                             End Sub)
                                                                               Return True
                                                                           End Function)
                                                               f.btnOpenSwatch.PerformClick()
                                                               ' The shown picture keeps the picked file's size,
                                                               ' 300 × 150.
                                                               szShown = f.picSwatch.Image.Size
                                                               f.btnSave.PerformClick()
                                                               ' Read after Save: the record keeps only the copy's
                                                               ' file name, with no folder.
                                                               sName = CStr(Scalar("SELECT Swatch FROM Layouts WHERE LayoutName = 'Shirt Layout'"))
                                                               bWritten = IO.File.Exists(sSwatch)
                                                               f.btnClearSwatch.PerformClick()
                                                               ' Clear empties the picture box, deletes the copy
                                                               ' and leaves udtLayout.Swatch empty.
                                                               bCleared = f.picSwatch.Image Is Nothing
                                                               f.btnDone.PerformClick()
                                                           End Sub)
                 ' Three answers for the job's three prompts, in order.
                 qAnswers.Enqueue(2) : qAnswers.Enqueue(0) : qAnswers.Enqueue(2)
                 Main.btnView.PerformClick()
                 Xunit.Assert.Equal(New Size(300, 150), szShown)
                 Xunit.Assert.Equal("CLASSIC SHIRT_Shirt Layout_Swatch.png", sName)
                 Xunit.Assert.True(bWritten, "The swatch is not written.")
                 Xunit.Assert.True(bCleared)
                 Xunit.Assert.False(IO.File.Exists(sSwatch))
                 Xunit.Assert.Equal("", Yardage70.modYCStructures.udtLayout.Swatch)
             End Sub)
    End Sub
End Class
