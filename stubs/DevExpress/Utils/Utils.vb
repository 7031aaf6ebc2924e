' Stand-in for DevExpress (DevExpress.Utils): tool tips, image collections, transitions and the other
' helpers that the designers set up.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum ToolTipType
        [Default]
        Standard
        SuperTip
        Flyout
    End Enum

    Public Enum ToolTipStyle
        [Default]
        WindowsXP
        Windows7
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum ToolTipLocation
        [Default]
        BottomLeft
        BottomCenter
        BottomRight
        TopLeft
        TopCenter
        TopRight
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
    End Enum

    ' The tool tip settings of a form; kept as the designer sets them.
    Public Class ToolTipController
        Inherits Component
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ToolTipAnchor As ToolTipAnchor
        Public Property ToolTipLocation As ToolTipLocation
        Public Property ToolTipStyle As ToolTipStyle
        Public Property ToolTipType As ToolTipType
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

    ' The images of a designer's image collection, kept in an ImageList.
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Friend ReadOnly List As New ImageList
        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As ImageCollectionImages
        Public Sub New()
            Images = New ImageCollectionImages(List)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The images of an image collection. A key named for an image that the stream did not carry
    ' stands for a blank image of the collection's size.
    Public Class ImageCollectionImages
        Private ReadOnly lstImages As ImageList
        Friend Sub New(lst As ImageList)
            lstImages = lst
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return lstImages.Images.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                Return lstImages.Images(index)
            End Get
        End Property
        Public Sub SetKeyName(index As Integer, sKey As String)
            Do While lstImages.Images.Count <= index
                lstImages.Images.Add(New Bitmap(lstImages.ImageSize.Width, lstImages.ImageSize.Height))
            Loop
            lstImages.Images.SetKeyName(index, sKey)
        End Sub
    End Class

    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        MiddleCenter
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum
End Namespace

Namespace DevExpress.Utils.Html
    Public Class HtmlTemplateCollection
        Inherits List(Of Object)
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    ' The designers ask for page transitions; the stand-in switches pages at once.
    Public Class Transition
        Public Property TransitionType As Object
    End Class

    Public Class ControlTransition
        Inherits Transition
        Public Property AllowTransition As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class SlideFadeTransition
    End Class
End Namespace
