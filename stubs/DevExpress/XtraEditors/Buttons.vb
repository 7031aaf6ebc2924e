' Stand-in for DevExpress (DevExpress.XtraEditors): labels, buttons, check buttons and check editors on
' their WinForms counterparts. Check editors with a radio group index act as option buttons.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize
        Private eAutoSizeMode As LabelAutoSizeMode
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AutoSize = True
            Appearance.Attach(Me)
            AddHandler Appearance.Changed, Sub() If Appearance.TextOptions.WordWrap = WordWrap.Wrap AndAlso eAutoSizeMode <> LabelAutoSizeMode.Horizontal Then AutoSize = False
        End Sub
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return eAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                eAutoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class HyperlinkLabelControl
        Inherits LabelControl
        Public Sub New()
            ' Only turns the text blue. The text is shown as plain Label text, whereas
            ' DevExpress's HyperlinkLabelControl shows its link markup as links and raises
            ' HyperlinkClick when one is clicked.
            ForeColor = Color.Blue
        End Sub
    End Class

    ' The image of a button and where it stands against the text.
    Public Class SimpleButtonImageOptions
        Private ReadOnly btnOwner As ButtonBase
        Private eLocation As ImageLocation
        Friend Sub New(btn As ButtonBase)
            btnOwner = btn
        End Sub
        Public Property Image As Image
            Get
                Return btnOwner.Image
            End Get
            Set(value As Image)
                btnOwner.Image = value
                Location = eLocation
            End Set
        End Property
        Public Property Location As ImageLocation
            Get
                Return eLocation
            End Get
            Set(value As ImageLocation)
                eLocation = value
                Select Case value
                    Case ImageLocation.TopLeft, ImageLocation.TopCenter, ImageLocation.TopRight
                        btnOwner.ImageAlign = ContentAlignment.TopCenter
                        btnOwner.TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.BottomLeft, ImageLocation.BottomCenter, ImageLocation.BottomRight
                        btnOwner.ImageAlign = ContentAlignment.BottomCenter
                        btnOwner.TextImageRelation = TextImageRelation.TextAboveImage
                    Case ImageLocation.MiddleRight
                        btnOwner.ImageAlign = ContentAlignment.MiddleRight
                        btnOwner.TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.MiddleCenter
                        btnOwner.ImageAlign = ContentAlignment.MiddleCenter
                        btnOwner.TextImageRelation = If(btnOwner.Text = "", TextImageRelation.Overlay, TextImageRelation.ImageBeforeText)
                    Case Else
                        btnOwner.ImageAlign = ContentAlignment.MiddleLeft
                        btnOwner.TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only Appearance is attached to the button, so the hovered, pressed and disabled
        ''' appearances are stored but never drawn, unlike DevExpress, which paints them in those
        ''' states.
        ''' </summary>
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property AppearancePressed As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        ''' <summary>
        ''' ButtonStyle and ToolTip are stored but never read: the border is the plain WinForms one
        ''' and no tooltip is shown on hover, unlike DevExpress.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles
        Public Property ToolTip As String = ""
        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
            UseVisualStyleBackColor = True
            Appearance.Attach(Me)
        End Sub
        Public Property ImageLocation As ImageLocation
            Get
                Return ImageOptions.Location
            End Get
            Set(value As ImageLocation)
                ImageOptions.Location = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A button that stays down when clicked; buttons of one GroupIndex (not -1) in a parent act as options.
    Public Class CheckButton
        Inherits SimpleButton
        Private bChecked As Boolean
        Public Property GroupIndex As Integer = -1
        Public Event CheckedChanged As EventHandler
        Public Property Checked As Boolean
            Get
                Return bChecked
            End Get
            Set(value As Boolean)
                If value = bChecked Then Return
                bChecked = value
                If bChecked AndAlso GroupIndex <> -1 AndAlso Parent IsNot Nothing Then
                    For Each ctl As Control In Parent.Controls
                        If ctl IsNot Me AndAlso TypeOf ctl Is CheckButton AndAlso DirectCast(ctl, CheckButton).GroupIndex = GroupIndex Then DirectCast(ctl, CheckButton).Checked = False
                    Next
                End If
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            If GroupIndex = -1 OrElse Not Checked Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
        ' A checked button is drawn pressed in.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If bChecked Then
                Using br As New SolidBrush(Color.FromArgb(60, SystemColors.Highlight))
                    e.Graphics.FillRectangle(br, ClientRectangle)
                End Using
                ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
            End If
        End Sub
    End Class

    ' A check box; with a RadioGroupIndex (not -1) the check editors of that index in one parent act as
    ' option buttons: checking one clears the others, and clicking a checked one keeps it checked.
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AutoCheck = False
            Properties.SetOwner(Me)
            AddHandler Properties.Changed, Sub()
                                               If MyBase.Text <> Properties.Caption Then MyBase.Text = Properties.Caption
                                               Invalidate()
                                           End Sub
        End Sub

        Private ReadOnly Property IsRadio As Boolean
            Get
                Return Properties.RadioGroupIndex <> -1
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Properties.Caption = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = IsRadio OrElse Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Properties.iInitLevel > 0 Then Exit Sub
            If Checked AndAlso IsRadio AndAlso Parent IsNot Nothing Then
                For Each ctl As Control In Parent.Controls
                    If ctl IsNot Me AndAlso TypeOf ctl Is CheckEdit AndAlso DirectCast(ctl, CheckEdit).Properties.RadioGroupIndex = Properties.RadioGroupIndex Then
                        DirectCast(ctl, CheckEdit).Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub

        ' Draws a radio-style editor, or one of a radio group, as an option button.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Properties.CheckStyle <> CheckStyles.Radio AndAlso Not IsRadio Then
                MyBase.OnPaint(e)
                Return
            End If
            e.Graphics.Clear(If(Parent IsNot Nothing AndAlso BackColor = Color.Transparent, Parent.BackColor, BackColor))
            Dim iSize As Integer = 13
            Dim rcGlyph As New Rectangle(1, (Height - iSize) \ 2, iSize, iSize)
            ControlPaint.DrawRadioButton(e.Graphics, rcGlyph, If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            Dim rcText As New Rectangle(iSize + 4, 0, Width - iSize - 4, Height)
            TextRenderer.DrawText(e.Graphics, Text, Font, rcText, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.WordBreak)
        End Sub
    End Class

End Namespace
