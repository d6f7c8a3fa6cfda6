' Keeps a polygon as an ordered list of world-coordinate points, where an outer ring may be
' followed by hole rings, each closed by repeating its first point. From that list it derives edge
' segments, NetTopologySuite geometry, area, centre points, a coordinate table and map labels.
' Assigning Points calls SetLines, which fills PolygonLines; Draw and its hit tests read those
' segments, so in-place edits to the point list need a SetLines call before the next draw. Draw
' maps points to screen through MapControl.Transform, paints the name at the area centroid, then
' edges and vertices, and appends whatever lies under the cursor to the caller's ByRef collections
' and text. PolygonNTS splits the rings for CentroidArea, while Area, ReturnPath and
' ReturnPolygonDistances walk the points as one sequence.
Imports System.Drawing.Drawing2D
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.Algorithm
Imports GeoAPI.Geometries

Public Class PolygonGDI

    Private _points As PointsGDI
    Private _pointcolor As Brush
    Private _linecolor, _selectedcolor, _hightlightcolor As Color
    Private _linewidth As Byte
    Private _name As String
    ''' <summary>
    ''' Rebuilt only by SetLines, which the Points setter also calls, so clearing and refilling the
    ''' point list, as XYToYX does, leaves these edges built from the previous points.
    ''' </summary>
    Private _lines As Lines
    ''' <summary>
    ''' Whole pixels: PointDiameter takes a Single and stores CInt of it, which rounds half to even,
    ''' so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private _diameter As Integer
    Private _selected As Boolean
    Private _showvertex As Boolean
    Private _id As Integer
    Private _type As PolygonType
    ''' <summary>
    ''' Chooses Draw's palette: new polygons draw Cladire blue and Teren green, otherwise orange and
    ''' brown; new ones also get a black name instead of gray.
    ''' </summary>
    Private _isnew As Boolean
    ''' <summary>
    ''' When False, Draw dots the pen of unselected edges.
    ''' </summary>
    Private _islegal As Boolean

    ''' <summary>
    ''' Starts with no points or lines, with vertices shown, type Teren, new and legal. PointColor,
    ''' Name and the colours stay unset; Draw fills vertices with PointColor, so it must be assigned
    ''' before drawing with ShowVertex on.
    ''' </summary>
    Public Sub New()
        _points = New PointsGDI
        _lines = New Lines
        _selected = False
        _showvertex = True
        _type = PolygonType.Teren
        _isnew = True
        _islegal = True
        _Singlevisible = False

    End Sub
    Public Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property Type() As PolygonType
        Get
            Return _type
        End Get
        Set(ByVal value As PolygonType)
            _type = value
        End Set
    End Property
    Public Property IsNew() As Boolean
        Get
            Return _isnew
        End Get
        Set(ByVal value As Boolean)
            _isnew = value
        End Set
    End Property
    Public Property IsLegal() As Boolean
        Get
            Return _islegal
        End Get
        Set(ByVal value As Boolean)
            _islegal = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value

        End Set
    End Property

    ''' <summary>
    ''' Builds a NetTopologySuite polygon from the stored rings, with every coordinate rounded to
    ''' three decimals. Example: A B C D A E F G E gives shell A B C D A and one hole
    ''' E F G E. Needs at least three distinct points, since a LinearRing must be closed with at
    ''' least four coordinates.
    ''' </summary>
    Public ReadOnly Property PolygonNTS() As NetTopologySuite.Geometries.Polygon
        Get
            Dim holes() As LinearRing
            Dim coordlist As New CoordinateList
            Dim coordlist1 As New CoordinateList
            Dim coord1 As New Coordinate
            Dim ring As LinearRing
            Dim pointloc As Integer
            Dim result As NetTopologySuite.Geometries.Polygon
            Dim coord2 As Coordinate
            Dim coord1n As GeoAPI.Geometries.Coordinate
            ' foundcoord turns True once the outer ring has closed and then stays True, sending
            ' every later point to a hole ring; foundhole marks that the current point repeated
            ' its ring's first point.
            Dim foundcoord, foundhole As Boolean
            foundcoord = False
            foundhole = False
            For i As Integer = 0 To _points.Count - 1
                ' coord1 holds the rounded first point of the ring being read: the shell's is set
                ' here, and each hole's is set on the point right after a closing repeat.
                If i = 0 Then
                    coord1.X = Math.Round(CType(_points(i), PointGDI).X, 3)
                    coord1.Y = Math.Round(CType(_points(i), PointGDI).Y, 3)
                End If
                If i <> 0 And foundhole = True Then
                    coord1.X = Math.Round(CType(_points(i), PointGDI).X, 3)
                    coord1.Y = Math.Round(CType(_points(i), PointGDI).Y, 3)
                    foundcoord = True
                    foundhole = False
                End If
                If foundcoord = True Then
                    coord2 = New Coordinate(Math.Round(CType(_points(i), PointGDI).X, 3), Math.Round(CType(_points(i), PointGDI).Y, 3))
                    ' Passing False to Add makes the CoordinateList drop a coordinate equal to the
                    ' one added just before it, so consecutive duplicates collapse after rounding
                    ' to three decimals.
                    coordlist1.Add(coord2, False)
                End If
                If foundcoord = False Then
                    coord1n = New Coordinate(Math.Round(CType(_points(i), PointGDI).X, 3), Math.Round(CType(_points(i), PointGDI).Y, 3))
                    coordlist.Add(coord1n, False)
                End If
                ' pointloc is the index of the last closing point, 0 before any. Skipping i =
                ' pointloc + 1 stops a ring's first point from matching itself at the moment
                ' coord1 is set to it; at i = 1 it also skips comparing the second point with the
                ' first.
                If i <> 0 And i <> pointloc + 1 Then
                    If coord1.X = Math.Round(CType(_points(i), PointGDI).X, 3) And coord1.Y = Math.Round(CType(_points(i), PointGDI).Y, 3) Then
                        foundhole = True
                        pointloc = i
                    End If
                End If
                ' A hole is complete when its own first point repeats, and that closing coordinate
                ' is already in coordlist1, so the ring is closed. The shell's closing repeat
                ' never gets here, because foundcoord is still False at that point.
                If foundcoord = True And foundhole = True Then
                    ' Grows the array by one slot per completed hole ring.
                    If holes Is Nothing Then ReDim Preserve holes(0) Else ReDim Preserve holes(holes.Length)
                    holes(holes.Length - 1) = New LinearRing(coordlist1.ToCoordinateArray)
                    coordlist1 = New CoordinateList

                End If
            Next
            ' The first point is appended to close the shell only when no hole ring was completed;
            ' with holes present, the shell relies on its own repeated first point.
            If holes Is Nothing Then
                coordlist.Add(New Coordinate(Math.Round(CType(_points(0), PointGDI).X, 3),
                                             Math.Round(CType(_points(0), PointGDI).Y, 3)))
            End If
            ring = New LinearRing(coordlist.ToCoordinateArray)
            result = New NetTopologySuite.Geometries.Polygon(ring, holes)
            Return result
        End Get
    End Property

    ''' <summary>
    ''' The getter returns the live collection. Changes made through it do not rebuild PolygonLines;
    ''' only assigning a collection here does.
    ''' </summary>
    Public Property Points() As PointsGDI
        Get
            Return _points
        End Get
        Set(ByVal value As PointsGDI)
            _points = value
            SetLines()
        End Set
    End Property
    Public Property ShowVertex() As Boolean
        Get
            Return _showvertex
        End Get
        Set(ByVal value As Boolean)
            _showvertex = value
        End Set
    End Property
    ''' <summary>
    ''' Turns the point list into drawable edges, one per consecutive pair inside each ring. A point
    ''' whose X and Y exactly equal its ring's first point closes that ring: no edge goes from it to
    ''' the next point, which starts a new ring. Example: A B C D A E F G E gives A-B, B-C, C-D,
    ''' D-A, E-F, F-G, G-E.
    ''' </summary>
    Public Sub SetLines()
        If Not IsNothing(_lines) Then
            _lines.Clear()
        End If

        Dim lineitem As New Lines.Line
        Dim startx, starty As Double
        Dim ptnr As Integer
        Dim foundcoord, foundpoint As Boolean
        foundcoord = False
        foundpoint = False
        ' The loop stops at the second-to-last point because each edge reaches i + 1, so the last
        ' point itself is never tested as a ring close.
        For i As Integer = 0 To Points.PointsCount - 2
            If i = 0 Then
                startx = Points(i).X
                starty = Points(i).y
            End If
            ' The point after a ring close becomes the next ring's first point; ptnr keeps it from
            ' matching itself in the test below.
            If i <> 0 And foundcoord = True Then
                startx = Points(i).X
                starty = Points(i).y
                ptnr = i
                foundcoord = False
            End If
            If i <> 0 And foundcoord = False And i <> ptnr Then
                ' Exact Double comparison, unlike the three-decimal rounding in PolygonNTS, so a
                ' ring closes only on an identical repeat.
                If startx = Points(i).X And starty = Points(i).y Then
                    foundcoord = True
                    foundpoint = True
                End If
            End If
            If foundcoord = False Then
                lineitem = New Lines.Line
                lineitem.StartPoint = CType(Points(i), PointGDI)

                lineitem.EndPoint = CType(Points(i + 1), PointGDI)
                ' Each edge copies LineWidth at build time; a later LineWidth change reaches
                ' existing edges only after SetLines runs again.
                lineitem.LineWidth = LineWidth
                lineitem.Length = Math.Sqrt((Points(i + 1).X - Points(i).X) ^ 2 + (Points(i + 1).Y - Points(i).Y) ^ 2)
                ' For points numbered 1 and 2 at (0,0) and (3,4) this reads L(1,2)=5.00 m: two
                ' decimals, a leading zero and no digit grouping.
                lineitem.InfoLine = "L(" & Points(i).No & "," & Points(i + 1).no & ")=" & _
                    FormatNumber(lineitem.Length, 2, TriState.True, TriState.False, TriState.False) & " m"
                _lines.Add(lineitem)
            End If

        Next
        ' With no ring close found, the list is taken as one ring and closed here from the last
        ' point back to the first. An explicitly closed single ring, whose closing point the loop
        ' never tests, also lands here and gets a zero-length edge.
        If foundpoint = False Then
            lineitem = New Lines.Line
            lineitem.StartPoint = CType(Points(Points.PointsCount - 1), PointGDI)
            lineitem.EndPoint = CType(Points(0), PointGDI)
            lineitem.LineWidth = LineWidth
            lineitem.Length = Math.Sqrt((Points(0).X - Points(Points.PointsCount - 1).X) ^ 2 + (Points(0).Y - Points(Points.PointsCount - 1).Y) ^ 2)
            lineitem.InfoLine = "L(" & Points(Points.PointsCount - 1).no & "," & Points(0).no & ")=" & _
                    FormatNumber(lineitem.Length, 2, TriState.True, TriState.False, TriState.False) & " m"
            _lines.Add(lineitem)
        End If
    End Sub

    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            _selected = value
        End Set
    End Property
    Public Property LineColor() As Color
        Get
            Return _linecolor
        End Get
        Set(ByVal value As Color)
            _linecolor = value
        End Set
    End Property
    Public Property SelectedEntityColor() As Color
        Get
            Return _selectedcolor
        End Get
        Set(ByVal value As Color)
            _selectedcolor = value
        End Set
    End Property
    Public Property HighLightColor() As Color
        Get
            Return _hightlightcolor
        End Get
        Set(ByVal value As Color)
            _hightlightcolor = value
        End Set
    End Property
    Public Property PointColor() As Brush
        Get
            Return _pointcolor
        End Get
        Set(ByVal value As Brush)
            _pointcolor = value
        End Set
    End Property
    Public Property PointDiameter() As Single
        Get
            Return _diameter
        End Get
        Set(ByVal value As Single)
            _diameter = CInt(value)
        End Set
    End Property
    Public Property LineWidth() As Byte
        Get
            Return _linewidth
        End Get
        Set(ByVal value As Byte)
            _linewidth = value
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property that returns the outline in screen space. Every consecutive pair is
    ''' joined, including the step from a closed ring to the next ring's first point, and the last
    ''' point is then joined back to the first. It indexes the last and first points, so it needs at
    ''' least one point.
    ''' </summary>
    Default Public ReadOnly Property ReturnPath(ByVal _transform As MapControl.Transform, ByVal topleft As PointF, _
                                                ByVal bottomright As PointF) As GraphicsPath

        Get
            Dim path As New GraphicsPath
            Dim point1, point2 As PointF
            For i As Integer = 0 To _points.Count - 2
                point1 = _transform.TransformToScreen(New PointF(CType(_points(i), PointGDI).X, CType(_points(i), PointGDI).Y), _
                                                      topleft, bottomright)
                point2 = _transform.TransformToScreen(New PointF(CType(_points(i + 1), PointGDI).X, CType(_points(i + 1), PointGDI).Y), _
                                                      topleft, bottomright)

                path.AddLine(point1.X, point1.Y, point2.X, point2.Y)

            Next
            point1 = _transform.TransformToScreen(New PointF(CType(_points(_points.Count - 1), PointGDI).X, CType(_points(_points.Count - 1), PointGDI).Y), _
                                                  topleft, bottomright)
            point2 = _transform.TransformToScreen(New PointF(CType(_points(0), PointGDI).X, CType(_points(0), PointGDI).Y), _
                                                  topleft, bottomright)
            path.AddLine(point1.X, point1.Y, point2.X, point2.Y)

            ' With FillMode.Winding, a hole renders empty only when its ring runs opposite to the
            ' shell's direction; the joins between rings go out and back, so they cancel.
            path.FillMode = FillMode.Winding
            Return path
        End Get
    End Property
    Public ReadOnly Property PolygonLines() As Lines
        Get
            Return _lines
        End Get
    End Property
    ''' <summary>
    ''' When a filter is on, only polygons with this set draw in full style, with vertices and hit
    ''' tests; it also turns off the red selection look.
    ''' </summary>
    Dim _Singlevisible As Boolean
    Public Property SingleVisible() As Boolean
        Get
            Return _Singlevisible
        End Get
        Set(ByVal value As Boolean)
            _Singlevisible = value
        End Set
    End Property
    ''' <summary>
    ''' Draws text as a path so that it can carry a halo: the outline is stroked with a 2-pixel pen
    ''' in halocolor and then filled with textcolor on top, leaving about one pixel of halo outside
    ''' the glyph edges. location is the text's top-left corner, and fontsize becomes the em height
    ''' of the path in drawing units. Any exception, for example an unknown font family, is shown in
    ''' a message box instead of propagating.
    ''' </summary>
    Private Sub DrawHaloText(ByVal text As String, ByVal fontname As String, ByVal fontsize As Decimal, _
                        ByVal style As FontStyle, ByVal textcolor As Color, ByVal halocolor As Color, _
                        ByVal location As PointF, ByVal g As Graphics)
        Try
            If text Is Nothing Then text = ""
            Using linepath As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath(), halofamily As New FontFamily(fontname)
                linepath.AddString(text, halofamily, style, Convert.ToSingle(fontsize), location, StringFormat.GenericTypographic)
                Using linepen As Pen = New Pen(halocolor, 2), textbrush As New SolidBrush(textcolor)
                    g.DrawPath(linepen, linepath)
                    g.FillPath(textbrush, linepath)
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Paints one polygon and, when focused is True, collects what lies under p, which is in screen
    ''' coordinates. bottomright comes before topleft in this signature, while every
    ''' TransformToScreen call takes topleft first. The steps run in this order: colour choice,
    ''' name, edges, vertices, edge hit tests, vertex hit tests. The hit tests append to the ByRef
    ''' arguments without clearing them.
    ''' </summary>
    Public Sub Draw(ByVal transform As MapControl.Transform, ByVal focused As Boolean, ByVal p As PointF, _
                    ByVal g As Graphics, ByVal bottomright As PointF, ByVal topleft As PointF, _
                    ByVal filtered As Boolean, ByRef fpoints As PointsGDI, ByRef flines As Lines, _
                    ByRef ftextpoints As String, ByRef ftextlines As String)
        ' With focused False, no hit test runs, nothing is added to the ByRef outputs and every
        ' vertex is painted.
        Dim nofocus As Boolean = Not focused

        Dim LineGDI As Lines.Line
        ' LineColor is reset from IsNew and Type on every call, overriding any value set from
        ' outside for these four types; other types keep the current LineColor. Lucrare_tehnica
        ' and Expertiza_judiciara get the same colour either way.
        If IsNew = False Then
            If Type = PolygonType.Cladire Then
                LineColor = Color.Orange
            ElseIf Type = PolygonType.Teren Then
                LineColor = Color.Brown
            ElseIf Type = PolygonType.Lucrare_tehnica Then
                LineColor = Color.Purple
            ElseIf Type = PolygonType.Expertiza_judiciara Then
                LineColor = Color.OrangeRed
            End If
        Else
            If Type = PolygonType.Cladire Then
                LineColor = Color.Blue
            ElseIf Type = PolygonType.Teren Then
                LineColor = Color.Green
            ElseIf Type = PolygonType.Lucrare_tehnica Then
                LineColor = Color.Purple
            ElseIf Type = PolygonType.Expertiza_judiciara Then
                LineColor = Color.OrangeRed
            End If
        End If

        ' The name is centred on the area centroid by measuring it in Arial 14 bold and
        ' subtracting half its size from the screen point. More than two points are required
        ' because CentroidArea builds the NetTopologySuite polygon.
        If transform.ShowPolygonName Then
            If Points.PointsCount > 2 Then
                Dim pointbegin3 As PointGDI = CentroidArea()
                Dim location As PointF = transform.TransformToScreen(New PointF(pointbegin3.X, pointbegin3.Y), topleft, bottomright)
                Dim sf As SizeF
                Using namefont As New Font("Arial", 14, FontStyle.Bold)
                    sf = g.MeasureString(Name, namefont)
                End Using
                ' Under a filter, a polygon that is not SingleVisible gets a light gray name;
                ' otherwise new polygons get black and existing ones gray, all with a light yellow
                ' halo.
                If filtered = True And _Singlevisible = False Then
                    DrawHaloText(Name, "Arial", 14, FontStyle.Bold, Color.LightGray, Color.LightYellow, New PointF(location.X - sf.Width / 2, location.Y - sf.Height / 2), g)
                Else
                    If IsNew = True Then
                        DrawHaloText(Name, "Arial", 14, FontStyle.Bold, Color.Black, Color.LightYellow, New PointF(location.X - sf.Width / 2, location.Y - sf.Height / 2), g)
                    Else
                        DrawHaloText(Name, "Arial", 14, FontStyle.Bold, Color.Gray, Color.LightYellow, New PointF(location.X - sf.Width / 2, location.Y - sf.Height / 2), g)
                    End If
                End If
            End If
        End If


        ' Edges come from _lines, not the raw points, so the steps between rings stay undrawn, and
        ' edges are only as current as the last SetLines call.
        For Each LineGDI In _lines
            Dim p1 As PointF = transform.TransformToScreen(New PointF(CType(LineGDI.StartPoint, PointGDI).X, CType(LineGDI.StartPoint, PointGDI).Y), topleft, bottomright)
            Dim p2 As PointF = transform.TransformToScreen(New PointF(CType(LineGDI.EndPoint, PointGDI).X, CType(LineGDI.EndPoint, PointGDI).Y), topleft, bottomright)
            ' Visibility rule used throughout: full styling when no filter is on or the polygon is
            ' SingleVisible. Otherwise, for example filtered True and SingleVisible False, an edge
            ' is a 1-pixel dashed light gray line, with no vertices and no hit tests.
            If (filtered = True And _Singlevisible = True) Or filtered = False Then

                ' The red, double-width selection look applies only when SingleVisible is False; a
                ' selected SingleVisible polygon draws in LineColor.
                If Selected = True And _Singlevisible = False Then
                    Using redpen As New Pen(Color.Red, LineWidth * 2)
                        g.DrawLine(redpen, p1.X, p1.Y, p2.X, p2.Y)
                    End Using
                Else
                    Using linepen As New Pen(LineColor, LineWidth)
                        If IsLegal = False Then linepen.DashStyle = DashStyle.Dot
                        g.DrawLine(linepen, p1.X, p1.Y, p2.X, p2.Y)
                    End Using
                End If
            Else
                Using greypen As New Pen(Color.LightGray, 1)
                    greypen.DashStyle = Drawing2D.DashStyle.Dash
                    g.DrawLine(greypen, p1.X, p1.Y, p2.X, p2.Y)
                End Using
            End If

        Next
        If ShowVertex = True Then
            ' And binds tighter than Or, so this is the same test as the one in the edge loop.
            If filtered = True And _Singlevisible = True Or filtered = False Then
                For i As Integer = 0 To Points.PointsCount - 1
                    Dim pointbegin As PointGDI = Points(i)
                    Dim p1 As PointF = transform.TransformToScreen(New PointF(CType(Points(i), PointGDI).X, _
                                                                  CType(Points(i), PointGDI).Y), topleft, bottomright)
                    ' While focused, the vertex under the cursor is skipped through the empty Then
                    ' branch, so neither its dot nor its number is painted.
                    If nofocus = False AndAlso pointbegin.Focused(transform.TransformToWorld(p, topleft, bottomright), _
                                                                  transform, PointDiameter, topleft, bottomright) Then
                    Else
                        ' The dot is centred by offsetting half the diameter, while the number's
                        ' text starts at the vertex itself.
                        g.FillEllipse(PointColor, p1.X - PointDiameter / 2, p1.Y - PointDiameter / 2, _
                                        PointDiameter, PointDiameter)
                        If transform.ShowPointsNumber = True Then
                            DrawHaloText(pointbegin.No, "Arial", 12, FontStyle.Regular, Color.Black, Color.LightYellow, p1, g)
                        End If
                    End If
                Next
            End If
        End If


        If (filtered = True And _Singlevisible = True) Or filtered = False Then
            Dim textsize As New SizeF

            For Each LineGDI In _lines


                ' p is converted to world coordinates here because Line.Focused maps its argument
                ' back to screen itself.
                If nofocus = False Then
                    If LineGDI.Focused(transform.TransformToWorld(p, topleft, bottomright), _
                                    transform, topleft, bottomright) = True Then
                        flines.Add(LineGDI)
                        ' Entries are joined with CR LF, with no break before the first; each
                        ' reads Name-InfoLine, e.g. P1-L(1,2)=5.00 m for a polygon named P1.
                        If ftextlines = "" Then
                            ftextlines = ftextlines & Name & "-" & LineGDI.InfoLine
                        Else
                            ftextlines = ftextlines & vbCrLf & Name & "-" & LineGDI.InfoLine
                        End If
                    End If
                End If
            Next
        End If

        ' Vertex hits follow the same rules but only when ShowVertex is on; each entry reads
        ' Name-No.
        If ShowVertex = True Then
            If (filtered = True And _Singlevisible = True) Or filtered = False Then
                For i As Integer = 0 To Points.PointsCount - 1
                    Dim pointbegin As PointGDI = Points(i)
                    If nofocus = False Then
                        If pointbegin.Focused(transform.TransformToWorld(p, topleft, bottomright), _
                                              transform, PointDiameter, topleft, bottomright) = True Then
                            fpoints.Add(pointbegin)
                            If ftextpoints = "" Then
                                ftextpoints = ftextpoints & Name & "-" & pointbegin.No
                            Else
                                ftextpoints = ftextpoints & vbCrLf & Name & "-" & pointbegin.No
                            End If
                        End If
                    End If

                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Lists the points in order under columns Numar, X and Y. The columns have no type given, so
    ''' DataColumn makes them String. X and Y are rounded to three decimals with at least one
    ''' integer digit, so 12.3456 becomes 12.346 and 0.5 becomes 0.500, in the current culture's
    ''' decimal format.
    ''' </summary>
    Public Function ReturnCoords() As DataTable
        Dim table As New DataTable
        Dim columnno As New DataColumn("Numar")
        Dim columnX As New DataColumn("X")
        Dim columnY As New DataColumn("Y")


        table.Columns.Add(columnno)
        table.Columns.Add(columnX)
        table.Columns.Add(columnY)


        Dim rowtopass As DataRow
        For i As Integer = 0 To _points.Count - 1
            rowtopass = table.NewRow
            rowtopass.Item("Numar") = CType(_points(i), PointGDI).No
            rowtopass.Item("X") = Format(Math.Round(CType(_points(i), PointGDI).X, 3), "#####0.000")
            rowtopass.Item("Y") = Format(Math.Round(CType(_points(i), PointGDI).Y, 3), "#####0.000")
            table.Rows.Add(rowtopass)
        Next
        Return table
    End Function
    ''' <summary>
    ''' Shoelace area over the whole point list taken as one ring, hole rings and closing repeats
    ''' included, without the ring splitting of PolygonNTS. Example: (0,0),(2,0),(2,2),(0,2) give a
    ''' sum of 8 and an area of 4. Any exception, including an empty list, makes it return 0.
    ''' </summary>
    Public Function Area() As Double
        Dim sum As Double
        Dim j As Integer
        Dim CoordPointArray(0, 0) As Double
        Try
            With Points
                ' One extra row: row 0 holds the last point and rows 1 to n hold the points in
                ' order, so pair j, j+1 first runs last-to-first and then along the list.
                ReDim CoordPointArray(.PointsCount, 2)
                For j = .PointsCount - 1 To 0 Step -1
                    CoordPointArray(j + 1, 1) = .Item(j).X
                    CoordPointArray(j + 1, 2) = .Item(j).Y
                Next j
                CoordPointArray(0, 0) = .Item(.PointsCount - 1).No
                CoordPointArray(0, 1) = .Item(.PointsCount - 1).X
                CoordPointArray(0, 2) = .Item(.PointsCount - 1).Y
                For j = 0 To .PointsCount - 1
                    sum = sum + CoordPointArray(j, 1) * CoordPointArray(j + 1, 2) - CoordPointArray(j + 1, 1) * CoordPointArray(j, 2)
                Next
            End With
            Return Math.Abs(sum / 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Swaps X and Y on every point, keeping numbers and order. The values are copied into a
    ''' 1-based Object array first because the collection is emptied before new PointGDI objects are
    ''' added. _lines is not rebuilt, so SetLines or a Points assignment is needed before drawing.
    ''' An error is shown in a critical message box titled Eroare and leaves the list as far as it
    ''' got.
    ''' </summary>
    Public Sub XYToYX()
        Dim j As Integer
        Dim CoordPointArray(0, 0) As Object
        Dim pointbuf As New PointGDI
        Try
            With Points
                ReDim CoordPointArray(.PointsCount, 2)
                For j = 1 To .PointsCount
                    CoordPointArray(j, 0) = .Item(j - 1).No
                    CoordPointArray(j, 1) = .Item(j - 1).X
                    CoordPointArray(j, 2) = .Item(j - 1).Y
                Next j
                .RemoveAll()
                ' UBound gives the upper bound of the first dimension, which is the original point
                ' count.
                For j = 1 To UBound(CoordPointArray)
                    pointbuf = New PointGDI
                    pointbuf.No = CStr(CoordPointArray(j, 0))

                    pointbuf.X = CDbl(CoordPointArray(j, 2))
                    pointbuf.Y = CDbl(CoordPointArray(j, 1))
                    .Add(pointbuf)
                Next j
            End With
        Catch ex As Exception
            MsgBox(ex.Message & " " & ex.Source, MsgBoxStyle.Critical, "Eroare")
        End Try
    End Sub

    ''' <summary>
    ''' Typed collection of Line on top of CollectionBase; despite its name, PointsCount returns the
    ''' number of lines held.
    ''' </summary>
    Public Class Lines
        Inherits System.Collections.CollectionBase

        Public Sub Add(ByVal value As Line)
            List.Add(value)
        End Sub
        Default Public Property Item(ByVal index As Integer) As Line
            Get
                Return CType(List(index), Line)
            End Get
            Set(ByVal value As Line)
                List(index) = value
            End Set
        End Property
        Public Function PointsCount() As Integer
            Return List.Count
        End Function
        Public Sub Remove(ByVal index As Integer)
            List.RemoveAt(index)
        End Sub
        Public Sub Remove(ByVal value As Line)
            List.Remove(value)
        End Sub
        Public Sub RemoveAll()
            List.Clear()
        End Sub
        ''' <summary>
        ''' One edge between two PointGDI vertices, with Length and InfoLine filled in by SetLines
        ''' when it is created.
        ''' </summary>
        Public Class Line
            Private _startpoint As PointGDI
            Private _endpoint As PointGDI
            Private _linewidth As Byte
            Private _infoline As String
            Private _length As Double

            Public Property Length() As Double
                Get
                    Return _length
                End Get
                Set(ByVal value As Double)
                    _length = value
                End Set
            End Property
            Public Property InfoLine() As String
                Get
                    Return _infoline
                End Get
                Set(ByVal value As String)
                    _infoline = value
                End Set
            End Property
            Public Property StartPoint() As PointGDI
                Get
                    Return _startpoint
                End Get
                Set(ByVal value As PointGDI)
                    _startpoint = value
                End Set
            End Property
            Public Property EndPoint() As PointGDI
                Get
                    Return _endpoint
                End Get
                Set(ByVal value As PointGDI)
                    _endpoint = value
                End Set
            End Property

            Public Property LineWidth() As Byte
                Get
                    Return _linewidth
                End Get
                Set(ByVal value As Byte)
                    _linewidth = value
                End Set
            End Property
            ''' <summary>
            ''' Reports whether world point p lies on this edge as drawn on screen; both ends and p
            ''' are mapped to screen. Ends that round to the same pixel never count, which covers
            ''' zero-length edges. Diagonal edges are widened by the 2-pixel pen. An edge whose ends
            ''' share X or Y at one world decimal, e.g. (0,0) to (10,0.04), stays unwidened.
            ''' IsOutlineVisible then tests p against the outline stroked with that pen.
            ''' </summary>
            Public Function Focused(ByVal p As PointF, ByVal _transform As MapControl.Transform, _
                                    ByVal topleft As PointF, ByVal bottomright As PointF) As Boolean
                Using _pen As New Pen(Color.Black, 2), GraphicsPathLine As New Drawing2D.GraphicsPath
                    Dim labelsize As New SizeF


                    Dim labellocation As PointF = _transform.TransformToScreen(New PointF(CType(StartPoint, PointGDI).X, _
                                                                                          CType(StartPoint, PointGDI).Y), _
                                                                               topleft, bottomright)
                    Dim labellocation1 As PointF = _transform.TransformToScreen(New PointF(CType(EndPoint, PointGDI).X, _
                                                                                           CType(EndPoint, PointGDI).Y), _
                                                                                topleft, bottomright)
                    If Math.Round(labellocation.X) - Math.Round(labellocation1.X) = 0 And Math.Round(labellocation.Y) - Math.Round(labellocation1.Y) = 0 Then Return False
                    GraphicsPathLine.AddLine(labellocation.X, labellocation.Y, _
                                             labellocation1.X, labellocation1.Y)
                    If (Math.Round(_startpoint.X, 1) <> Math.Round(_endpoint.X, 1)) And (Math.Round(_startpoint.Y, 1) <> Math.Round(_endpoint.Y, 1)) Then
                        GraphicsPathLine.Widen(_pen)
                    End If
                    GraphicsPathLine.FillMode = Drawing2D.FillMode.Winding


                    If GraphicsPathLine.IsOutlineVisible(_transform.TransformToScreen(p, topleft, bottomright), _pen) Then
                        Return True
                    Else
                        Return False
                    End If
                End Using

            End Function
        End Class
    End Class
    ''' <summary>
    ''' Builds a label with Name at the area centroid in world coordinates, in Arial 10 bold red,
    ''' unrotated and linked back to this polygon. It needs as many points as PolygonNTS does, and a
    ''' new Font is created for each call.
    ''' </summary>
    Public Function ReturnPolygonNameLabel() As LabelGDI
        Dim LabelGDI As New LabelGDI
        LabelGDI.Value = Name
        Dim pointgravity As PointGDI = CentroidArea()
        LabelGDI.X = pointgravity.X
        LabelGDI.Y = pointgravity.Y
        LabelGDI.FontStyle = New Font(New FontFamily("Arial"), 10, FontStyle.Bold, GraphicsUnit.Point)
        LabelGDI.TextColor = Color.Red
        LabelGDI.Rotation = 0
        LabelGDI.LabelType = LabelGDI.LabelTypeEnum.PolygonName
        LabelGDI.Polygon = Me

        Return LabelGDI
    End Function
    ''' <summary>
    ''' One label per point, placed exactly on the vertex with its No as text, in Arial 10 regular
    ''' royal blue; Rotation is not assigned.
    ''' </summary>
    Public Function ReturnVertexNumber() As LabelsGDI
        Dim LabelGDI As New LabelGDI
        Dim Labels As New LabelsGDI
        For i As Integer = 0 To Points.Count - 1
            LabelGDI = New LabelGDI
            Dim p As PointGDI = CType(Points(i), PointGDI)
            LabelGDI.Value = p.No
            LabelGDI.X = p.X
            LabelGDI.Y = p.Y

            LabelGDI.FontStyle = New Font(New FontFamily("Arial"), 10, FontStyle.Regular, GraphicsUnit.Point)
            LabelGDI.Polygon = Me
            LabelGDI.LabelType = LabelGDI.LabelTypeEnum.VertexNumber
            LabelGDI.TextColor = Color.RoyalBlue
            Labels.Add(LabelGDI)
        Next
        LabelGDI = New LabelGDI
        Return Labels
    End Function
    ''' <summary>
    ''' Distance labels for every consecutive pair plus the last-to-first pair, walking the list as
    ''' one sequence, so the step between rings gets a label too. The text is the length rounded to
    ''' two decimals with " m" appended by string conversion, so (0,0) to (3,4) reads 5 m, not 5.00
    ''' m as in InfoLine.
    ''' </summary>
    Public Function ReturnPolygonDistances() As LabelsGDI
        Dim LabelGDI As New LabelGDI
        Dim Labels As New LabelsGDI
        For i As Integer = 0 To Points.Count - 2
            LabelGDI = New LabelGDI
            Dim p As PointGDI = CType(Points(i), PointGDI)
            Dim p1 As PointGDI = CType(Points(i + 1), PointGDI)
            LabelGDI.Value = Math.Round(Math.Sqrt((p.X - p1.X) ^ 2 + (p.Y - p1.Y) ^ 2), 2) & " m"
            LabelGDI.X = (p.X + p1.X) / 2
            LabelGDI.Y = (p.Y + p1.Y) / 2


            ' The label moves 0.2 world units off the midpoint, in a direction picked from the
            ' signs of the coordinate differences; an edge with equal X or equal Y at its ends
            ' matches no branch and stays on the midpoint.
            If p.X > p1.X And p.Y > p1.Y Then
                LabelGDI.X += 0.2
                LabelGDI.Y -= 0.2
            ElseIf p.X < p1.X And p.Y > p1.Y Then
                LabelGDI.X += 0.2
                LabelGDI.Y += 0.2
            ElseIf p.X < p1.X And p.Y < p1.Y Then
                LabelGDI.X -= 0.2
                LabelGDI.Y += 0.2

            ElseIf p.X > p1.X And p.Y < p1.Y Then
                LabelGDI.X -= 0.2
                LabelGDI.Y -= 0.2

            End If
            LabelGDI.FontStyle = New Font(New FontFamily("Arial"), 10, FontStyle.Regular, GraphicsUnit.Point)
            'delcaration of rotation
            If p1.Y > p.Y Then
                ' Rotation is atan(dx/dy) in degrees, since 57.2957... is degrees per radian, plus
                ' 90 or 270 by direction; (0,0) to (1,1) gives 45 + 270 = 315. With equal Y, dx/0
                ' is a Double infinity and atan gives ±90, so the branches plus the extra 180
                ' below bring both rightward and leftward edges to 360.
                If p1.X > p.X Then LabelGDI.Rotation = Math.Atan((p1.X - p.X) / (p1.Y - p.Y)) * 57.29577951308232 + 270 _
                Else LabelGDI.Rotation = Math.Atan((p1.X - p.X) / (p1.Y - p.Y)) * 57.29577951308232 + 90
            Else
                If p1.X > p.X Then LabelGDI.Rotation = Math.Atan((p1.X - p.X) / (p1.Y - p.Y)) * 57.29577951308232 + 90 _
                Else LabelGDI.Rotation = Math.Atan((p1.X - p.X) / (p1.Y - p.Y)) * 57.29577951308232 + 270
            End If
            If p1.Y = p.Y Then LabelGDI.Rotation += 180
            LabelGDI.Polygon = Me
            LabelGDI.LabelType = LabelGDI.LabelTypeEnum.DistanceLine
            LabelGDI.TextColor = Color.Violet
            Labels.Add(LabelGDI)
        Next


        ' The closing label uses a bold font, and its rotation adds 270 or 90 from the Y
        ' comparison alone, with no equal-Y correction: with equal Y it is 180 when the first
        ' point lies right of the last and 0 when it lies left.
        LabelGDI = New LabelGDI
        Dim lastpoint As PointGDI = CType(Points(Points.Count - 1), PointGDI)
        Dim firstpoint As PointGDI = CType(Points(0), PointGDI)
        LabelGDI.Value = Math.Round(Math.Sqrt((lastpoint.X - firstpoint.X) ^ 2 + (lastpoint.Y - firstpoint.Y) ^ 2), 2) & " m"
        LabelGDI.X = (lastpoint.X + firstpoint.X) / 2
        LabelGDI.Y = (lastpoint.Y + firstpoint.Y) / 2


        If lastpoint.X > firstpoint.X And lastpoint.Y > firstpoint.Y Then
            LabelGDI.X += 0.2
            LabelGDI.Y -= 0.2
        ElseIf lastpoint.X < firstpoint.X And lastpoint.Y > firstpoint.Y Then
            LabelGDI.X += 0.2
            LabelGDI.Y += 0.2
        ElseIf lastpoint.X < firstpoint.X And lastpoint.Y < firstpoint.Y Then
            LabelGDI.X -= 0.2
            LabelGDI.Y += 0.2

        ElseIf lastpoint.X > firstpoint.X And lastpoint.Y < firstpoint.Y Then
            LabelGDI.X -= 0.2
            LabelGDI.Y -= 0.2

        End If
        LabelGDI.FontStyle = New Font(New FontFamily("Arial"), 10, FontStyle.Bold, GraphicsUnit.Point)
        If firstpoint.Y > lastpoint.Y Then
            LabelGDI.Rotation = Math.Atan((firstpoint.X - lastpoint.X) / (firstpoint.Y - lastpoint.Y)) * 57.29577951308232 + 270
        Else
            LabelGDI.Rotation = Math.Atan((firstpoint.X - lastpoint.X) / (firstpoint.Y - lastpoint.Y)) * 57.29577951308232 + 90
        End If
        LabelGDI.Polygon = Me
        LabelGDI.LabelType = LabelGDI.LabelTypeEnum.DistanceLine
        LabelGDI.TextColor = Color.Violet
        Labels.Add(LabelGDI)

        Return Labels
    End Function
    ''' <summary>
    ''' Area-weighted centroid of PolygonNTS, so holes shift it away from themselves, and it can
    ''' fall outside a concave shape; the returned point is numbered "1".
    ''' </summary>
    Public Function CentroidArea() As PointGDI
        Dim geometry As NetTopologySuite.Geometries.Polygon = PolygonNTS
        Dim centroid As Coordinate = NetTopologySuite.Algorithm.Centroid.GetCentroid(geometry)
        Return New PointGDI("1", centroid.X, centroid.Y)
    End Function
    ''' <summary>
    ''' Plain mean of all listed points, numbered with Name. A repeated closing point counts twice:
    ''' (0,0),(2,0),(2,2),(0,2),(0,0) averages to (0.8,0.8), not (1,1). With no points both sums are
    ''' divided by zero and give NaN.
    ''' </summary>
    Public Function GravityPoint() As PointGDI
        Dim pointeg As New PointGDI
        Dim sumx, sumy As Double
        Dim ptnumber As Integer
        With Points
            ptnumber = .PointsCount
            For i As Integer = 0 To ptnumber - 1
                sumx += .Item(i).X
            Next
            For i As Integer = 0 To ptnumber - 1
                sumy += .Item(i).Y
            Next
            pointeg.No = Name
            pointeg.X = sumx / ptnumber
            pointeg.Y = sumy / ptnumber

            Return pointeg
        End With
    End Function
    ''' <summary>
    ''' Centre of the axis-aligned bounding box, numbered with Name; X values 3, 1, 5 give 3. A
    ''' value below the current minimum is not compared with the maximum, which it cannot exceed.
    ''' </summary>
    Public Function CenterofPolygon() As PointGDI
        Dim center As New PointGDI
        Dim MinX, MaxX, MinY, MaxY As Double
        With Points
            MinX = .Item(0).X
            MaxX = .Item(0).X
            MinY = .Item(0).Y
            MaxY = .Item(0).Y
            For i As Integer = 1 To .PointsCount - 1
                If .Item(i).X < MinX Then
                    MinX = .Item(i).X
                Else
                    If .Item(i).X > MaxX Then MaxX = .Item(i).X
                End If
                If .Item(i).Y < MinY Then
                    MinY = .Item(i).Y
                Else
                    If .Item(i).Y > MaxY Then MaxY = .Item(i).Y
                End If

            Next
            center.No = Name
            center.X = (MaxX + MinX) / 2
            center.Y = (MaxY + MinY) / 2
            Return center
        End With
    End Function

End Class
