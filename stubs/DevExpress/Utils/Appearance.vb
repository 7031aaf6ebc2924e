' Stand-in for DevExpress (DevExpress.Utils): shared enums and the appearance settings that a control
' applies to itself (font, colours, text alignment).
Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    ''' <summary>
    ''' This stub keeps only FormatType; the DevExpress FormatInfo also carries a FormatString that
    ''' sets how values are formatted, and this class cannot hold one.
    ''' </summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
    End Class

    ''' <summary>
    ''' This stub has only these four flags; the DevExpress AppearanceOptions also has flags such as
    ''' UseBorderColor and UseImage, which are missing here.
    ''' </summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly oOwner As AppearanceObject
        Private eWordWrap As WordWrap, eHAlign As HorzAlignment, eVAlign As VertAlignment
        Friend Sub New(oAppearance As AppearanceObject)
            oOwner = oAppearance
        End Sub
        Public Property WordWrap As WordWrap
            Get
                Return eWordWrap
            End Get
            Set(value As WordWrap)
                eWordWrap = value : oOwner.RaiseChanged()
            End Set
        End Property
        Public Property HAlignment As HorzAlignment
            Get
                Return eHAlign
            End Get
            Set(value As HorzAlignment)
                eHAlign = value : oOwner.RaiseChanged()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return eVAlign
            End Get
            Set(value As VertAlignment)
                eVAlign = value : oOwner.RaiseChanged()
            End Set
        End Property
        ' The ContentAlignment that HAlignment and VAlignment give, starting from sDefault.
        Friend Function Alignment(sDefault As ContentAlignment) As ContentAlignment
            Dim iCol As Integer = Array.IndexOf({ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight, ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight, ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}, sDefault)
            Dim iRow As Integer = iCol \ 3
            iCol = iCol Mod 3
            If eHAlign <> HorzAlignment.Default Then iCol = eHAlign - 1
            If eVAlign <> VertAlignment.Default Then iRow = eVAlign - 1
            Return {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight, ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight, ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}(iRow * 3 + iCol)
        End Function
    End Class

    ' Font, colours and text options; a control that owns one applies them to itself when they change.
    Public Class AppearanceObject
        Private fntFont As Font
        Private clrFore As Color = Color.Empty, clrBack As Color = Color.Empty
        Public Property BackColor2 As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
        Public Event Changed As EventHandler

        Public Sub New()
            TextOptions = New TextOptions(Me)
        End Sub

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Font As Font
            Get
                Return If(fntFont, Control.DefaultFont)
            End Get
            Set(value As Font)
                fntFont = value : Options.UseFont = value IsNot Nothing : RaiseChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return clrFore
            End Get
            Set(value As Color)
                clrFore = value : Options.UseForeColor = Not value.IsEmpty : RaiseChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return clrBack
            End Get
            Set(value As Color)
                clrBack = value : Options.UseBackColor = Not value.IsEmpty : RaiseChanged()
            End Set
        End Property

        ' Applies what is set to ctl: font, colours and, where the control has one, the text alignment.
        Friend Sub ApplyTo(ctl As Control)
            If fntFont IsNot Nothing Then ctl.Font = fntFont
            If Not clrFore.IsEmpty Then ctl.ForeColor = clrFore
            If Not clrBack.IsEmpty Then
                Try
                    ctl.BackColor = clrBack
                Catch ex As ArgumentException
                    ' A control that cannot show through keeps its own back colour.
                End Try
            End If
            If TypeOf ctl Is ButtonBase Then
                DirectCast(ctl, ButtonBase).TextAlign = TextOptions.Alignment(DirectCast(ctl, ButtonBase).TextAlign)
            ElseIf TypeOf ctl Is Label Then
                DirectCast(ctl, Label).TextAlign = TextOptions.Alignment(DirectCast(ctl, Label).TextAlign)
            End If
        End Sub

        ' Hooks this appearance to ctl so that each change is applied to it.
        Friend Sub Attach(ctl As Control)
            AddHandler Changed, Sub() ApplyTo(ctl)
        End Sub
    End Class

    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

End Namespace
