' Stand-in for DevExpress (DevExpress.XtraEditors.Repository): the settings of an editor. An editor
' control holds one as its Properties and applies what is set; a bar item may hold one on its own.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Event EditValueChanged As EventHandler
        Friend Event Changed As EventHandler

        ' Hooks these settings to the editor control that shows them.
        Friend Sub SetOwner(ctl As Control)
            Appearance.Attach(ctl)
        End Sub

        Protected Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        ' Between BeginInit and EndInit the designer is setting the editor up: it raises no events.
        Friend iInitLevel As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            iInitLevel += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If iInitLevel > 0 Then iInitLevel -= 1
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property EditFormat As New FormatInfo
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private eStyle As TextEditStyles
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
            Get
                Return eStyle
            End Get
            Set(value As TextEditStyles)
                eStyle = value : RaiseChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Private iDropDownRows As Integer = 7
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer
            Get
                Return iDropDownRows
            End Get
            Set(value As Integer)
                iDropDownRows = value : RaiseChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Private oSmallImages As Object
        Public Property GlyphAlignment As HorzAlignment
        Public Property SmallImages As Object
            Get
                Return oSmallImages
            End Get
            Set(value As Object)
                oSmallImages = value : RaiseChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowCustomColors As Boolean = True
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
    End Class

    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Private decIncrement As Decimal = 1D
        Public Property SpinStyle As SpinStyles
        Public Property Increment As Decimal
            Get
                Return decIncrement
            End Get
            Set(value As Decimal)
                decIncrement = value : RaiseChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private sCaption As String = ""
        Private eCheckStyle As CheckStyles = CheckStyles.Standard
        Private iRadioGroupIndex As Integer = -1
        Public Property Caption As String
            Get
                Return sCaption
            End Get
            Set(value As String)
                sCaption = value : RaiseChanged()
            End Set
        End Property
        Public Property CheckStyle As CheckStyles
            Get
                Return eCheckStyle
            End Get
            Set(value As CheckStyles)
                eCheckStyle = value : RaiseChanged()
            End Set
        End Property
        Public Property RadioGroupIndex As Integer
            Get
                Return iRadioGroupIndex
            End Get
            Set(value As Integer)
                iRadioGroupIndex = value : RaiseChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private iMin, iStep As Integer, iMax As Integer = 100
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
        Public Property Minimum As Integer
            Get
                Return iMin
            End Get
            Set(value As Integer)
                iMin = value : RaiseChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return iMax
            End Get
            Set(value As Integer)
                iMax = value : RaiseChanged()
            End Set
        End Property
        Public Property [Step] As Integer
            Get
                Return iStep
            End Get
            Set(value As Integer)
                iStep = value : RaiseChanged()
            End Set
        End Property
    End Class

End Namespace
