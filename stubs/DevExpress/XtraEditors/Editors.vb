' Stand-in for DevExpress (DevExpress.XtraEditors): the value editors (combo boxes, spin, colour and
' progress bar) on their WinForms counterparts, each with its Properties and EditValue.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' A combo box; with TextEditStyle DisableTextEditor or HideTextEditor the user picks from the items
    ' and cannot type, while the code may still set any Text or EditValue.
    Public Class ComboBoxEdit
        Inherits ComboBox
        Private ReadOnly oProperties As RepositoryItemComboBox
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            oProperties = CreateProperties()
            oProperties.SetOwner(Me)
            oProperties.Items.Attach(MyBase.Items)
            AddHandler oProperties.Changed, Sub() MaxDropDownItems = Math.Max(1, Math.Min(100, oProperties.DropDownRows))
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemComboBox
            Return New RepositoryItemComboBox
        End Function

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return oProperties
            End Get
        End Property

        Private ReadOnly Property IsLocked As Boolean
            Get
                Return oProperties.TextEditStyle <> TextEditStyles.Standard
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                If SelectedIndex >= 0 Then Return SelectedItem
                Return If(Text = "", Nothing, Text)
            End Get
            Set(value As Object)
                Dim i As Integer = If(value Is Nothing, -1, MyBase.Items.IndexOf(value))
                If i >= 0 Then
                    SelectedIndex = i
                Else
                    Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i As Integer = If(String.IsNullOrEmpty(value), -1, FindStringExact(value))
                sNewText = value
                If i <> SelectedIndex Then SelectedIndex = i
                sNewText = Nothing
                If MyBase.Text <> value Then MyBase.Text = value
            End Set
        End Property

        ' Clearing the list raises no SelectedIndexChanged: the callers fill their lists again and
        ' read the selection only once an item is chosen. A Text outside the list is the text
        ' already when SelectedIndexChanged is raised, as it is the edit value.
        Private sNewText As String
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If SelectedIndex = -1 AndAlso sNewText IsNot Nothing Then MyBase.Text = sNewText
            If MyBase.Items.Count > 0 Then MyBase.OnSelectedIndexChanged(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            oProperties.RaiseEditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If IsLocked Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If IsLocked AndAlso (e.KeyCode = Keys.Delete OrElse (e.Control AndAlso (e.KeyCode = Keys.V OrElse e.KeyCode = Keys.X))) Then e.Handled = True : e.SuppressKeyPress = True
            MyBase.OnKeyDown(e)
        End Sub

        ' A click on the text of a combo box that takes no typing opens its list.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim bWasDropped As Boolean = DroppedDown
            MyBase.OnMouseDown(e)
            If IsLocked AndAlso Not bWasDropped AndAlso Not DroppedDown AndAlso e.X < Width - SystemInformation.VerticalScrollBarWidth - 2 Then DroppedDown = True
        End Sub

    End Class

    ' A combo box of ImageComboBoxItem: it shows each item's image and Description, and its EditValue
    ' is the Value of the chosen item.
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Public Sub New()
            AddHandler Properties.Changed, Sub() DrawMode = If(Properties.SmallImages Is Nothing, DrawMode.Normal, DrawMode.OwnerDrawFixed)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim oItem As ImageComboBoxItem = TryCast(Items(e.Index), ImageComboBoxItem)
                DrawImageItem(e, Properties.SmallImages, If(oItem Is Nothing, -1, oItem.ImageIndex), Items(e.Index).ToString())
            End If
            e.DrawFocusRectangle()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemComboBox
            Return New RepositoryItemImageComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Dim oItem As ImageComboBoxItem = TryCast(SelectedItem, ImageComboBoxItem)
                Return If(oItem Is Nothing, MyBase.EditValue, oItem.Value)
            End Get
            Set(value As Object)
                For i As Integer = 0 To Items.Count - 1
                    Dim oItem As ImageComboBoxItem = TryCast(Items(i), ImageComboBoxItem)
                    If oItem IsNot Nothing AndAlso Object.Equals(oItem.Value, value) Then SelectedIndex = i : Return
                Next
                MyBase.EditValue = value
            End Set
        End Property
    End Class

    ' A number box, unbounded: Value and EditValue are Decimal.
    Public Class SpinEdit
        Inherits NumericUpDown
        Public ReadOnly Property Properties As New RepositoryItemSpinEdit
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Minimum = Decimal.MinValue
            Maximum = Decimal.MaxValue
            Properties.SetOwner(Me)
            AddHandler Properties.Changed, Sub() ApplyProperties()
        End Sub

        Private Sub ApplyProperties()
            Increment = Properties.Increment
            SetDecimalPlaces(Value)
        End Sub

        ' Shows as many decimals as the increment or the value has (at most 4).
        Private Sub SetDecimalPlaces(decValue As Decimal)
            Dim iPlaces As Integer = 0
            For Each d As Decimal In {Increment, decValue}
                Dim s As String = d.ToString(CultureInfo.InvariantCulture)
                If s.Contains(".") Then iPlaces = Math.Max(iPlaces, s.TrimEnd("0"c).Length - s.IndexOf("."c) - 1)
            Next
            DecimalPlaces = Math.Min(4, iPlaces)
        End Sub

        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(value As Decimal)
                SetDecimalPlaces(value)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Dim d As Decimal
                If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Decimal.TryParse(value.ToString(), d) Then Me.Value = d
            End Set
        End Property

        ' Text set by the code is taken as the value.
        Public Shadows Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim d As Decimal
                If Decimal.TryParse(value, d) Then Me.Value = d Else MyBase.Text = value
            End Set
        End Property

        ' A click on the number box raises Click (Mono hands only the mouse-up of its text box on).
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left Then OnClick(e)
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub
    End Class

    ' A colour box: shows its colour and name; a click opens the colour dialog.
    Public Class ColorEdit
        Inherits Control
        Private clrColor As Color = Color.Empty
        Public ReadOnly Property Properties As New RepositoryItemColorEdit
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public Event EditValueChanged As EventHandler
        Public Event ColorChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            Properties.SetOwner(Me)
        End Sub

        Public Property Color As Color
            Get
                Return clrColor
            End Get
            Set(value As Color)
                If value = clrColor Then Return
                clrColor = value
                Invalidate()
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                Properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return clrColor
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then
                    Color = DirectCast(value, Color)
                ElseIf TypeOf value Is Integer Then
                    Color = Color.FromArgb(CInt(value))
                ElseIf value Is Nothing OrElse IsDBNull(value) Then
                    Color = Color.Empty
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(clrColor.IsEmpty, "", If(clrColor.IsNamedColor, clrColor.Name, clrColor.R & ", " & clrColor.G & ", " & clrColor.B))
            End Get
            Set(value As String)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ' Opens the modal WinForms colour dialog, whereas DevExpress drops down its own colour
            ' palette popup. Here ShowCustomColors only decides whether the dialog opens with its
            ' custom-colour part expanded.
            Using dlg As New ColorDialog With {.Color = clrColor, .FullOpen = Properties.ShowCustomColors}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(If(Enabled, BackColor, SystemColors.Control))
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
            Dim rcSwatch As New Rectangle(3, 3, Math.Max(1, Height - 7), Math.Max(1, Height - 7))
            If Not clrColor.IsEmpty Then
                Using br As New SolidBrush(clrColor)
                    e.Graphics.FillRectangle(br, rcSwatch)
                End Using
            End If
            e.Graphics.DrawRectangle(Pens.Gray, rcSwatch)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(rcSwatch.Right + 4, 0, Width - rcSwatch.Right - 4, Height), If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

    ''' <summary>
    ''' The position is read and set through the inherited ProgressBar.Value, because this stub has
    ''' no Position property, which is where DevExpress keeps it.
    ''' </summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public Sub New()
            Properties.SetOwner(Me)
            AddHandler Properties.Changed, Sub()
                                               Minimum = Properties.Minimum
                                               Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                                               If Properties.Step > 0 Then [Step] = Properties.Step
                                           End Sub
        End Sub
    End Class

End Namespace
