' The start, the number pad's Enter, Escape and Space, and the text editor's buttons, each run as
' the program joins it (a click on the bar item) and checked by what it leaves in CAD1.
Public Class StartAndKeysTests

    Private Shared ReadOnly Property Main As PatternEditor70.frmMain
        Get
            ' Tests reach the main form through the project's default instance, so every test
            ' works on the same frmMain and its CAD1.
            Return PatternEditor70.My.MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared ReadOnly Property Editor As PatternEditor70.frmTextEditor
        Get
            ' This is the default instance of the editor. Cancel disposes it (as TextEditorCancel
            ' checks), and the next access creates a fresh form.
            Return PatternEditor70.My.MyProject.Forms.frmTextEditor
        End Get
    End Property

    ' The handles of the drawing's entities that are not erased, in order.
    Private Shared Function Entities() As List(Of Long)
        ' Walks the drawing with First/Next, keeping only handles for which IsValid is true. Tests
        ' take Last() as the entity just added, and an entity erased with SetErased drops out of
        ' later counts.
        Dim l As New List(Of Long), h As Long
        Dim b As Boolean = Main.CAD1.First(h)
        While b
            If Main.CAD1.IsValid(h) Then l.Add(h)
            b = Main.CAD1.Next(h)
        End While
        Return l
    End Function

    ' A key pressed in the drawing, as the CAD control receives it from the keyboard.
    Private Shared Sub Key(k As Keys, Optional c As Char = Nothing)
        ' OnKeyPress and OnKeyDown are protected members of Control, so they are found with the
        ' Instance and NonPublic flags and invoked on CAD1. This runs its key handlers without
        ' keyboard focus.
        Dim t As Type = GetType(Control)
        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' A Char default of Nothing is ChrW(0), so Key(Keys.Enter) sends only a key-down and
        ' Key(Keys.None, c) sends only a key-press. When both are given, the key-press goes first.
        If c <> Nothing Then t.GetMethod("OnKeyPress", f).Invoke(Main.CAD1, {New KeyPressEventArgs(c)})
        If k <> Keys.None Then t.GetMethod("OnKeyDown", f).Invoke(Main.CAD1, {New KeyEventArgs(k)})
    End Sub

    <Xunit.Fact>
    Public Sub Start_OpensInEvaluationModeWithTheExampleDrawing()
        OnUi(Sub()
                 StartProgram()
                 ' The example file's entities are counted from its text, as the lines that begin
                 ' with ENT and a tab, and that count is compared with the entities present at
                 ' start.
                 Dim iEnts As Integer = IO.File.ReadAllLines(IO.Path.Combine(PatternEditor70.modPEGlobals.gsSystemPath, "Examples", "PEDemo_Blouse.las")).Count(Function(s) s.StartsWith("ENT" & vbTab))
                 Xunit.Assert.True(Main.Visible)
                 Xunit.Assert.False(PatternEditor70.modPEGlobals.gbRetailMode)
                 Xunit.Assert.EndsWith("- Evaluation", Main.Text)
                 Xunit.Assert.Same(Main.CAD1, PatternEditor70.modPEGlobals.gActiveCAD)
                 Xunit.Assert.Equal(iEnts, iStartEntities)
             End Sub)
    End Sub

    ' The line tool's first point typed as x,y and its second as a distance of 5: by keyboard in
    ' the drawing, then on the number pad. Both give the same line, 5 long (in centimetres the
    ' engine gets 5 / 2.54 inches).
    <Xunit.Fact>
    Public Sub NumberPadEnter_SendsTheTypedValuesAsTheKeyboardDoes()
        OnUi(Sub()
                 StartProgram()
                 Dim dLen(1), dX(1), dY(1) As Double
                 ' The first pass types 1,1 Enter 5 Enter on the keyboard, and the second pass
                 ' presses the same keys on the number pad. Both must add one line with the same
                 ' length and first point.
                 For i As Integer = 0 To 1
                     Main.btnLine.PerformClick()
                     Dim iBefore As Integer = Entities().Count
                     If i = 0 Then
                         For Each c As Char In "1,1" : Key(Keys.None, c) : Next
                         Key(Keys.Enter) : Key(Keys.None, "5"c) : Key(Keys.Enter)
                     Else
                         Main.btn1.PerformClick() : Main.btnComma.PerformClick() : Main.btn1.PerformClick() : Main.btnEnter.PerformClick()
                         Main.btn5.PerformClick() : Main.btnEnter.PerformClick()
                     End If
                     Dim l As List(Of Long) = Entities()
                     Xunit.Assert.Equal(iBefore + 1, l.Count)
                     Xunit.Assert.True(Main.CAD1.EntityLength(l.Last(), dLen(i)))
                     Xunit.Assert.True(Main.CAD1.GetPoint(l.Last(), 0, dX(i), dY(i)))
                     Xunit.Assert.Equal("", Main.lblCmd.Text)
                     Main.btnEscape.PerformClick()
                     ' Erasing the new line keeps it out of Entities, so the second pass starts
                     ' from the same count.
                     Main.CAD1.SetErased(l.Last(), True)
                 Next
                 ' When udtGlobal.iUnits is 1 (centimetres), the typed 5 reaches the engine as 5 /
                 ' 2.54 ≈ 1.9685 inches. Otherwise it stays 5.
                 Xunit.Assert.Equal(If(PatternEditor70.modPEStructures.udtGlobal.iUnits = 1, 5 / 2.54, 5.0), dLen(1), 6)
                 Xunit.Assert.Equal(dLen(0), dLen(1), 6)
                 Xunit.Assert.Equal(dX(0), dX(1), 6) : Xunit.Assert.Equal(dY(0), dY(1), 6)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub NumberPadEscape_EndsTheToolAsTheKeyboardDoes()
        OnUi(Sub()
                 StartProgram()
                 For i As Integer = 0 To 1
                     Main.btnLine.PerformClick()
                     ' The line button sets the user tool to 2120 and starts an engine tool.
                     ' Escape, from the keyboard on the first pass and from the pad on the second,
                     ' must clear both and the command label.
                     Xunit.Assert.Equal(2120, PatternEditor70.modPEGlobals.glCurrUserTool)
                     Xunit.Assert.NotEqual(0L, Main.CAD1.GetCurrentToolId())
                     If i = 0 Then Key(Keys.Escape) Else Main.btnEscape.PerformClick()
                     Xunit.Assert.Equal(0, PatternEditor70.modPEGlobals.glCurrUserTool)
                     Xunit.Assert.Equal(0L, Main.CAD1.GetCurrentToolId())
                     Xunit.Assert.Equal("", Main.lblCmd.Text)
                 Next
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub NumberPadSpace_RepeatsTheLastToolAsTheKeyboardDoes()
        OnUi(Sub()
                 StartProgram()
                 For i As Integer = 0 To 1
                     Main.btnEscape.PerformClick()
                     ' Escape first leaves no tool running, and the previous tool is set directly
                     ' to 2120, so Space has a tool to repeat.
                     PatternEditor70.modPEGlobals.glPrevUserTool = 2120
                     If i = 0 Then Key(Keys.Space) Else Main.btnSpace.PerformClick()
                     Xunit.Assert.Equal(2120, PatternEditor70.modPEGlobals.glCurrUserTool)
                     Xunit.Assert.NotEqual(0L, Main.CAD1.GetCurrentToolId())
                     Xunit.Assert.Equal(PatternEditor70.My.Resources.str700, Main.lblCmd.Text)
                 Next
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub

    ' The text tool's click put the point in PatternEditor70.modPEGlobals.gdpP0 and opened the editor; Apply writes the text there.
    <Xunit.Fact>
    Public Sub TextEditorApply_PlacesItsTextInTheDrawing()
        OnUi(Sub()
                 StartProgram()
                 Dim iBefore As Integer = Entities().Count
                 ' These are the values the text tool's click would leave, tool 2241 and point
                 ' (3,4), set directly before the editor is shown.
                 PatternEditor70.modPEGlobals.glCurrUserTool = 2241 : PatternEditor70.modPEGlobals.gdpP0.X = 3 : PatternEditor70.modPEGlobals.gdpP0.Y = 4
                 Editor.Show()
                 Editor.txtText.Text = "Cut 2 on fold"
                 Editor.btnApply.PerformClick()
                 Dim l As List(Of Long) = Entities()
                 Dim x, y As Double
                 Xunit.Assert.Equal(iBefore + 1, l.Count)
                 Xunit.Assert.Equal(7L, Main.CAD1.GetKind(l.Last()))
                 Xunit.Assert.Equal("Cut 2 on fold", Main.CAD1.GetTextString(l.Last()))
                 Xunit.Assert.True(Main.CAD1.GetPoint(l.Last(), 0, x, y))
                 Xunit.Assert.Equal(3.0, x, 6) : Xunit.Assert.Equal(4.0, y, 6)
                 ' Apply resets the current user tool to 0 as well as adding the text.
                 Xunit.Assert.Equal(0, PatternEditor70.modPEGlobals.glCurrUserTool)
                 Main.CAD1.SetErased(l.Last(), True)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub TextEditorCancel_LeavesTheDrawingAsItWas()
        OnUi(Sub()
                 StartProgram()
                 Dim lBefore As List(Of Long) = Entities()
                 PatternEditor70.modPEGlobals.glCurrUserTool = 2241 : PatternEditor70.modPEGlobals.gdpP0.X = 3 : PatternEditor70.modPEGlobals.gdpP0.Y = 4
                 Dim f As PatternEditor70.frmTextEditor = Editor
                 f.Show()
                 f.txtText.Text = "Not placed"
                 f.btnCancel.PerformClick()
                 ' Cancel disposes the form, so the next Editor access gets a new instance. The
                 ' drawing and the tool are also checked as left unchanged.
                 Xunit.Assert.True(f.IsDisposed)
                 Xunit.Assert.Equal(lBefore, Entities())
                 Xunit.Assert.Equal(0, PatternEditor70.modPEGlobals.glCurrUserTool)
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub TextEditorPaste_BringsInTheClipboardText()
        OnUi(Sub()
                 StartProgram()
                 Clipboard.SetText("Grainline")
                 Editor.Show()
                 Editor.btnPaste.PerformClick()
                 Xunit.Assert.Equal("Grainline", Editor.txtText.Text)
                 Editor.btnCancel.PerformClick()
             End Sub)
    End Sub

    ' The open dialog is answered as a user does: the file's name typed in and Open pressed.
    <Xunit.Fact>
    Public Sub TextEditorImport_BringsInARichTextFile()
        OnUi(Sub()
                 StartProgram()
                 Dim sFile As String = IO.Path.Combine(PatternEditor70.modPEGlobals.gsSystemPath, "Contents", "notes.rtf")
                 IO.File.WriteAllText(sFile, "{\rtf1\ansi Sew with a 5/8 seam.\par}")
                 Editor.Show()
                 Dim t As New Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                                        ' The dialog's file-name box is a private field of
                                        ' FileDialog, read by reflection. The null-conditional
                                        ' keeps the timer polling if the field is absent or the
                                        ' box is not yet visible.
                                        Dim oName As Control = TryCast(GetType(FileDialog).GetField("fileNameComboBox", f)?.GetValue(Editor.CD1), Control)
                                        If oName Is Nothing OrElse Not oName.Visible Then Exit Sub
                                        ' Stop rather than Dispose keeps the timer usable for the
                                        ' second import. It is disposed only after that import.
                                        t.Stop()
                                        oName.Text = sFile
                                        CType(GetType(FileDialog).GetField("openSaveButton", f).GetValue(Editor.CD1), Button).PerformClick()
                                    End Sub
                 t.Start()
                 Editor.btnImport.PerformClick()
                 Xunit.Assert.Equal("Sew with a 5/8 seam.", Editor.txtText.Text.Trim())
                 ' A file that is not valid rich text is reported, not thrown.
                 IO.File.WriteAllText(sFile, "{\rtf1\ansi Sew with a 5/8 seam.\'zz\par}")
                 ' The same handler answers the second dialog with the same file name, which now
                 ' holds invalid rich text.
                 t.Start()
                 Editor.btnImport.PerformClick()
                 t.Dispose()
                 ' The failure must appear in the last entry of lstShown and name btnImport_Click,
                 ' and the call must not throw.
                 Xunit.Assert.Contains("btnImport_Click", lstShown.Last())
                 Editor.btnCancel.PerformClick()
             End Sub)
    End Sub

    <Xunit.Fact>
    Public Sub TextEditorHelp_ShowsTheHelpWindow()
        OnUi(Sub()
                 StartProgram()
                 Editor.Show()
                 Editor.btnHelp.PerformClick()
                 Dim f As PatternEditor70.frmHelp = PatternEditor70.My.MyProject.Forms.frmHelp
                 Xunit.Assert.True(f.Visible)
                 ' The help window is closed with its Done button before the editor is cancelled.
                 f.tbDone.PerformClick()
                 Editor.btnCancel.PerformClick()
             End Sub)
    End Sub

    ' Each key of the number pad types its own character; Escape drops what was typed, so the
    ' points of a line typed next in the drawing are each given once.
    <Xunit.Fact>
    Public Sub NumberPadKeys_TypeTheirCharactersAndEscapeDropsThem()
        OnUi(Sub()
                 StartProgram()
                 ' Escape first leaves no tool and no typed text before the keys are pressed.
                 Main.btnEscape.PerformClick()
                 For Each b As DevExpress.XtraBars.BarButtonItem In {Main.btn1, Main.btn2, Main.btn3, Main.btn4, Main.btn5, Main.btn6, Main.btn7, Main.btn8, Main.btn9, Main.btn0, Main.btnDec, Main.btnComma}
                     b.PerformClick()
                 Next
                 ' Each key appends its character in order, giving twelve characters in the
                 ' command label.
                 Xunit.Assert.Equal("1234567890.,", Main.lblCmd.Text)
                 Main.btnEscape.PerformClick()
                 Main.btnLine.PerformClick()
                 Dim iBefore As Integer = Entities().Count
                 ' Had the pad's text survived Escape, it would run into the first point typed
                 ' here, and the line would not be 3603 − 3600 = 3 long.
                 For Each s As String In {"3600,3600", "3603,3600"}
                     For Each c As Char In s : Key(Keys.None, c) : Next
                     Key(Keys.Enter)
                 Next
                 Dim d As Double
                 Xunit.Assert.Equal(iBefore + 1, Entities().Count)
                 Xunit.Assert.True(Main.CAD1.EntityLength(Entities().Last(), d))
                 Xunit.Assert.Equal(3.0, d, 6)
                 Main.btnEscape.PerformClick()
             End Sub)
    End Sub
End Class
