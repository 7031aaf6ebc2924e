' Stand-in for the enums and the entity record of the third-party CAD control CADEngine.NET
' (the control cannot be had here). Codes follow the project's own constants (Constants.vb objLines ...,
' modLayerConstants.vb ly*).
Namespace CADEngine.NET

    Public Enum Kind
        KIND_LINE = 1
        KIND_POINT = 2
        KIND_CIRCLE = 3
        KIND_RECTANGLE = 4
        KIND_ELLIPSE = 5
        KIND_TEXTBOX = 6
        KIND_TEXT = 7
        KIND_ARC = 8
        KIND_BITMAP = 10
        KIND_DIMENSION = 11
        KIND_SYMBOL = 14
        KIND_SPLINE = 102
    End Enum

    Public Enum Layer
        LAYER_CUT = 1
        LAYER_VNOTCH = 4
        LAYER_GRAIN = 7
        LAYER_INTERNAL = 8
        LAYER_IC = 11
        LAYER_SEW = 14
        LAYER_TEXT = 15
        LAYER_GRID = 18
        LAYER_DART = 40
        LAYER_FOLD = 49
        LAYER_CHECK = 82
        LAYER_UNOTCH = 83
    End Enum

    ''' <summary>A point in drawing units (inches).</summary>
    Friend Structure DPt
        Friend X As Double
        Friend Y As Double
        Friend Sub New(x As Double, y As Double)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    ''' <summary>One entity of the drawing or of a symbol definition.</summary>
    Friend Class CADEntity
        Friend Handle As Long
        Friend Kind As Integer
        Friend Layer As Integer
        Friend Color As Color = Color.Black
        Friend LineType As Integer
        Friend Width As Integer = 1
        ' Defining points: line start/end; point; circle centre/point on it; rectangle 4 corners;
        ' text/symbol insertion; arc and parabola start/point on it/end; bitmap min/max corner;
        ' dimension first/second point/text position.
        Friend P As New List(Of DPt)
        Friend Text As String = ""          ' text, symbol name or bitmap file
        Friend Height As Double = 0.125
        Friend Angle As Double
        Friend SX As Double = 1
        Friend SY As Double = 1
        Friend Font As String = "Arial"
        Friend Justify As Integer
        Friend Fill As Boolean
        Friend Erased As Boolean
        Friend Selected As Boolean
        Friend XData As New SortedDictionary(Of Integer, Long)

        Friend Function Clone() As CADEntity
            Dim e As CADEntity = DirectCast(MemberwiseClone(), CADEntity)
            e.P = New List(Of DPt)(P)
            e.XData = New SortedDictionary(Of Integer, Long)(XData)
            e.Selected = False
            Return e
        End Function
    End Class

    ''' <summary>A symbol (block) definition: entities around the base point (0,0).</summary>
    Friend Class SymDef
        Friend Name As String
        Friend DoNotExplode As Boolean
        Friend Ents As New List(Of CADEntity)
    End Class

    ''' <summary>Affine transform x' = A x + B y + E, y' = C x + D y + F.</summary>
    Friend Structure Aff
        Friend A, B, C, D, E, F As Double
        Friend Shared Function Make(a As Double, b As Double, c As Double, d As Double, e As Double, f As Double) As Aff
            Dim t As Aff : t.A = a : t.B = b : t.C = c : t.D = d : t.E = e : t.F = f
            Return t
        End Function
        Friend Shared Function Move(dx As Double, dy As Double) As Aff
            Return Make(1, 0, 0, 1, dx, dy)
        End Function
        Friend Shared Function Rotate(cx As Double, cy As Double, a As Double) As Aff
            Dim co As Double = Math.Cos(a), si As Double = Math.Sin(a)
            Return Make(co, -si, si, co, cx - co * cx + si * cy, cy - si * cx - co * cy)
        End Function
        Friend Shared Function Scale(cx As Double, cy As Double, sx As Double, sy As Double) As Aff
            Return Make(sx, 0, 0, sy, cx - sx * cx, cy - sy * cy)
        End Function
        ''' <summary>Reflection in the line through (x1,y1)-(x2,y2).</summary>
        Friend Shared Function Mirror(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Aff
            Dim a As Double = Math.Atan2(y2 - y1, x2 - x1)
            Dim co As Double = Math.Cos(2 * a), si As Double = Math.Sin(2 * a)
            Return Make(co, si, si, -co, x1 - co * x1 - si * y1, y1 - si * x1 + co * y1)
        End Function
        ''' <summary>This transform applied after t.</summary>
        Friend Function After(t As Aff) As Aff
            Return Make(A * t.A + B * t.C, A * t.B + B * t.D, C * t.A + D * t.C, C * t.B + D * t.D,
                        A * t.E + B * t.F + E, C * t.E + D * t.F + F)
        End Function
        Friend Function Apply(p As DPt) As DPt
            Return New DPt(A * p.X + B * p.Y + E, C * p.X + D * p.Y + F)
        End Function
        Friend ReadOnly Property Det As Double
            Get
                Return A * D - B * C
            End Get
        End Property
    End Structure

End Namespace
