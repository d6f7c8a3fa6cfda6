' Builds NTS polygons from the point rows of the shared _cgfile dataset and checks them for
' topology faults, turning each fault into an ErrorGDI marker that can be drawn.
' createNTSGeometryfromXML reads the points of one immovable or building in POINTID order and
' splits them into an outer ring and inner holes. IsSelfIntersectPolygon, IsNotContainedBy and
' Overlap take such polygons. The last two both go through the private intersection overlay. Each
' check returns Nothing when it finds no problem or is given an invalid polygon.
Imports NetTopologySuite.Simplify
Imports NetTopologySuite.Operation.Buffer
Imports GeoAPI.Operation.Buffer
Imports GeoAPI.Geometries
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.Operation.Valid
Imports NetTopologySuite.Operation.Overlay


''' <summary>
''' Holds no state; every member is Shared, so its methods can be called in any order.
''' </summary>
Public Class clsTopology

#Region "Variabile private"

#End Region


#Region "Functii partajate"

    ''' <summary>
    ''' Returns p1 minus p2 as computed by the NTS overlay. The result can be empty, a single
    ''' Polygon or a collection.
    ''' </summary>
    Private Shared Function CheckDifferencePolygonsNTS(ByVal p1 As Polygon, ByVal p2 As Polygon) As Geometry

        Dim geometriePoligon As IGeometry
        geometriePoligon = NetTopologySuite.Operation.Overlay.OverlayOp.Overlay(CType(p1, IGeometry), CType(p2, IGeometry), SpatialFunction.Difference)

        Return geometriePoligon

    End Function

    ''' <summary>
    ''' The result type depends on how the polygons meet: empty when they are apart, a Polygon or
    ''' MultiPolygon when areas overlap, and a lower-dimension or mixed geometry when they only
    ''' touch. The callers branch on that type.
    ''' </summary>
    Private Shared Function CheckIntersectPolygonsNTS(ByVal p1 As IPolygon, ByVal p2 As IPolygon) As Geometry

        'functie folosita pentru a verifica intesectiile intre poligoanele imobilelor si cladirilor
        Dim geomrezult As NetTopologySuite.Geometries.Geometry

        geomrezult = NetTopologySuite.Operation.Overlay.OverlayOp.Overlay(CType(p1, IGeometry), CType(p2, IGeometry), SpatialFunction.Intersection)

        Return geomrezult

    End Function

    ''' <summary>
    ''' Any validation error reported by IsValidOp produces the same message text, whatever its
    ''' kind. The message and coord are rounded to 3 decimals. When the geometry is valid, the
    ''' method returns True and leaves both ByRef arguments untouched.
    ''' </summary>
    Public Shared Function CheckSelfIntersectPolygonNTS(ByVal pGeometry As Geometry, ByRef message As String, ByRef coord As GeoAPI.Geometries.Coordinate) As Boolean

        Dim validOp As IsValidOp = New IsValidOp(pGeometry)
        Dim myError As TopologyValidationError = validOp.ValidationError
        If Not myError Is Nothing Then
            message = " se intersecteaza cu el insusi in punctul " & Math.Round(validOp.ValidationError.Coordinate.X, 3) & " ," & Math.Round(validOp.ValidationError.Coordinate.Y, 3)
            coord = New GeoAPI.Geometries.Coordinate(Math.Round(validOp.ValidationError.Coordinate.X, 3), Math.Round(validOp.ValidationError.Coordinate.Y, 3))
            Return False
        End If

        Return True

    End Function


    ''' <summary>
    ''' immtype 0 selects points by IMMOVABLEID and any other value selects by BUILDINGID. A later
    ''' point equal to the current ring start closes that ring. Example: A B C A D E F D gives the
    ''' outer ring A B C A and the hole D E F D.
    ''' </summary>
    Public Shared Function createNTSGeometryfromXML(ByVal entityid As Integer, ByVal immtype As Integer) As IPolygon

        Dim pointrows1() As System.Data.DataRow

        If immtype = 0 Then
            ' The sort on POINTID fixes the ring order, so the point numbering must follow the
            ' boundary.
            pointrows1 = _cgfile.Points.Select("IMMOVABLEID=" & entityid, "POINTID")
        Else
            pointrows1 = _cgfile.Points.Select("BUILDINGID=" & entityid, "POINTID")
        End If

        If pointrows1.Length = 0 Then
            ' An entity with no points yields Nothing rather than an empty polygon, so callers
            ' must check for it.
            Return Nothing
        End If

        Dim listapuncte1 As New NetTopologySuite.Geometries.CoordinateList

        Dim pt As New GeoAPI.Geometries.Coordinate
        Dim nointers As Boolean = False
        Dim inter As Boolean = False
        Dim listapuncte3 As New NetTopologySuite.Geometries.CoordinateList
        Dim nearlastpoint As Integer
        Dim liniacap2 As NetTopologySuite.Geometries.LinearRing
        Dim intershole() As NetTopologySuite.Geometries.LinearRing
        For i As Integer = 0 To pointrows1.Length - 1

            If i = 0 Then
                pt.X = Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3)
                pt.Y = Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3)
            End If

            ' The point after a ring closes starts a new hole. It becomes the new pt, and all
            ' later points go to listapuncte1 instead of the outer list.
            If i <> 0 And inter Then
                pt.X = Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3)
                pt.Y = Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3)
                nointers = True
                inter = False
            End If

            If nointers Then
                Dim pt_1 As New GeoAPI.Geometries.Coordinate(Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3), Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3))
                ' With allowRepeated False, a point equal to the last one already in the list is
                ' skipped. The same holds for the outer list below.
                listapuncte1.Add(pt_1, False)
            End If

            If nointers = False Then
                Dim pt_1 As New GeoAPI.Geometries.Coordinate(Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3), Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3))
                listapuncte3.Add(pt_1, False)
            End If

            ' Skipping index nearlastpoint + 1 stops a hole's first point from matching itself
            ' right after it was copied into pt.
            If i <> 0 And i <> nearlastpoint + 1 Then
                If pt.X = Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3) And pt.Y = Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3) Then
                    inter = True
                    nearlastpoint = i
                End If
            End If


            ' The closing point has already been added above, so the hole ring built here is
            ' closed. The list is then reset for the next hole.
            If nointers And inter Then
                If intershole Is Nothing Then
                    ReDim Preserve intershole(0)
                Else
                    ReDim Preserve intershole(intershole.Length)
                End If
                intershole(intershole.Length - 1) = New NetTopologySuite.Geometries.LinearRing(listapuncte1.ToCoordinateArray())

                listapuncte1 = New NetTopologySuite.Geometries.CoordinateList()

            End If

        Next

        ' The outer ring is only closed explicitly when there are no holes. With holes, the
        ' repeated start point has already closed it.
        If intershole Is Nothing Then
            listapuncte3.Add(New GeoAPI.Geometries.Coordinate(Math.Round(CType(pointrows1(0), CGXML.PointsRow).X, 3), Math.Round(CType(pointrows1(0), CGXML.PointsRow).Y, 3)))
        End If


        ' An NTS LinearRing needs a closed sequence of at least four coordinates, so an entity
        ' with too few points fails here.
        liniacap2 = New NetTopologySuite.Geometries.LinearRing(listapuncte3.ToCoordinateArray())
        Dim poligon As New NetTopologySuite.Geometries.Polygon(liniacap2, intershole)

        Dim simplifier As New DouglasPeuckerSimplifier(poligon)
        simplifier.DistanceTolerance = 0
        Dim geometry1 As Geometry = simplifier.GetResultGeometry()

        Return poligon


    End Function

    ''' <summary>
    ''' Builds a single ring with no holes. All points are kept, including consecutive repeats, and
    ''' the first point is appended again to close the ring.
    ''' </summary>
    Public Shared Function createNTSGeometryfromXML_old(ByVal entityid As Integer, ByVal immtype As Integer) As IPolygon

        Dim pointrows1() As System.Data.DataRow

        If immtype = 0 Then
            pointrows1 = _cgfile.Points.Select("IMMOVABLEID=" & entityid, "POINTID")
        Else
            pointrows1 = _cgfile.Points.Select("BUILDINGID=" & entityid, "POINTID")
        End If

        If pointrows1.Length = 0 Then
            Return Nothing
        End If

        Dim listpoints As New NetTopologySuite.Geometries.CoordinateList


        For i As Integer = 0 To pointrows1.Length - 1
            Dim pt As New GeoAPI.Geometries.Coordinate(Math.Round(CType(pointrows1(i), CGXML.PointsRow).X, 3), Math.Round(CType(pointrows1(i), CGXML.PointsRow).Y, 3))
            listpoints.Add(pt, True)
        Next

        listpoints.Add(New GeoAPI.Geometries.Coordinate(Math.Round(CType(pointrows1(0), CGXML.PointsRow).X, 3), Math.Round(CType(pointrows1(0), CGXML.PointsRow).Y, 3)))
        Dim liniacap As New NetTopologySuite.Geometries.LinearRing(listpoints.ToCoordinateArray())
        Dim poligon As New NetTopologySuite.Geometries.Polygon(liniacap)

        Dim simplifier As New DouglasPeuckerSimplifier(poligon)
        simplifier.DistanceTolerance = 0
        Dim geometry1 As Geometry = simplifier.GetResultGeometry()

        Return poligon


    End Function


    ''' <summary>
    ''' Wraps CheckSelfIntersectPolygonNTS. On failure it returns a size-15 circle marker at the
    ''' rounded error coordinate, labelled with p1text followed by the message. A valid polygon
    ''' gives Nothing.
    ''' </summary>
    Public Shared Function IsSelfIntersectPolygon(ByVal polygon As IPolygon, ByVal p1text As String) As ErrorGDI
        'functie folosita pentru a verifica daca un poligon se autointersecteaza

        'aici facem verificare daca poligonul se suprapune si se autointersecteaza
        Dim coordInt As Coordinate = Nothing
        Dim msg As String = ""

        If Not CheckSelfIntersectPolygonNTS(polygon, msg, coordInt) Then
            Dim errGDI_1 As New ErrorGDI
            errGDI_1.X = coordInt.X
            errGDI_1.Y = coordInt.Y
            errGDI_1.Value = p1text & msg
            errGDI_1.Symbol = ErrorGDI.ErrorSymbol.Circle
            errGDI_1.SymbolSize = 15
            Return errGDI_1
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Reports when child has no area in common with container. Invalid input on either side
    ''' returns Nothing, so those cases are not reported here.
    ''' </summary>
    Public Shared Function IsNotContainedBy(ByVal container As IPolygon, ByVal p1text As String, ByVal child As IPolygon, ByVal p2text As String) As ErrorGDI
        'functie folosita pentru verificarea geometriilor. daca child nu este complet in container, sau daca child este complet in afara containerului

        If Not child.IsValid Or Not container.IsValid Then
            Return Nothing
        End If

        'aici facem verificare cele care ies
        Dim geomrez As Geometry = CheckIntersectPolygonsNTS(child, container)

        ' An empty overlay result (POLYGON EMPTY in NTS 2) and a MultiPolygon both fall into this
        ' branch. A non-empty single Polygon result skips it.
        If TypeOf geomrez Is GeometryCollection Or geomrez.IsEmpty Then

            ' imobilul iese din cladire
            Dim poligonimm As IPolygon
            ' poligonimm refers to child itself, so the rounding loop below writes to child's
            ' coordinates.
            poligonimm = child

            'rotunjesc coordonatele
            For Each coord1 As GeoAPI.Geometries.Coordinate In CType(poligonimm, IGeometry).Coordinates
                coord1.X = Math.Round(coord1.X, 1)
                coord1.Y = Math.Round(coord1.Y, 1)
            Next

            ' Only an intersection with zero area is reported: either empty (child wholly outside)
            ' or touching along edges or points. A partial overlap with positive area returns
            ' Nothing. Example: a child lying fully outside gives an empty result with Area 0, and
            ' the message states the child's whole area, such as 12.35 mp.
            If geomrez.Area = 0 Then
                Dim polygon1 As New PolygonGDI
                Dim Color1 As Color
                Dim nr As Integer = 100
                polygon1.Name = ""
                polygon1.PointColor = Brushes.Red
                polygon1.LineColor = Color.Red
                polygon1.LineWidth = 3
                polygon1.PointDiameter = 5

                'deseneaza daca se intersecteaza cu mai multe poligoane
                For Each pt As GeoAPI.Geometries.Coordinate In CType(poligonimm, IGeometry).Coordinates
                    ' Marker points are numbered from 100 upward, one per coordinate, in the order
                    ' the coordinates appear.
                    polygon1.Points.Add(New PointGDI(nr, Math.Round(pt.X, 3), Math.Round(pt.Y, 3)))
                    nr += 1
                Next

                Dim errGDI As New ErrorGDI
                errGDI.Symbol = ErrorGDI.ErrorSymbol.Polygon
                errGDI.Polygon = polygon1
                errGDI.Value = "Geometria " & p2text & " este in afara " & p1text & " cu " & Math.Round(CType(poligonimm, IGeometry).Area, 2) & "mp"

                Return errGDI

            End If
            Return Nothing
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Reports the shared area of two polygons when the intersection is a single Polygon. Empty,
    ''' MultiPolygon and other collection results return Nothing. The same applies when either input
    ''' is invalid.
    ''' </summary>
    Public Shared Function Overlap(firstpolygon As IPolygon, ByVal p1text As String, ByVal secondpolygon As IPolygon, ByVal p2text As String) As ErrorGDI
        'functie folosita pentru verificarea geometriilor. daca firstpolygon se suprapune cu secondpolygon

        If Not firstpolygon.IsValid Or Not secondpolygon.IsValid Then
            Return Nothing
        End If

        'aici facem verificare cele care ies
        Dim geomrez As Geometry = CheckIntersectPolygonsNTS(firstpolygon, secondpolygon)

        If TypeOf geomrez Is IPolygon Then
            ' imobilul iese din cladire
            Dim poligonimm As IPolygon
            ' Rounding is applied to a copy, so geomrez keeps its full-precision coordinates.
            poligonimm = CType(geomrez.Copy, IPolygon)

            'rotunjesc coordonatele
            For Each coord1 As GeoAPI.Geometries.Coordinate In CType(poligonimm, IGeometry).Coordinates
                coord1.X = Math.Round(coord1.X, 1)
                coord1.Y = Math.Round(coord1.Y, 1)
            Next

            ' The threshold uses the area of the copy rounded to 1 decimal. Example: an overlap of
            ' 0.8 mp returns Nothing, while 3.456 mp is reported as 3.46 mp.
            If CType(poligonimm, IGeometry).Area > 1 Then
                Dim polygon1 As New PolygonGDI
                Dim Color1 As Color
                Dim nr As Integer = 100
                polygon1.Name = ""
                polygon1.PointColor = Brushes.Red
                polygon1.LineColor = Color.Red
                polygon1.LineWidth = 3
                polygon1.PointDiameter = 5

                'deseneaza daca se intersecteaza cu mai multe poligoane
                For Each pt As GeoAPI.Geometries.Coordinate In geomrez.Coordinates
                    ' The outline and the reported area come from the unrounded geomrez. The
                    ' outline coordinates are rounded to 3 decimals.
                    polygon1.Points.Add(New PointGDI(nr, Math.Round(pt.X, 3), Math.Round(pt.Y, 3)))
                    nr += 1
                Next

                Dim errGDI As New ErrorGDI
                errGDI.Symbol = ErrorGDI.ErrorSymbol.Polygon
                errGDI.Polygon = polygon1
                errGDI.Value = "Geometria " & p2text & " se suprapune " & vbCrLf & "  cu geometria " & p1text & " cu " & Math.Round(geomrez.Area, 2) & "mp"

                Return errGDI

            End If
            Return Nothing
        End If

        Return Nothing

    End Function


#End Region


End Class
