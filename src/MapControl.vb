Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' The sketch: draws the polygons of Elements and, with ShowErrors, the findings of Errors. World X
''' is north and runs up, world Y is east and runs right. Selection shows the points and edges under
''' the cursor, Pan drags the view, Ruler measures between two clicks; the zooms act at ButtonSelect.
''' </summary>
Public Class MapControl
    Inherits UserControl

    Public Enum ButtonsType
        None
        Selection
        Pan
        ZoomIn
        ZoomOut
        ZoomExtent
        Ruler
    End Enum

    ''' <summary>
    ''' Maps world points (X north, Y east) onto a screen of ScreenSize pixels whose corners are
    ''' topleft and bottomright in world units, and back.
    ''' </summary>
    Public Class Transform
        Public ShowPolygonName, ShowPointsNumber As Boolean
        Friend ScreenSize As Size

        Public Sub New(ByVal screensize As Size)
            Me.ScreenSize = screensize
        End Sub
        Public Function TransformToScreen(ByVal p As PointF, ByVal topleft As PointF, ByVal bottomright As PointF) As PointF
            Return New PointF((CDbl(p.Y) - topleft.Y) * ScreenSize.Width / (CDbl(bottomright.Y) - topleft.Y), _
                              (CDbl(topleft.X) - p.X) * ScreenSize.Height / (CDbl(topleft.X) - bottomright.X))
        End Function
        Public Function TransformToWorld(ByVal p As PointF, ByVal topleft As PointF, ByVal bottomright As PointF) As PointF
            Return New PointF(topleft.X - p.Y * (CDbl(topleft.X) - bottomright.X) / ScreenSize.Height, _
                              topleft.Y + p.X * (CDbl(bottomright.Y) - topleft.Y) / ScreenSize.Width)
        End Function
    End Class

    Public Event ShowCoordinates(ByVal value As String)
    Public Event ShowScale(ByVal value As String)

    Private _transform As New Transform(New Size(1, 1))
    Private _elements As New List(Of PolygonGDI)
    ' View centre (north, east) and world units per pixel.
    Private _cx, _cy As Double
    Private _scale As Double = 1
    Private _mouse, _drag As Point
    Private _mousein, _dragging As Boolean
    ' Ruler: 0 none, 1 end follows the mouse, 2 end fixed.
    Private _ruler As Integer
    Private _rulerstart, _rulerend As PointGDI

    Public Property ButtonIndex As ButtonsType
    Public Property Filtered As Boolean
    Public Property Rectangle As RectangleF
    Public Property ShowRectangle As Boolean
    Public Property ShowErrors As Boolean
    Public ReadOnly Property Errors As New List(Of ErrorGDI)

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub
    Public Sub New(ByVal container As IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    Public Property Elements As List(Of PolygonGDI)
        Get
            Return _elements
        End Get
        Set(ByVal value As List(Of PolygonGDI))
            _elements = value
            Invalidate()
        End Set
    End Property
    Public Property ShowEntityName As Boolean
        Get
            Return _transform.ShowPolygonName
        End Get
        Set(ByVal value As Boolean)
            _transform.ShowPolygonName = value
            Invalidate()
        End Set
    End Property
    Public Property ShowPointNo As Boolean
        Get
            Return _transform.ShowPointsNumber
        End Get
        Set(ByVal value As Boolean)
            _transform.ShowPointsNumber = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Applies the tool of ButtonIndex: the zooms act at once about the view centre, Ruler starts a
    ''' new measurement. The argument is not used.
    ''' </summary>
    Public Sub ButtonSelect(ByVal index As Integer)
        Select Case ButtonIndex
            Case ButtonsType.ZoomIn : Zoom(0.5)
            Case ButtonsType.ZoomOut : Zoom(2)
            Case ButtonsType.ZoomExtent : SetTransform()
            Case ButtonsType.Ruler : _ruler = 0 : Invalidate()
        End Select
    End Sub

    ''' <summary>
    ''' Fits the view to the points of all elements with a 10% margin; with no points it stays.
    ''' </summary>
    Public Sub SetTransform()
        Dim pts As List(Of PointGDI) = _elements.SelectMany(Function(el) el.Points).ToList
        If pts.Count > 0 Then
            Dim minx As Double = pts.Min(Function(p) p.X), maxx As Double = pts.Max(Function(p) p.X)
            Dim miny As Double = pts.Min(Function(p) p.Y), maxy As Double = pts.Max(Function(p) p.Y)
            _cx = (minx + maxx) / 2
            _cy = (miny + maxy) / 2
            _scale = 1
            Zoom(Math.Max(Math.Max((maxx - minx) / Math.Max(1, ClientSize.Height), (maxy - miny) / Math.Max(1, ClientSize.Width)) * 1.1, 0.01))
        Else
            Zoom(1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the view centre onto a world point (X north, Y east), keeping the scale.
    ''' </summary>
    Public Sub CenterOn(ByVal x As Double, ByVal y As Double)
        _cx = x
        _cy = y
        Invalidate()
    End Sub

    ''' <summary>
    ''' Multiplies the world units per pixel and reports the scale, taking 96 pixels to the inch.
    ''' </summary>
    Private Sub Zoom(ByVal factor As Double)
        _scale *= factor
        RaiseEvent ShowScale("1:" & Math.Round(_scale * 96 / 0.0254))
        Invalidate()
    End Sub

    ''' <summary>
    ''' World corners of the view, north-west and south-east; also sizes the transform to the view.
    ''' </summary>
    Private Sub Corners(ByRef topleft As PointF, ByRef bottomright As PointF)
        _transform.ScreenSize = New Size(Math.Max(1, ClientSize.Width), Math.Max(1, ClientSize.Height))
        Dim h As Double = _transform.ScreenSize.Height * _scale / 2, w As Double = _transform.ScreenSize.Width * _scale / 2
        topleft = New PointF(_cx + h, _cy - w)
        bottomright = New PointF(_cx - h, _cy + w)
    End Sub

    ''' <summary>
    ''' World point under a screen point, in full precision (the transform works in Single).
    ''' </summary>
    Private Function World(ByVal p As Point) As PointGDI
        Return New PointGDI("", _cx + (ClientSize.Height / 2 - p.Y) * _scale, _cy + (p.X - ClientSize.Width / 2) * _scale)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim tl, br As PointF
        Corners(tl, br)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim fpoints As New PointsGDI, flines As New PolygonGDI.Lines, tpoints As String = "", tlines As String = ""
        Dim hover As Boolean = ButtonIndex = ButtonsType.Selection And _mousein
        For Each el As PolygonGDI In _elements
            Try
                el.Draw(_transform, hover, _mouse, g, br, tl, Filtered, fpoints, flines, tpoints, tlines)
            Catch ex As ArgumentException
                ' The name sits on the area centroid, and NTS builds no polygon from fewer than
                ' three distinct points, so such an element is drawn without its name.
                Dim noname As New Transform(_transform.ScreenSize) With {.ShowPointsNumber = ShowPointNo}
                el.Draw(noname, hover, _mouse, g, br, tl, Filtered, fpoints, flines, tpoints, tlines)
            End Try
        Next
        If ShowErrors Then
            For Each er As ErrorGDI In Errors
                If er.Symbol = ErrorGDI.ErrorSymbol.Polygon Then
                    Dim path As GraphicsPath = er.Polygon.ReturnPath(_transform, tl, br)
                    g.FillPath(New SolidBrush(Color.FromArgb(80, Color.Red)), path)
                    g.DrawPath(New Pen(er.Polygon.LineColor, er.Polygon.LineWidth), path)
                Else
                    Dim c As PointF = _transform.TransformToScreen(New PointF(er.X, er.Y), tl, br)
                    g.DrawEllipse(New Pen(Color.Red, 2), c.X - er.SymbolSize / 2.0F, c.Y - er.SymbolSize / 2.0F, er.SymbolSize, er.SymbolSize)
                End If
            Next
        End If
        For Each ln As PolygonGDI.Lines.Line In flines
            g.DrawLine(New Pen(Color.Orange, 4), ToScreen(ln.StartPoint, tl, br), ToScreen(ln.EndPoint, tl, br))
        Next
        For Each pt As PointGDI In fpoints
            Dim s As PointF = ToScreen(pt, tl, br)
            g.FillEllipse(Brushes.Orange, s.X - 5, s.Y - 5, 10, 10)
        Next
        Dim info As String = (tpoints & vbCrLf & tlines).Trim
        If info <> "" Then DrawInfo(g, info, _mouse)
        If ButtonIndex = ButtonsType.Ruler And _ruler > 0 Then
            Dim a As PointF = ToScreen(_rulerstart, tl, br), b As PointF = ToScreen(_rulerend, tl, br)
            g.DrawLine(New Pen(Color.Magenta, 2) With {.DashStyle = DashStyle.Dash}, a, b)
            DrawInfo(g, FormatNumber(Math.Sqrt((_rulerend.X - _rulerstart.X) ^ 2 + (_rulerend.Y - _rulerstart.Y) ^ 2), 2) & " m", b)
        End If
    End Sub

    Private Function ToScreen(ByVal p As PointGDI, ByVal tl As PointF, ByVal br As PointF) As PointF
        Return _transform.TransformToScreen(New PointF(p.X, p.Y), tl, br)
    End Function

    Private Sub DrawInfo(ByVal g As Graphics, ByVal text As String, ByVal p As PointF)
        Dim size As SizeF = g.MeasureString(text, Font)
        g.FillRectangle(Brushes.LightYellow, p.X + 12, p.Y + 12, size.Width, size.Height)
        g.DrawString(text, Font, Brushes.Black, p.X + 12, p.Y + 12)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If ButtonIndex = ButtonsType.Pan Then
            _drag = e.Location
            _dragging = True
        ElseIf ButtonIndex = ButtonsType.Ruler Then
            ' The first click starts, the second fixes the end, a third starts over.
            If _ruler = 1 Then
                _ruler = 2
            Else
                _rulerstart = World(e.Location)
                _rulerend = _rulerstart
                _ruler = 1
            End If
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        _mouse = e.Location
        _mousein = True
        If _dragging Then
            _cx += (e.Y - _drag.Y) * _scale
            _cy -= (e.X - _drag.X) * _scale
            _drag = e.Location
        End If
        If _ruler = 1 Then _rulerend = World(e.Location)
        Dim w As PointGDI = World(e.Location)
        RaiseEvent ShowCoordinates("X=" & Format(w.X, "0.00") & "  Y=" & Format(w.Y, "0.00"))
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        _dragging = False
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        _mousein = False
        Invalidate()
    End Sub
End Class
