' Stand-in for DevExpress (XtraBars): the bar manager of a form. It shows each Bar as a
' System.Windows.Forms MenuStrip (main menu), StatusStrip (status bar) or ToolStrip in the
' BarDockControl of the bar's dock.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
        Width = 4
        KeyTip = 8
    End Enum

    ''' <summary>A list that the designers fill with AddRange; it tells its owner of each item added.</summary>
    Public Class BarList(Of T)
        Inherits Collection(Of T)
        Friend mOnAdd As Action(Of T)
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each o As T In items
                Add(o)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If mOnAdd IsNot Nothing Then mOnAdd(item)
        End Sub
    End Class

    ''' <summary>The links of a bar or sub menu, as the designer lists them.</summary>
    Public Class LinksInfo
        Inherits BarList(Of LinkPersistInfo)
    End Class

    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' The userDefine flags are ignored in this and the other userDefine constructor, so a
        ''' given caption, width and paint style always apply to the link, and userGlyph,
        ''' mostRecentlyUsed and the key tips are dropped. In DevExpress, a flag marks each value
        ''' that the link overrides.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, Optional userGlyph As Image = Nothing, Optional paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard, Optional keyTip As String = "", Optional dropDownKeyTip As String = "")
            Me.Item = item
            Me.Caption = If(caption, "")
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
            Me.PaintStyle = paintStyle
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Caption As String = ""
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
    End Class

    Public Class BarManagerCategory
        Public Sub New()
        End Sub
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub
        Public Property Name As String
        Public Property Guid As Guid
    End Class

    Public Class BarManagerOptionsLayout
        Public Property AllowAddNewItems As Boolean = True
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private mForm As Control
        Private mInit As Integer
        Private mBuilt As Boolean

        Public Sub New()
            Bars.mOnAdd = Sub(b) b.Manager = Me
            Items.mOnAdd = Sub(i) i.Manager = Me
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Raised after the ItemClick of the item that was clicked.</summary>
        Public Event ItemClick As ItemClickEventHandler

        Public ReadOnly Property Bars As New BarList(Of Bar)
        Public ReadOnly Property Items As New BarList(Of BarItem)
        Public ReadOnly Property Categories As New BarList(Of BarManagerCategory)
        Public ReadOnly Property DockControls As New BarList(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New BarList(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property OptionsLayout As New BarManagerOptionsLayout
        ''' <summary>
        ''' Nothing here reads the controller, so its bar appearances and look and feel reach no bar
        ''' in this stub. In DevExpress, the manager's bars take their appearance from it.
        ''' </summary>
        Public Property Controller As BarAndDockingController
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property Images As Object
        Public Property DockWindowTabFont As Font
        Public Property HideBarsWhenMerging As Boolean = True
        Public Property ShowFullMenus As Boolean

        Public Property Form As Control
            Get
                Return mForm
            End Get
            Set(value As Control)
                mForm = value
                If value IsNot Nothing Then AddHandler value.HandleCreated, Sub() BuildBars()
            End Set
        End Property

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit -= 1
            If mInit <= 0 Then BuildBars()
        End Sub

        ''' <summary>Makes the strips of all bars, once, when the designer has set them up.</summary>
        Friend Sub BuildBars()
            If mBuilt OrElse mInit > 0 OrElse mForm Is Nothing Then Exit Sub
            ' The strips are made only once, so bars added later, or links added to a bar
            ' afterwards, are never shown in this stub, unlike DevExpress, which shows them.
            mBuilt = True
            For Each b As Bar In Bars
                b.Build()
            Next
            PlaceBars()
        End Sub

        ''' <summary>Puts each bar's strip into the dock control of its dock, in DockRow order.</summary>
        Friend Sub PlaceBars()
            If Not mBuilt Then Exit Sub
            For Each b As Bar In Bars
                Dim dc As BarDockControl = GetDockControl(b.DockStyle)
                If dc IsNot Nothing AndAlso b.mStrip.Parent IsNot dc Then dc.Controls.Add(b.mStrip)
                b.mStrip.Visible = b.Visible
                If TypeOf b.mStrip Is MenuStrip AndAlso TypeOf mForm Is Form Then DirectCast(mForm, Form).MainMenuStrip = DirectCast(b.mStrip, MenuStrip)
            Next
            For Each dc As BarDockControl In DockControls
                dc.ArrangeBars()
            Next
        End Sub

        Private Function GetDockControl(style As BarDockStyle) As BarDockControl
            Dim dock As DockStyle
            Select Case style
                Case BarDockStyle.Left : dock = DockStyle.Left
                Case BarDockStyle.Right : dock = DockStyle.Right
                Case BarDockStyle.Bottom : dock = DockStyle.Bottom
                ' None (floating) and Standalone bars are docked at the top here. DevExpress
                ' floats a None bar in its own window at FloatLocation.
                Case Else : dock = DockStyle.Top
            End Select
            For Each dc As BarDockControl In DockControls
                If dc.Dock = dock Then Return dc
            Next
            Dim dcNew As New BarDockControl() With {.Dock = dock, .Manager = Me}
            DockControls.Add(dcNew)
            mForm.Controls.Add(dcNew)
            Return dcNew
        End Function

        ''' <summary>Makes the tool strip item of one link.</summary>
        Friend Shared Function MakeStripItem(info As LinkPersistInfo, bInMenu As Boolean, bStatus As Boolean) As ToolStripItem
            Dim link As BarItemLink = info.Item.AddLink(info)
            Dim tsi As ToolStripItem = info.Item.CreateStripItem(link, bInMenu, bStatus)
            link.mStripItem = tsi
            info.Item.UpdateStripItem(link, tsi)
            Return tsi
        End Function

        ''' <summary>Writes each bar's place and visibility.</summary>
        Public Sub SaveLayoutToXml(xmlFile As String)
            ' Only each bar's place and visibility are written, unlike the DevExpress layout,
            ' which also keeps items, links and their customizations.
            Dim xBars As New XElement("Bars")
            For Each b As Bar In Bars
                xBars.Add(New XElement("Bar", New XAttribute("Name", b.BarName), New XAttribute("Visible", b.Visible),
                    New XAttribute("DockStyle", b.DockStyle.ToString()), New XAttribute("DockRow", b.DockRow), New XAttribute("DockCol", b.DockCol)))
            Next
            Directory.CreateDirectory(Path.GetDirectoryName(xmlFile))
            xBars.Save(xmlFile)
        End Sub

        ''' <summary>Puts the bars back where SaveLayoutToXml found them.</summary>
        Public Sub RestoreLayoutFromXml(xmlFile As String)
            For Each x As XElement In XElement.Load(xmlFile).Elements("Bar")
                For Each b As Bar In Bars
                    If b.BarName = CStr(x.Attribute("Name")) Then
                        b.DockStyle = CType([Enum].Parse(GetType(BarDockStyle), CStr(x.Attribute("DockStyle"))), BarDockStyle)
                        b.DockRow = CInt(x.Attribute("DockRow"))
                        b.DockCol = CInt(x.Attribute("DockCol"))
                        b.Visible = CBool(x.Attribute("Visible"))
                    End If
                Next
            Next
            PlaceBars()
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowCollapse As Boolean
        Public Property AllowDelete As Boolean
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A tool bar, the main menu or the status bar of a BarManager.</summary>
    Public Class Bar
        Friend mStrip As ToolStrip
        Private mVisible As Boolean = True

        Public Property Manager As BarManager
        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property DockRow As Integer
        Public Property DockCol As Integer
        Public Property Offset As Integer
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property BarAppearance As New BarItemAppearances

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If mStrip IsNot Nothing Then
                    mStrip.Visible = value
                    Dim dc As BarDockControl = TryCast(mStrip.Parent, BarDockControl)
                    If dc IsNot Nothing Then dc.ArrangeBars()
                End If
            End Set
        End Property

        Friend Sub Build()
            Dim bMenu As Boolean = Manager IsNot Nothing AndAlso Manager.MainMenu Is Me
            Dim bStatus As Boolean = Manager IsNot Nothing AndAlso Manager.StatusBar Is Me
            If bMenu Then
                mStrip = New MenuStrip()
            ElseIf bStatus Then
                mStrip = New StatusStrip() With {.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow, .SizingGrip = OptionsBar.DrawSizeGrip}
            Else
                mStrip = New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden}
            End If
            mStrip.Name = BarName
            mStrip.Text = Text
            mStrip.Tag = Me
            mStrip.Dock = System.Windows.Forms.DockStyle.Fill
            ' Mono lays out no strip before its window is made, so items that an earlier layout put in
            ' the overflow keep their places there: the strip is laid out again once its window is made.
            AddHandler mStrip.HandleCreated, Sub() mStrip.PerformLayout()
            Dim font As Font = AppearanceFont(BarAppearance.Normal)
            If font IsNot Nothing Then mStrip.Font = font
            For Each info As LinkPersistInfo In LinksPersistInfo
                If info.Item Is Nothing Then Continue For
                If info.BeginGroup AndAlso mStrip.Items.Count > 0 Then mStrip.Items.Add(New ToolStripSeparator())
                mStrip.Items.Add(BarManager.MakeStripItem(info, bMenu, bStatus))
            Next
        End Sub
    End Class

    ''' <summary>The strip of a form's edge that holds the bars docked there.</summary>
    Public Class BarDockControl
        Inherits Panel

        Public Property Manager As BarManager

        ''' <summary>Stacks the visible bars by DockRow and sizes the dock to them.</summary>
        Friend Sub ArrangeBars()
            Dim bVertical As Boolean = (Dock = System.Windows.Forms.DockStyle.Left OrElse Dock = System.Windows.Forms.DockStyle.Right)
            Dim strips As List(Of ToolStrip) = Controls.OfType(Of ToolStrip)().OrderBy(Function(s) DirectCast(s.Tag, Bar).DockRow).ThenBy(Function(s) DirectCast(s.Tag, Bar).DockCol).ToList()
            Dim iPos As Integer = 0
            SuspendLayout()
            ' Each visible bar takes a row of its own here, ordered by DockRow and then DockCol.
            ' DevExpress puts bars with the same DockRow side by side, placed by DockCol and
            ' Offset.
            For Each s As ToolStrip In strips
                s.Dock = System.Windows.Forms.DockStyle.None
                If Not DirectCast(s.Tag, Bar).Visible Then Continue For
                If bVertical Then
                    s.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                    s.AutoSize = True
                    s.Location = New Point(iPos, 0)
                    s.Height = Math.Max(Height, 1)
                    s.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Bottom
                    iPos += s.PreferredSize.Width
                Else
                    s.AutoSize = False
                    s.Location = New Point(0, iPos)
                    s.Width = Math.Max(Width, 1)
                    s.Height = s.GetPreferredSize(New Size(s.Width, 0)).Height
                    s.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    iPos += s.Height
                End If
            Next
            If bVertical Then Width = iPos Else Height = iPos
            ResumeLayout()
        End Sub
    End Class

    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property AppearancesBar As New BarAppearances
        Public ReadOnly Property AppearancesDocumentManager As New DocumentManagerAppearances
        Public ReadOnly Property PropertiesBar As New BarProperties
        Public ReadOnly Property PropertiesDocking As New DockingProperties
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarProperties
        Public Property AllowLinkLighting As Boolean = True
    End Class

    Public Class DockingProperties
        Public Property ViewStyle As Docking2010.Views.DockingViewStyle
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views
    Public Enum DockingViewStyle
        [Default]
        Classic
        Light
    End Enum
End Namespace
