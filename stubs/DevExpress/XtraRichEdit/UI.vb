' Stand-in for DevExpress: the rich-text editor's ready-made bar items and their editors
' (DevExpress.XtraRichEdit.UI, .Design, .Forms.Design). Each item acts on the RichEditControl of
' the RichEditBarController that holds it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraRichEdit.UI

    Public Class BarItemCollection
        Inherits Collection(Of BarItem)
        Private ReadOnly mController As RichEditBarController
        Friend Sub New(controller As RichEditBarController)
            mController = controller
        End Sub
        ' The captions of the commands, for the items that the form gives none.
        Private Shared ReadOnly CommandCaptions As New Dictionary(Of String, String) From {
            {"CutItem", "Cut"}, {"CopyItem", "Copy"}, {"PasteItem", "Paste"}, {"UndoItem", "Undo"},
            {"ToggleFontBoldItem", "Bold"}, {"ToggleFontItalicItem", "Italic"}, {"ToggleFontUnderlineItem", "Underline"},
            {"ChangeFontColorItem", "Font Color"}, {"ShowFontFormItem", "Font"}, {"InsertPageBreakItem", "Page Break"},
            {"InsertPictureItem", "Picture"}, {"InsertSymbolItem", "Symbol"}, {"ToggleTableAutoFitItem", "AutoFit"},
            {"ToggleTableAutoFitContentsItem", "AutoFit Contents"}, {"ToggleTableAutoFitWindowItem", "AutoFit Window"},
            {"ChangeSectionPageMarginsItem", "Margins"}, {"SetNormalSectionPageMarginsItem", "Normal"},
            {"SetNarrowSectionPageMarginsItem", "Narrow"}, {"SetModerateSectionPageMarginsItem", "Moderate"},
            {"SetWideSectionPageMarginsItem", "Wide"}, {"ChangeSectionPageOrientationItem", "Orientation"},
            {"SetPortraitPageOrientationItem", "Portrait"}, {"SetLandscapePageOrientationItem", "Landscape"},
            {"ChangeSectionPaperKindItem", "Paper Size"}, {"ZoomInItem", "Zoom In"}, {"ZoomOutItem", "Zoom Out"}}
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            RichEditBarController.Owners(item) = mController
            If item.Caption = "" AndAlso CommandCaptions.ContainsKey(item.GetType().Name) Then item.Caption = CommandCaptions(item.GetType().Name)
            ' The font name list offers the fonts installed here.
            Dim cbo As RepositoryItemComboBox = TryCast(TryCast(item, ChangeFontNameItem)?.Edit, RepositoryItemComboBox)
            If cbo IsNot Nothing AndAlso cbo.Items.Count = 0 Then
                For Each ff As FontFamily In FontFamily.Families : cbo.Items.Add(ff.Name) : Next
            End If
        End Sub
    End Class

    Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize
        Friend Shared ReadOnly Owners As New Dictionary(Of BarItem, RichEditBarController)
        Public ReadOnly Property BarItems As BarItemCollection
        Public Property Control As RichEditControl

        Public Sub New()
            BarItems = New BarItemCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>The editor that an item acts on, or Nothing.</summary>
        Friend Shared Function ControlOf(item As BarItem) As RichEditControl
            Dim c As RichEditBarController = Nothing
            If Owners.TryGetValue(item, c) Then Return c.Control
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CommonBar
        Inherits Bar
        Public Property Control As RichEditControl
    End Class

    ''' <summary>The commands of the items, on the editor's box or its document.</summary>
    Friend Module modCommands
        Friend Sub OnBox(item As BarItem, act As Action(Of RichTextBox))
            Dim ctl As RichEditControl = RichEditBarController.ControlOf(item)
            If ctl IsNot Nothing Then act(ctl.mBox)
        End Sub

        ''' <summary>Changes the format of the document's runs that the box has selected.</summary>
        Friend Sub OnRuns(item As BarItem, act As Action(Of List(Of TextRun)))
            Dim ctl As RichEditControl = RichEditBarController.ControlOf(item)
            If ctl Is Nothing OrElse ctl.mBox.SelectionLength = 0 Then Exit Sub
            Dim doc As API.Native.Document = ctl.Document
            Dim runs As List(Of TextRun) = doc.mModel.RunsIn(ctl.mBox.SelectionStart, ctl.mBox.SelectionLength)
            If runs.Count = 0 Then Exit Sub
            act(runs)
            doc.Changed()
        End Sub


        ''' <summary>Acts on the editor's first section.</summary>
        Friend Sub OnSection(item As BarItem, act As Action(Of API.Native.Section))
            Dim ctl As RichEditControl = RichEditBarController.ControlOf(item)
            If ctl IsNot Nothing Then act(ctl.Document.Sections(0))
        End Sub

        ''' <summary>Sets the margins of the editor's first section, in inches.</summary>
        Friend Sub SetMargins(item As BarItem, l As Single, r As Single, t As Single, b As Single)
            OnSection(item, Sub(s)
                                s.Margins.Left_ = l * 72 : s.Margins.Right_ = r * 72 : s.Margins.Top_ = t * 72 : s.Margins.Bottom_ = b * 72
                                s.mDoc.Changed()
                            End Sub)
        End Sub
    End Module

    Public Class CutItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnBox(Me, Sub(b) b.Cut())
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class CopyItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnBox(Me, Sub(b) b.Copy())
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class PasteItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnBox(Me, Sub(b) b.Paste())
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class UndoItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            ' Undoes the box's own last edit through RichTextBox.Undo; DevExpress undoes from the
            ' document's own history instead.
            OnBox(Me, Sub(b) b.Undo())
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ToggleFontBoldItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnRuns(Me, Sub(runs)
                           Dim bOn As Boolean = Not runs(0).Bold
                           runs.ForEach(Sub(r) r.Bold = bOn)
                       End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ToggleFontItalicItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnRuns(Me, Sub(runs)
                           Dim bOn As Boolean = Not runs(0).Italic
                           runs.ForEach(Sub(r) r.Italic = bOn)
                       End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ToggleFontUnderlineItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnRuns(Me, Sub(runs)
                           Dim bOn As Boolean = Not runs(0).Underline
                           runs.ForEach(Sub(r) r.Underline = bOn)
                       End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ChangeFontColorItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnRuns(Me, Sub(runs)
                           Using dlg As New ColorDialog() With {.Color = runs(0).ForeColor}
                               If dlg.ShowDialog() = DialogResult.OK Then runs.ForEach(Sub(r) r.ForeColor = dlg.Color)
                           End Using
                       End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ShowFontFormItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnRuns(Me, Sub(runs)
                           Using dlg As New FontDialog() With {.Font = runs(0).GetFont(), .ShowColor = True, .Color = runs(0).ForeColor}
                               If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                               For Each r As TextRun In runs
                                   r.FontName = dlg.Font.Name : r.FontSize = dlg.Font.Size : r.ForeColor = dlg.Color
                                   r.Bold = dlg.Font.Bold : r.Italic = dlg.Font.Italic : r.Underline = dlg.Font.Underline
                               Next
                           End Using
                       End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ChangeFontNameItem
        Inherits BarEditItem
        Public Sub New()
            AddHandler EditValueChanged, Sub()
                                             If EditValue Is Nothing Then Exit Sub
                                             OnRuns(Me, Sub(runs) runs.ForEach(Sub(r) r.FontName = CStr(EditValue)))
                                         End Sub
        End Sub
    End Class

    Public Class ChangeFontSizeItem
        Inherits BarEditItem
        Public Sub New()
            AddHandler EditValueChanged, Sub()
                                             Dim sng As Single = CSng(Val(If(EditValue, "0").ToString()))
                                             If sng <= 0 Then Exit Sub
                                             OnRuns(Me, Sub(runs) runs.ForEach(Sub(r) r.FontSize = sng))
                                         End Sub
        End Sub
    End Class

    Public Class InsertPageBreakItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            Dim ctl As RichEditControl = RichEditBarController.ControlOf(Me)
            If ctl IsNot Nothing Then
                ctl.Document.InsertText(ctl.Document.CreatePosition(ctl.mBox.SelectionStart), ChrW(12))
            End If
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class InsertPictureItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            Dim ctl As RichEditControl = RichEditBarController.ControlOf(Me)
            If ctl IsNot Nothing Then
                Using dlg As New OpenFileDialog() With {.Filter = "Pictures|*.png;*.jpg;*.jpeg;*.bmp;*.gif"}
                    If dlg.ShowDialog() = DialogResult.OK Then
                        Dim doc As API.Native.Document = ctl.Document
                        Dim r As TextRun = doc.mModel.Insert(ctl.mBox.SelectionStart, DocFormats.PictureChar)
                        r.Picture = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(dlg.FileName)))
                        doc.Changed()
                    End If
                End Using
            End If
            MyBase.OnClick(link)
        End Sub
    End Class

    ''' <summary>
    ''' Has no click action in this stub, so pressing it does nothing; in DevExpress it opens the
    ''' Symbol dialog.
    ''' </summary>
    Public Class InsertSymbolItem
        Inherits BarButtonItem
    End Class

    Public Class ToggleTableAutoFitItem
        Inherits BarSubItem
    End Class

    ''' <summary>
    ''' Clicking it changes nothing here; in DevExpress it sizes the table's columns to fit their
    ''' contents.
    ''' </summary>
    Public Class ToggleTableAutoFitContentsItem
        Inherits BarButtonItem
    End Class

    ''' <summary>
    ''' Clicking it changes nothing here; in DevExpress it makes the table as wide as the page's
    ''' text area.
    ''' </summary>
    Public Class ToggleTableAutoFitWindowItem
        Inherits BarButtonItem
    End Class

    Public Class ChangeSectionPageMarginsItem
        Inherits BarSubItem
    End Class

    Public Class SetNormalSectionPageMarginsItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            SetMargins(Me, 1, 1, 1, 1)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class SetNarrowSectionPageMarginsItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            SetMargins(Me, 0.5, 0.5, 0.5, 0.5)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class SetModerateSectionPageMarginsItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            SetMargins(Me, 0.75, 0.75, 1, 1)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class SetWideSectionPageMarginsItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            SetMargins(Me, 2, 2, 1, 1)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ChangeSectionPageOrientationItem
        Inherits BarSubItem
    End Class

    Public Class SetPortraitPageOrientationItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnSection(Me, Sub(s) s.Page.Landscape = False)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class SetLandscapePageOrientationItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnSection(Me, Sub(s) s.Page.Landscape = True)
            MyBase.OnClick(link)
        End Sub
    End Class

    ''' <summary>Steps the paper through Letter, A4 and Legal.</summary>
    Public Class ChangeSectionPaperKindItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnSection(Me, Sub(s)
                              Dim kinds As DXPaperKind() = {DXPaperKind.Letter, DXPaperKind.A4, DXPaperKind.Legal}
                              s.Page.PaperKind = kinds((Array.IndexOf(kinds, s.Page.PaperKind) + 1) Mod kinds.Length)
                          End Sub)
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ZoomInItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnBox(Me, Sub(b) b.ZoomFactor = Math.Min(5.0F, b.ZoomFactor * 1.25F))
            MyBase.OnClick(link)
        End Sub
    End Class

    Public Class ZoomOutItem
        Inherits BarButtonItem
        Protected Overrides Sub OnClick(link As BarItemLink)
            OnBox(Me, Sub(b) b.ZoomFactor = Math.Max(0.2F, b.ZoomFactor / 1.25F))
            MyBase.OnClick(link)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design

    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits RepositoryItemComboBox
        Public Property Control As RichEditControl
        Public Sub New()
            For Each n As Integer In {8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
                Items.Add(n.ToString())
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Lists no styles in this stub; the DevExpress editor fills its list with the styles of
    ''' Control's document.
    ''' </summary>
    Public Class RepositoryItemRichEditStyleEdit
        Inherits RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design

    ''' <summary>
    ''' Its list stays empty here; in DevExpress it offers the border line styles to pick from.
    ''' </summary>
    Public Class RepositoryItemBorderLineStyle
        Inherits RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class

    ''' <summary>
    ''' Its list stays empty here; in DevExpress it offers the border line weights to pick from.
    ''' </summary>
    Public Class RepositoryItemBorderLineWeight
        Inherits RepositoryItemComboBox
        Public Property Control As RichEditControl
    End Class

End Namespace
