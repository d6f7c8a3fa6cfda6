Imports System.Globalization
Imports System.Threading
''' <summary>
''' The DXF writer behind the entity and immovable exports and the reader behind the polyline import.
''' </summary>
Public Class DxfTests

    Private Shared Function Coordonate(ByVal p As DXF.Polilinie) As Double()
        Return p.Puncte.SelectMany(Function(pt) {pt.X, pt.Y}).ToArray
    End Function

    <Fact>
    Public Sub PolygonWithHoleIsWrittenAsTwoClosedRingsAndReadBack()
        ' X (north), Y (east): a contour closed by repeating its first point, then a hole, also closed.
        Dim contur As Double() = {585000.5, 392000, 585020, 392000, 585020, 392020, 585000.5, 392020}
        Dim gol As Double() = {585005, 392005, 585007, 392005, 585007, 392007.25}
        Dim cg As New CGXML
        For Each inel As Double() In {contur, gol}
            For i As Integer = 0 To inel.Length + 1 Step 2
                cg.Points.AddPointsRow(Nothing, Nothing, CStr(i), inel(i Mod inel.Length), inel((i + 1) Mod inel.Length))
            Next
        Next
        Dim fisier As String = Path.GetTempFileName
        Dim cultura As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ro-RO")
        Try
            DXF.Scrie(fisier, {New KeyValuePair(Of String, DataRow())("TEREN", cg.Points.Select("", "POINTID"))})
        Finally
            Thread.CurrentThread.CurrentCulture = cultura
        End Try

        ' x is east and y north, with a decimal point whatever the culture; each ring is closed.
        Dim text As String = File.ReadAllText(fisier)
        Assert.Contains("10" & vbCrLf & "392000" & vbCrLf & "20" & vbCrLf & "585000.5" & vbCrLf, text)
        Assert.Equal(2, Split(text, vbCrLf & "70" & vbCrLf & "1" & vbCrLf).Length - 1)
        Dim polilinii As List(Of DXF.Polilinie) = DXF.Citeste(fisier)
        File.Delete(fisier)
        Assert.Equal(2, polilinii.Count)
        Assert.All(polilinii, Sub(p) Assert.Equal("TEREN", p.Layer))
        Assert.Equal(contur, Coordonate(polilinii(0)))
        Assert.Equal(gol, Coordonate(polilinii(1)))
    End Sub

    <Fact>
    Public Sub ReadsLwpolylineAndPolylineOfTheEntitiesSectionOnly()
        ' A block holds a polyline and the POLYLINE has its own 10/20 and repeats its first vertex.
        Dim polilinii As List(Of DXF.Polilinie) = DXF.Citeste(CgxmlFileTests.TestFile("Polilinii.dxf"))
        Assert.Equal(2, polilinii.Count)
        Assert.Equal("LWPOLYLINE", polilinii(0).Tip)
        Assert.Equal("CONTUR", polilinii(0).Layer)
        Assert.Equal({585000.5, 392000.125, 585000.5, 392030, 585040, 392030}, Coordonate(polilinii(0)))
        Assert.Equal("POLYLINE", polilinii(1).Tip)
        Assert.Equal("CLADIRE", polilinii(1).Layer)
        Assert.Equal({585005.0, 392005, 585005, 392015, 585015, 392015}, Coordonate(polilinii(1)))
    End Sub

End Class
