' What the job tests share: the main window, the drawing's entities, and input as a user gives it
' (keys typed in the drawing, a point typed as x,y and sent with Enter).
Friend Module Common

    Friend ReadOnly Property Main As PatternEditor70.frmMain
        Get
            Return PatternEditor70.My.MyProject.Forms.frmMain
        End Get
    End Property

    ' The handles of the drawing's entities that are not erased, in order.
    Friend Function Entities() As List(Of Long)
        Dim l As New List(Of Long), h As Long
        Dim b As Boolean = Main.CAD1.First(h)
        While b
            If Main.CAD1.IsValid(h) Then l.Add(h)
            b = Main.CAD1.Next(h)
        End While
        Return l
    End Function

    ' The entities made since lBefore.
    Friend Function NewSince(lBefore As List(Of Long)) As List(Of Long)
        Return Entities().Except(lBefore).ToList()
    End Function

    ' Keys typed in the drawing, then Enter, as the CAD control receives them from the keyboard.
    Friend Sub Typed(s As String)
        Dim f As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        For Each c As Char In s
            GetType(Control).GetMethod("OnKeyPress", f).Invoke(Main.CAD1, {New KeyPressEventArgs(c)})
        Next
        GetType(Control).GetMethod("OnKeyDown", f).Invoke(Main.CAD1, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' A point given to the running tool, typed as x,y in inches.
    Friend Sub Pt(x As Double, y As Double)
        Typed(x.ToString(Globalization.CultureInfo.InvariantCulture) & "," & y.ToString(Globalization.CultureInfo.InvariantCulture))
    End Sub

    Friend Function PointOf(h As Long, i As Integer) As PointF
        Dim x, y As Double
        Main.CAD1.GetPoint(h, i, x, y)
        Return New PointF(CSng(x), CSng(y))
    End Function

    ' Starts the program, ends any running tool and clears the selection.
    Friend Sub Ready()
        StartProgram()
        Main.btnEscape.PerformClick()
    End Sub

    Friend Function ProgramFile(ParamArray sParts() As String) As String
        Return IO.Path.Combine({PatternEditor70.modPEGlobals.gsSystemPath}.Concat(sParts).ToArray())
    End Function
End Module

Friend Module Picks
    ' The handles of the selected entities.
    Friend Function SelectedOnes() As List(Of Long)
        Dim l As New List(Of Long), h As Long
        Dim b As Boolean = Main.CAD1.FirstSelected(h)
        While b
            l.Add(h)
            b = Main.CAD1.NextSelected(h)
        End While
        Return l
    End Function

    ' A line of the test's own, away from the example drawing, picked with a click typed on it.
    Friend Function PickedLine(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Long
        Main.CAD1.AddLine(x1, y1, x2, y2)
        Dim h As Long = Entities().Last()
        Pt((x1 + x2) / 2, (y1 + y2) / 2)
        Return h
    End Function
End Module

Friend Module Clicks
    ' A click on a control of a form, as the mouse gives it (for controls with no PerformClick).
    Friend Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Friend ReadOnly Property Docker As PatternEditor70.frmDocker
        Get
            Return PatternEditor70.My.MyProject.Forms.frmDocker
        End Get
    End Property

    Friend Function LengthOf(h As Long) As Double
        Dim d As Double
        Main.CAD1.EntityLength(h, d)
        Return d
    End Function
End Module
