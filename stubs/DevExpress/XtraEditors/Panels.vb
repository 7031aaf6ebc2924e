' Stand-in for DevExpress (DevExpress.XtraEditors): forms, panels, group boxes and scrollable panels
' on their WinForms counterparts, with the appearance and look-and-feel settings they take.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ' The icon of a form, set through its IconOptions.
    Public Class FormIconOptions
        Private ReadOnly frmOwner As Form
        Friend Sub New(frm As Form)
            frmOwner = frm
        End Sub
        Public Property Icon As Icon
            Get
                Return frmOwner.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then frmOwner.Icon = value
            End Set
        End Property
        Public Property ShowIcon As Boolean
            Get
                Return frmOwner.ShowIcon
            End Get
            Set(value As Boolean)
                frmOwner.ShowIcon = value
            End Set
        End Property
        Public Property Image As Image
    End Class

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property IconOptions As FormIconOptions
        Public Property AllowFormSkin As Boolean = True
        Public Sub New()
            IconOptions = New FormIconOptions(Me)
            Appearance.Attach(Me)
        End Sub

        ' Mono sizes a form without a control box as one without a caption while its text is empty,
        ' and keeps that size when the text brings the caption, which then covers the bottom of the
        ' client area: until the window is made, its client size is laid out again for the caption.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not IsHandleCreated Then ClientSize = ClientSize
        End Sub

        ' Mono leaves the other windows disabled when a dialog ends by Hide or Dispose rather than
        ' by Close: a hidden dialog ends as Close ends it, and a disposed one gives the other
        ' windows back first.
        Private bDisposing As Boolean
        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            If Not value AndAlso Modal AndAlso Not bDisposing AndAlso DialogResult = DialogResult.None Then DialogResult = DialogResult.Cancel
            MyBase.SetVisibleCore(value)
        End Sub
        ' A dialog that disposes itself while it is shown is disposed once its ShowDialog has
        ' returned: under Mono a second dialog opened meanwhile would take the message that ends
        ' the first, which then never returns.
        Private bDisposeAfterDialog As Boolean
        Public Shadows Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function
        Public Shadows Function ShowDialog(ByVal owner As IWin32Window) As DialogResult
            Dim r As DialogResult = MyBase.ShowDialog(owner)
            If bDisposeAfterDialog Then Dispose()
            Return r
        End Function
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Modal AndAlso Visible AndAlso Not bDisposeAfterDialog Then bDisposeAfterDialog = True : Hide() : Exit Sub
            bDisposing = True
            If disposing AndAlso Modal Then
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    ' Mono's WebBrowser, which has no engine here, can throw as its form comes back.
                    Try
                        If f IsNot Me Then f.Enabled = True
                    Catch ex As NullReferenceException
                    End Try
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            Appearance.Attach(Me)
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            Appearance.Attach(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Location As GroupElementLocation
    End Class

    ' A group box whose caption is its Text.
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        Public Property ContentImageAlignment As ContentAlignment
        Public Sub New()
            Appearance.Attach(Me)
            AddHandler AppearanceCaption.Changed, Sub()
                                                      PerformLayout()
                                                      Invalidate()
                                                  End Sub
        End Sub

        Private ReadOnly Property CaptionFont As Font
            Get
                Return If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font)
            End Get
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return CaptionFont.Height + 6
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(Padding.Left + 2, CaptionHeight + Padding.Top, Math.Max(0, Width - Padding.Horizontal - 4), Math.Max(0, Height - CaptionHeight - Padding.Vertical - 2))
            End Get
        End Property

        ' Draws a frame with the caption in a band across its top.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            e.Graphics.FillRectangle(SystemBrushes.Control, New Rectangle(0, 0, Width - 1, CaptionHeight))
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            Dim clrText As Color = If(AppearanceCaption.Options.UseForeColor, AppearanceCaption.ForeColor, ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, New Rectangle(4, 0, Width - 8, CaptionHeight), If(Enabled, clrText, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub
        Public Property CaptionImageLocation As GroupElementLocation
            Get
                Return CaptionImageOptions.Location
            End Get
            Set(value As GroupElementLocation)
                CaptionImageOptions.Location = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A panel that scrolls to show all its controls.
    Public Class XtraScrollableControl
        Inherits Panel
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AutoScroll = True
            Appearance.Attach(Me)
        End Sub
    End Class

End Namespace
