Imports System.Globalization
Imports System.IO

''' <summary>
''' A small ASCII DXF reader and writer for the entities' contours: each ring is written as a
''' closed LWPOLYLINE in the ENTITIES section; LWPOLYLINE and POLYLINE/VERTEX entities are read.
''' DXF x is east (the program's Y) and y is north (its X); numbers are in the invariant culture.
''' </summary>
Public Class DXF

    ''' <summary>
    ''' A polyline read from a file, its vertices as the program's X (north) and Y (east), without a
    ''' last vertex that repeats the first.
    ''' </summary>
    Public Class Polilinie
        Public Tip As String
        Public Layer As String
        Public Puncte As New List(Of PointGDI)

        Public Overrides Function ToString() As String
            Return Tip & ", stratul " & Layer & ", " & Puncte.Count & " puncte"
        End Function
    End Class

    ''' <summary>
    ''' Writes each layer's Points rows, ordered by POINTID, as closed polylines, one a ring: a ring
    ''' ends at a point that repeats its first point, as PolygonGDI stores holes.
    ''' </summary>
    Public Shared Sub Scrie(ByVal fileName As String, ByVal straturi As IEnumerable(Of KeyValuePair(Of String, DataRow())))
        Using w As New StreamWriter(fileName, False, Text.Encoding.ASCII)
            w.NewLine = vbCrLf
            Grup(w, 0, "SECTION", 2, "ENTITIES")
            For Each strat As KeyValuePair(Of String, DataRow()) In straturi
                For Each inel As List(Of CGXML.PointsRow) In Inele(strat.Value)
                    Grup(w, 0, "LWPOLYLINE", 100, "AcDbEntity", 8, strat.Key, 100, "AcDbPolyline", 90, inel.Count, 70, 1)
                    For Each p As CGXML.PointsRow In inel
                        Grup(w, 10, p.Y.ToString("R", CultureInfo.InvariantCulture), 20, p.X.ToString("R", CultureInfo.InvariantCulture))
                    Next
                Next
            Next
            Grup(w, 0, "ENDSEC", 0, "EOF")
        End Using
    End Sub

    Private Shared Sub Grup(ByVal w As StreamWriter, ByVal ParamArray coduri() As Object)
        For Each valoare As Object In coduri
            w.WriteLine(valoare)
        Next
    End Sub

    ''' <summary>
    ''' The rings of an entity's points, matched on coordinates rounded to 3 decimals as
    ''' clsTopology.createNTSGeometryfromXML matches them; the closing repeat is left out.
    ''' </summary>
    Private Shared Function Inele(ByVal puncte As DataRow()) As List(Of List(Of CGXML.PointsRow))
        Dim rezultat As New List(Of List(Of CGXML.PointsRow))
        Dim inel As List(Of CGXML.PointsRow) = Nothing
        For Each p As CGXML.PointsRow In puncte
            If inel Is Nothing Then
                inel = New List(Of CGXML.PointsRow) From {p}
                rezultat.Add(inel)
            ElseIf Math.Round(p.X, 3) = Math.Round(inel(0).X, 3) AndAlso Math.Round(p.Y, 3) = Math.Round(inel(0).Y, 3) Then
                inel = Nothing
            Else
                inel.Add(p)
            End If
        Next
        Return rezultat
    End Function

    ''' <summary>
    ''' The LWPOLYLINE and POLYLINE entities of the file's ENTITIES section, in file order.
    ''' </summary>
    Public Shared Function Citeste(ByVal fileName As String) As List(Of Polilinie)
        Dim linii As String() = File.ReadAllLines(fileName)
        Dim rezultat As New List(Of Polilinie)
        Dim sectiune As String = "", entitate As String = ""
        Dim curenta As Polilinie = Nothing
        Dim x As Double
        For i As Integer = 0 To linii.Length - 2 Step 2
            Dim cod As Integer = Integer.Parse(linii(i).Trim, CultureInfo.InvariantCulture)
            Dim valoare As String = linii(i + 1).Trim
            If cod = 0 Then
                ' A POLYLINE's vertices follow it as VERTEX entities up to SEQEND.
                If Not (valoare = "VERTEX" AndAlso curenta IsNot Nothing AndAlso curenta.Tip = "POLYLINE") Then curenta = Nothing
                entitate = valoare
                If sectiune = "ENTITIES" AndAlso (valoare = "LWPOLYLINE" OrElse valoare = "POLYLINE") Then
                    curenta = New Polilinie With {.Tip = valoare}
                    rezultat.Add(curenta)
                End If
            ElseIf cod = 2 AndAlso entitate = "SECTION" Then
                sectiune = valoare
            ElseIf curenta IsNot Nothing Then
                ' The POLYLINE's own 10/20 is no vertex.
                If cod = 8 AndAlso curenta.Layer Is Nothing Then curenta.Layer = valoare
                If cod = 10 Then x = Double.Parse(valoare, CultureInfo.InvariantCulture)
                If cod = 20 AndAlso entitate <> "POLYLINE" Then curenta.Puncte.Add(New PointGDI(CStr(curenta.Puncte.Count + 1), Double.Parse(valoare, CultureInfo.InvariantCulture), x))
            End If
        Next
        For Each p As Polilinie In rezultat
            Dim n As Integer = p.Puncte.Count
            If n > 1 AndAlso p.Puncte(0).X = p.Puncte(n - 1).X AndAlso p.Puncte(0).Y = p.Puncte(n - 1).Y Then p.Puncte.RemoveAt(n - 1)
        Next
        Return rezultat
    End Function

End Class
