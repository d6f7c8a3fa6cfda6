''' <summary>
''' Survey point: number, X (north) and Y (east).
''' </summary>
Public Class PointGDI
    Public Property No As String
    Public Property X As Double
    Public Property Y As Double

    Public Sub New()
    End Sub
    Public Sub New(ByVal no As String, ByVal x As Double, ByVal y As Double)
        Me.No = no
        Me.X = x
        Me.Y = y
    End Sub
    ''' <summary>
    ''' True when p (world units) falls on the point as drawn, a disc of the given diameter in pixels.
    ''' </summary>
    Public Function Focused(ByVal p As PointF, ByVal transform As MapControl.Transform, ByVal diameter As Single, _
                            ByVal topleft As PointF, ByVal bottomright As PointF) As Boolean
        Dim s As PointF = transform.TransformToScreen(New PointF(X, Y), topleft, bottomright)
        Dim c As PointF = transform.TransformToScreen(p, topleft, bottomright)
        Return (s.X - c.X) ^ 2 + (s.Y - c.Y) ^ 2 <= (diameter / 2 + 1) ^ 2
    End Function
End Class

Public Class PointsGDI
    Inherits List(Of PointGDI)
    Public Function PointsCount() As Integer
        Return Count
    End Function
    Public Overloads Sub RemoveAll()
        Clear()
    End Sub
End Class

Public Class LabelGDI
    Public Enum LabelTypeEnum
        PolygonName
        VertexNumber
        DistanceLine
    End Enum
    Public Property Value As String
    Public Property X As Double
    Public Property Y As Double
    Public Property Rotation As Double
    Public Property TextColor As Color
    Public Property FontStyle As Font
    Public Property LabelType As LabelTypeEnum
    Public Property Polygon As PolygonGDI
End Class

Public Class LabelsGDI
    Inherits List(Of LabelGDI)
End Class

''' <summary>
''' A topology finding: a circle of SymbolSize pixels at X, Y, or the outline Polygon.
''' </summary>
Public Class ErrorGDI
    Public Enum ErrorSymbol
        Circle
        Polygon
    End Enum
    Public Property X As Double
    Public Property Y As Double
    Public Property Value As String
    Public Property SymbolSize As Integer
    Public Property Symbol As ErrorSymbol
    Public Property Polygon As PolygonGDI
End Class
