Imports System.Drawing
''' <summary>
''' The sketch: polygon measures, the topology checks on NetTopologySuite 2, and MapControl.
''' </summary>
Public Class MapTests

    ''' <summary>A polygon of the given X (north), Y (east) pairs, points numbered from 1.</summary>
    Private Shared Function Poly(ByVal ParamArray xy() As Double) As PolygonGDI
        Dim pts As New PointsGDI
        For i As Integer = 0 To xy.Length - 1 Step 2
            pts.Add(New PointGDI(CStr(i \ 2 + 1), xy(i), xy(i + 1)))
        Next
        Return New PolygonGDI With {.Points = pts}
    End Function

    ''' <summary>Reaches the control's mouse and paint handlers as the window would.</summary>
    Private Class Map
        Inherits MapControl
        Public Sub Mouse(ByVal down As Boolean, ByVal x As Integer, ByVal y As Integer)
            Dim e As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
            If down Then OnMouseDown(e) Else OnMouseMove(e)
        End Sub
        Public Function Snapshot() As Bitmap
            Dim bmp As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                OnPaint(New PaintEventArgs(g, ClientRectangle))
            End Using
            Return bmp
        End Function
    End Class

    <Fact>
    Public Sub AreaAndCentroidCountHoles()
        ' An L of a 2 x 4 and a 2 x 2 rectangle.
        Dim l As PolygonGDI = Poly(0, 0, 0, 4, 2, 4, 2, 2, 4, 2, 4, 0)
        Assert.Equal(12.0, l.Area(), 6)
        Assert.Equal(20 / 12, l.CentroidArea().X, 6)
        Assert.Equal(20 / 12, l.CentroidArea().Y, 6)
        ' A 10 x 10 ring, closed, then a 2 x 2 hole run the other way: the hole is taken out.
        Dim h As PolygonGDI = Poly(0, 0, 0, 10, 10, 10, 10, 0, 0, 0, 6, 6, 8, 6, 8, 8, 6, 8, 6, 6)
        Assert.Equal(96.0, h.Area(), 6)
        Assert.Single(h.PolygonNTS.Holes)
        Assert.Equal((100 * 5 - 4 * 7) / 96, h.CentroidArea().X, 6)
    End Sub

    <Fact>
    Public Sub TopologyFindsSelfIntersectionOverlapAndBuildingsOutside()
        Dim land As NetTopologySuite.Geometries.Polygon = Poly(0, 0, 0, 20, 20, 20, 20, 0).PolygonNTS
        Dim inside As NetTopologySuite.Geometries.Polygon = Poly(5, 5, 5, 10, 10, 10, 10, 5).PolygonNTS
        Assert.Null(clsTopology.IsSelfIntersectPolygon(land, "Teren"))
        Assert.Null(clsTopology.IsNotContainedBy(land, "Teren", inside, "C1"))

        Dim bowtie As ErrorGDI = clsTopology.IsSelfIntersectPolygon(Poly(0, 0, 0, 4, 4, 0, 4, 4).PolygonNTS, "Teren")
        Assert.Equal(ErrorGDI.ErrorSymbol.Circle, bowtie.Symbol)
        Assert.Equal(2.0, bowtie.X)
        Assert.Equal(2.0, bowtie.Y)

        Dim outside As ErrorGDI = clsTopology.IsNotContainedBy(land, "Teren", Poly(30, 30, 30, 35, 35, 35, 35, 30).PolygonNTS, "C2")
        Assert.Equal(ErrorGDI.ErrorSymbol.Polygon, outside.Symbol)
        Assert.Equal("Geometria C2 este in afara Teren cu 25mp", outside.Value)

        ' Overlaps of 1 square unit or less are ignored.
        Dim overlap As ErrorGDI = clsTopology.Overlap(inside, "C1", Poly(5, 8, 5, 15, 10, 15, 10, 8).PolygonNTS, "C2")
        Assert.EndsWith("cu geometria C1 cu 10mp", overlap.Value)
        Assert.Equal(5, overlap.Polygon.Points.Count)
        Assert.Null(clsTopology.Overlap(inside, "C1", Poly(5, 9.9, 5, 15, 10, 15, 10, 9.9).PolygonNTS, "C2"))
    End Sub

    <Fact>
    Public Sub TransformPutsEastRightAndNorthUp()
        ' 200 x 100 pixels showing north 1000..900 and east 500..700.
        Dim t As New MapControl.Transform(New Size(200, 100))
        Dim tl As New PointF(1000, 500), br As New PointF(900, 700)
        Assert.Equal(New PointF(0, 0), t.TransformToScreen(tl, tl, br))
        Dim s As PointF = t.TransformToScreen(New PointF(950, 650), tl, br)
        Assert.Equal(New PointF(150, 50), s)
        Assert.Equal(New PointF(950, 650), t.TransformToWorld(s, tl, br))
    End Sub

    <Fact>
    Public Sub MapFitsZoomsPansAndReportsTheWorldUnderTheMouse()
        Dim map As New Map With {.Size = New Size(220, 220)}
        Dim scale As String = "", coords As String = ""
        AddHandler map.ShowScale, Sub(v) scale = v
        AddHandler map.ShowCoordinates, Sub(v) coords = v
        map.Elements.Add(Poly(0, 0, 0, 100, 100, 100, 100, 0))
        map.SetTransform()
        ' 100 m over 220 pixels with a 10% margin: 0.5 m a pixel, at 96 pixels an inch.
        Assert.Equal("1:1890", scale)
        map.Mouse(False, 210, 10)
        Assert.Equal("X=" & Format(100, "0.00") & "  Y=" & Format(100, "0.00"), coords)
        map.ButtonIndex = MapControl.ButtonsType.ZoomIn
        map.ButtonSelect(0)
        Assert.Equal("1:945", scale)
        ' Dragging keeps the world point under the cursor.
        map.ButtonIndex = MapControl.ButtonsType.Pan
        map.Mouse(False, 110, 110)
        Dim start As String = coords
        map.Mouse(True, 110, 110)
        map.Mouse(False, 170, 40)
        Assert.Equal(start, coords)
    End Sub

    <Fact>
    Public Sub MapPaintsPartialPolygonsErrorsAndTheHoveredVertex()
        Dim map As New Map With {.Size = New Size(220, 220), .ShowEntityName = True, .ShowPointNo = True, .ShowErrors = True}
        map.Elements.Add(Poly(0, 0, 0, 100, 100, 100, 100, 0))
        map.Elements.Add(New PolygonGDI)
        map.Elements.Add(Poly(50, 50))
        map.Elements.Add(Poly(20, 20, 20, 80))
        For Each el As PolygonGDI In map.Elements
            el.PointColor = Brushes.Blue
            el.PointDiameter = 6
            el.LineWidth = 2
        Next
        map.Errors.Add(New ErrorGDI With {.X = 50, .Y = 50, .SymbolSize = 15})
        map.SetTransform()
        map.ButtonIndex = MapControl.ButtonsType.Selection
        ' The vertex 100 north, 100 east lies at pixel (210, 10): it and its two edges light up.
        map.Mouse(False, 210, 10)
        Using bmp As Bitmap = map.Snapshot()
            Assert.Equal(Color.Green.ToArgb, bmp.GetPixel(110, 210).ToArgb)
            Assert.Equal(Color.Orange.ToArgb, bmp.GetPixel(110, 10).ToArgb)
            Assert.Equal(Color.Orange.ToArgb, bmp.GetPixel(210, 10).ToArgb)
        End Using
    End Sub

End Class
