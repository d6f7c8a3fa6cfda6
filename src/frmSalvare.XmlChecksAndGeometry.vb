' Checks the records of _cgfile before they are used, and builds and tests NetTopologySuite
' polygons from its point rows. The validation functions share one result convention: a String
' array whose element 0 is "true" until a check fails and then "false", followed by the error
' entries, so callers test element 0 and then read the rest. The coded fields are looked up in the
' tables of modMain._nomenclator, while the other checks look for DBNull in required columns.
' createNTSGeometryfromXML turns an ordered point list into a polygon with holes, and
' CheckIntersectPolygonNTS reports the first topology error of such a polygon with a rounded
' location.
Imports GeoAPI
Imports GeoAPI.Geometries
Imports NetTopologySuite
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.IO
Imports NetTopologySuite.Simplify.DouglasPeuckerSimplifier
Imports NetTopologySuite.Operation.Valid


Imports System.Data
Imports System.Xml
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form

#Region "Verificari XML"

    ''' <summary>
    ''' Scans each coded column of Address, Building, BuildingCommonParts, Deed, IU, Parcel, Person
    ''' and Registration rows, and looks each non-empty value up in the nomenclator. A value with no
    ''' matching row adds one message that includes the value, so the result lists every unknown
    ''' code and does not stop at the first one.
    ''' </summary>
    Private Function validareValoriNomenclator() As String()


        ' Element 0 is the overall flag, and any messages follow it; with no failures the array is
        ' exactly {"true"}.
        Dim strEroare As String()
        ReDim strEroare(0)
        strEroare(0) = "true"
        For Each drw As CGXML.AddressRow In _cgfile.Address
            'sir sirsup
            If Not drw.IsSIRSUPNull AndAlso drw.SIRSUP.ToString <> "" Then
                ' SIRSUP and SIRUTA go into the filter without quotes, so the expression compares
                ' them as numbers against the SIRUTA column of the Admin and Locality tables.
                If modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & drw.SIRSUP).Length = 0 Then
                    ' ReDim to an upper bound of Length + 1 grows the array by two slots, and only
                    ' the last one is filled. Starting from {"true"}, one failure gives {"false",
                    ' Nothing, message}, so readers of the result must tolerate Nothing entries
                    ' between the messages.
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'SIRSUP' apartinand UAT-ului adresei in cadrul nomenclatoarelor.(SIRSUP=" & drw.SIRSUP & ")"
                End If
            End If

            'sir
            If Not drw.IsSIRUTANull AndAlso drw.SIRUTA.ToString <> "" Then
                If modMain._nomenclator.Tables("Locality").Select("SIRUTA=" & drw.SIRUTA).Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'SIRUTA' apartinand localitatii adresei in cadrul nomenclatoarelor.(SIRUTA=" & drw.SIRUTA & ")"
                End If
            End If

            'districttype
            If Not drw.IsDISTRICTTYPENull AndAlso drw.DISTRICTTYPE.ToString <> "" Then
                ' Dictionary lookups need both the group code (here DISTRICT) and the item code to
                ' match; the same item code under another group does not count.
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='DISTRICT' AND DICTIONARYITEMCODE='" & drw.DISTRICTTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip Subunitate Administrativa' apartinand adresei in cadrul nomenclatoarelor.(DISTRICTTYPE=" & drw.DISTRICTTYPE & ")"
                End If
            End If

            'streettype
            If Not drw.IsSTREETTYPENull AndAlso drw.STREETTYPE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='ST' AND DICTIONARYITEMCODE='" & drw.STREETTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip Strada' apartinand adresei in cadrul nomenclatoarelor.(STREETTYPE=" & drw.STREETTYPE & ")"
                End If
            End If
        Next

        'Cladiri
        For Each drw As CGXML.BuildingRow In _cgfile.Building
            'BUILDINGDESTINATION
            If Not drw.IsBUILDINGDESTINATIONNull AndAlso drw.BUILDINGDESTINATION.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='BUILDDEST' AND DICTIONARYITEMCODE='" & drw.BUILDINGDESTINATION.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Cod grupa destinatie' apartinand constructiei in cadrul nomenclatoarelor.(BUILDINGDESTINATION=" & drw.BUILDINGDESTINATION & ")"
                End If
            End If
        Next

        'Parti comune
        For Each drw As CGXML.BuildingCommonPartsRow In _cgfile.BuildingCommonParts
            'COMMONPARTTYPE
            If Not drw.IsCOMMONPARTTYPENull AndAlso drw.COMMONPARTTYPE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='COMMONPARTS' AND DICTIONARYITEMCODE='" & drw.COMMONPARTTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip parte comuna' apartinand partilor comune ale constructiei in cadrul nomenclatoarelor.(COMMONPARTTYPE=" & drw.COMMONPARTTYPE & ")"
                End If
            End If

        Next

        'acte 
        For Each drw As CGXML.DeedRow In _cgfile.Deed
            'DEEDTYPE
            If drw.DEEDTYPE.ToString <> "" Then
                ' Deed types are checked against the DOCT group of the Dictionary table, and only
                ' when DEEDTYPE is not an empty string.
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='DOCT' AND DICTIONARYITEMCODE='" & drw.DEEDTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip act/document' apartinand actelor/documentelor in cadrul nomenclatoarelor.(DEEDTYPE=" & drw.DEEDTYPE & ")"
                End If
            End If
        Next

        'iu 
        For Each drw As CGXML.IURow In _cgfile.IU
            'LANDDIVISIONTYPE
            If Not drw.IsLANDDIVISIONTYPENull AndAlso drw.LANDDIVISIONTYPE.ToString <> "" Then
                ' Land-division quotas and common-parts quotas (below) are both checked against
                ' the same QUOTA_TYPE group.
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='QUOTA_TYPE' AND DICTIONARYITEMCODE='" & drw.LANDDIVISIONTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip cota teren indiviza' apartinand unitatilor individuale in cadrul nomenclatoarelor.(LANDDIVISIONTYPE=" & drw.LANDDIVISIONTYPE & ")"
                End If
            End If

            'COMMONPARTSTYPE
            If Not drw.IsCOMMONPARTSTYPENull AndAlso drw.COMMONPARTSTYPE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='QUOTA_TYPE' AND DICTIONARYITEMCODE='" & drw.COMMONPARTSTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip cota parti comune' apartinand unitatilor individuale in cadrul nomenclatoarelor.(COMMONPARTSTYPE=" & drw.COMMONPARTSTYPE & ")"
                End If
            End If
        Next

        'parcele
        For Each drw As CGXML.ParcelRow In _cgfile.Parcel
            'USECATEGORY
            If Not drw.IsUSECATEGORYNull AndAlso drw.USECATEGORY.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='USECAT' AND DICTIONARYITEMCODE='" & drw.USECATEGORY.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip categorie folosinta' apartinand parcelei in cadrul nomenclatoarelor.(USECATEGORY=" & drw.USECATEGORY & ")"
                End If
            End If

        Next

        'persoane
        For Each drw As CGXML.PersonRow In _cgfile.Person
            'Citizenship
            If Not drw.IsCITIZENSHIPCOUNTRYNull AndAlso drw.CITIZENSHIPCOUNTRY.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='COUNTRY' AND DICTIONARYITEMCODE='" & drw.CITIZENSHIPCOUNTRY.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Cetatenie' apartinand persoanei in cadrul nomenclatoarelor.(CITIZENSHIPCOUNTRY=" & drw.CITIZENSHIPCOUNTRY & ")"
                End If
            End If

            'identity type
            If Not drw.IsIDCARDTYPENull AndAlso drw.IDCARDTYPE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='IDCARDTYPE' AND DICTIONARYITEMCODE='" & drw.IDCARDTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip Act de identitate' apartinand persoanei in cadrul nomenclatoarelor.(IDCARDTYPE=" & drw.IDCARDTYPE & ")"
                End If
            End If
        Next

        'registrations
        For Each drw As CGXML.RegistrationRow In _cgfile.Registration
            'registration type
            If drw.REGISTRATIONTYPE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='REGISTRATIONTYPE' AND DICTIONARYITEMCODE='" & drw.REGISTRATIONTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip Inscriere' apartinand inscrierii in cadrul nomenclatoarelor.(REGISTRATIONTYPE=" & drw.REGISTRATIONTYPE & ")"
                End If
            End If

            'Right type from right
            If Not drw.IsRIGHTTYPENull AndAlso drw.RIGHTTYPE.ToString <> "" Then
                ' Right types are matched by RIGHTNAME in the RightType table, as a quoted string,
                ' instead of by an item code in Dictionary.
                If modMain._nomenclator.Tables("RightType").Select("RIGHTNAME='" & drw.RIGHTTYPE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Tip Drept' apartinand inscrierii in cadrul nomenclatoarelor.(RIGHTTYPE=" & drw.RIGHTTYPE & ")"
                End If
            End If

            'Title
            If Not drw.IsTITLENull AndAlso drw.TITLE.ToString <> "" Then
                If modMain._nomenclator.Tables("Dictionary").Select("DICTIONARYCODE='TITLETYPE' AND DICTIONARYITEMCODE='" & drw.TITLE.ToString & "'").Length = 0 Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = "Nu exista codul 'Mod Dobandire al dreptului' apartinand inscrierii in cadrul nomenclatoarelor.(TITLE=" & drw.TITLE & ")"
                End If
            End If

        Next

        ' The flag in element 0 stays "true" only when no lookup above came back empty.
        Return strEroare
    End Function

    ''' <summary>
    ''' Lists the Person rows whose IDCODE is DBNull, in the shared "true"/"false" array format,
    ''' with one label for each such person.
    ''' </summary>
    Private Function validareTextPersoana(ByVal booFizica As Boolean) As String()

        Dim strEroare As String()
        ReDim strEroare(0)
        strEroare(0) = "true"

        For Each dRow As DataRow In _cgfile.Person
            ' The flag does not filter the rows, since every Person row is checked either way. It
            ' only picks the label: "FIRSTNAME LASTNAME" when True, FIRSTNAME alone when False.
            If booFizica = True Then
                If IsDBNull(dRow("IDCODE")) Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = dRow("FIRSTNAME") & " " & dRow("LASTNAME")
                End If
            Else
                If IsDBNull(dRow("IDCODE")) Then
                    ReDim Preserve strEroare(strEroare.Length + 1)
                    strEroare(0) = "false"
                    strEroare(strEroare.Length - 1) = dRow("FIRSTNAME")
                End If
            End If

        Next
        Return strEroare
    End Function

    ''' <summary>
    ''' Reports the Building rows where the column named by strCamp is DBNull. Each hit adds a pair
    ''' of entries: the LANDID, then "C" followed by BUILDNO.
    ''' </summary>
    Private Function validareTextCladiri(strCamp As String) As String()

        Dim strEroare As String()
        ReDim strEroare(0)
        strEroare(0) = "true"

        ' With no buildings, the result is {"true"} and strCamp is never used to index a row.
        If _cgfile.Building.Rows.Count <= 0 Then return strEroare
        


        For Each dRow As DataRow In _cgfile.Building

            If IsDBNull(dRow(strCamp)) Then
                ReDim Preserve strEroare(strEroare.Length + 1)
                strEroare(0) = "false"
                ' The array grew by two, so the pair fills both new slots. For example, one
                ' missing value on building 3 of land 12 gives {"false", 12, "C3"}.
                strEroare(strEroare.Length - 2) = dRow("LANDID")
                strEroare(strEroare.Length - 1) = "C" & dRow("BUILDNO").ToString
            End If
        Next
        Return strEroare
    End Function

    ''' <summary>
    ''' For "teren" it lists Land rows lacking PARCELLEGALAREA, and for "cladire" rows lacking
    ''' BUILDINGLEGALAREA, one LANDID entry each. Any other strEntitate value matches no Case and
    ''' returns {"true"}.
    ''' </summary>
    Private Function validareSupActe(strEntitate As String) As String()

        Dim strEroare As String()
        ReDim strEroare(0)
        strEroare(0) = "true"

        For Each drRow As DataRow In _cgfile.Land
            Select Case strEntitate
                Case "teren"
                    If IsDBNull(drRow("PARCELLEGALAREA")) Then
                        ' Here ReDim to an upper bound of Length adds exactly one slot, so entries
                        ' follow element 0 without gaps.
                        ReDim Preserve strEroare(strEroare.Length)
                        strEroare(0) = "false"
                        strEroare(strEroare.Length - 1) = drRow("LANDID")
                    End If
                Case "cladire"

                    ' When Building is empty, this returns {"true"} on the first Land row, so no
                    ' building areas are checked at all.
                    If _cgfile.Building.Rows.Count <= 0 Then return strEroare
        
                    If IsDBNull(drRow("BUILDINGLEGALAREA")) Then
                        ReDim Preserve strEroare(strEroare.Length)
                        strEroare(0) = "false"
                        strEroare(strEroare.Length - 1) = drRow("LANDID")
                    End If

            End Select
        Next
        Return strEroare
    End Function

    ''' <summary>
    ''' Lists the Parcel rows whose TAXVALUE is DBNull as pairs of LANDID and PARCELNO, after the
    ''' "true"/"false" flag.
    ''' </summary>
    Private Function validareValImpozit() As String()

        Dim strEroare As String()
        ReDim strEroare(0)
        strEroare(0) = "true"

        For Each drRow As DataRow In _cgfile.Parcel
            If IsDBNull(drRow("TAXVALUE")) Then
                ReDim Preserve strEroare(strEroare.Length + 1)
                strEroare(0) = "false"
                ' The two new slots take the land id first, then the parcel number as text, for
                ' example {"false", 12, "2"}.
                strEroare(strEroare.Length - 2) = drRow("LANDID")
                strEroare(strEroare.Length - 1) = drRow("PARCELNO").ToString
            End If
        Next
        Return strEroare
    End Function

#End Region

#Region "Proceduri Geometrii"

    ''' <summary>
    ''' Runs NetTopologySuite's IsValidOp on a polygon and returns True when it has no validation
    ''' error. On an error it returns False and sets message to a text holding the error point, and
    ''' coord to that point, both rounded to coorddecimals places.
    ''' </summary>
    Public Shared Function CheckIntersectPolygonNTS(ByVal pGeometry As NetTopologySuite.Geometries.Geometry, ByRef message As String, ByRef coord As Coordinate) As Boolean
        Dim op As NetTopologySuite.Operation.Valid.IsValidOp
        If TypeOf pGeometry Is NetTopologySuite.Geometries.Polygon Then
            Dim poly As NetTopologySuite.Geometries.Polygon = pGeometry
            op = New NetTopologySuite.Operation.Valid.IsValidOp(poly)
            If poly.InteriorRings.Length > 0 Then
                ' Only for polygons with holes, a shell that touches itself to enclose an area is
                ' accepted as a valid form of hole, instead of being reported as an error.
                op.IsSelfTouchingRingFormingHoleValid = True
            End If
        End If

        ' pGeometry must be a Polygon; for any other geometry op stays Nothing and this throws. Any
        ' error that IsValidOp reports lands here and gets the self-intersection message.
        Dim ver As NetTopologySuite.Operation.Valid.TopologyValidationError = op.ValidationError
        If Not ver Is Nothing Then
            ' The message begins with a space so that callers can put an entity name in front of
            ' it.
            message = " se intersecteaza cu el insusi in punctul " & Math.Round(ver.Coordinate.X, coorddecimals) & " ," & Math.Round(ver.Coordinate.Y, coorddecimals)
            coord = New Coordinate(Math.Round(ver.Coordinate.X, coorddecimals), Math.Round(ver.Coordinate.Y, coorddecimals))
            Return False
        End If
        ' On success, message and coord keep whatever values the caller passed in.
        Return True
    End Function

    ''' <summary>
    ''' Builds a polygon from the Points rows of one immovable (immtype 0) or one building (any
    ''' other immtype), taken in POINTID order. The first ring ends at the point that repeats the
    ''' first point's coordinates. Each later ring starts at the next point and ends where its own
    ''' first point repeats, and becomes a hole. A Douglas-Peucker result can also be handed back
    ''' through correctedgeometry.
    ''' </summary>
    Public Function createNTSGeometryfromXML(ByVal entityid As Integer, ByVal immtype As Integer, Optional ByRef correctedgeometry As NetTopologySuite.Geometries.Polygon = Nothing, Optional ByVal usecorrected As Boolean = False) As NetTopologySuite.Geometries.Polygon
        'dr 0 - Imobil 1-Cladire
        Dim pr As NetTopologySuite.Geometries.LinearRing
        Dim pHoles() As NetTopologySuite.Geometries.LinearRing
        Dim outRingClosed As Boolean = False
        Dim inRingClosed As Boolean = False
        ' itemtoclose holds the index of the last ring-closing point; it starts at 0, the index of
        ' the first point.
        Dim itemtoclose As Integer
        Dim intersect As Boolean
        Dim pcoord As NetTopologySuite.Geometries.CoordinateList
        Dim holecoord As New NetTopologySuite.Geometries.CoordinateList
        Dim tmpcoord As New Coordinate
        Dim spoints() As DataRow
        Dim pcoorddext As New NetTopologySuite.Geometries.CoordinateList
        If immtype = 0 Then
            ' The POINTID sort order is the ring order, so the points must be stored as the
            ' exterior ring followed by each hole, every ring ending on a repeat of its start.
            spoints = _cgfile.Points.Select("IMMOVABLEID=" & entityid, "POINTID")
        Else
            spoints = _cgfile.Points.Select("BUILDINGID=" & entityid, "POINTID")
        End If

        For istp As Integer = 0 To spoints.Length - 1
            If istp = 0 Then
                ' Coordinates are rounded to 3 decimals before the equality tests, so 10.0004 and
                ' 10.0001 both become 10.000 and still close a ring.
                tmpcoord.X = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).X, 3)
                tmpcoord.Y = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).Y, 3)
            End If

            ' The point after a closed ring starts a new ring. It becomes the new start
            ' coordinate, and from here on every point goes into a hole.
            If istp <> 0 And inRingClosed = True Then
                tmpcoord.X = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).X, 3)
                tmpcoord.Y = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).Y, 3)
                outRingClosed = True
                inRingClosed = False
            End If
            ' The flags are still set from the previous point, so the first point of a hole lands
            ' in holecoord and the exterior's closing point lands in pcoorddext below.
            If outRingClosed Then
                Dim coor As New Coordinate(Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).X, 3), Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).Y, 3))
                holecoord.Add(coor, False)
            End If

            If Not outRingClosed Then
                Dim coorD As New Coordinate(Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).X, 3), Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).Y, 3))
                pcoorddext.Add(coorD, False)
            End If


            ' The comparison is skipped at the point right after the last close. For a hole that
            ' point is its own start, which would otherwise match itself and close the ring at
            ' once. For the exterior it is index 1.
            If istp <> 0 And istp <> itemtoclose + 1 Then
                ' For example, with points A B C A D E F D: index 3 closes the exterior, index 4
                ' starts a hole at D, and index 7 closes it.
                intersect = (tmpcoord.X = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).X, 3) And tmpcoord.Y = Math.Round(DirectCast(spoints(istp), CGXML.PointsRow).Y, 3))
                If intersect Then
                    inRingClosed = True
                    itemtoclose = istp
                End If
            End If
            ' Both flags are set only when a hole's closing point is reached. The hole is then
            ' stored, and holecoord is replaced so that the next hole starts empty.
            If outRingClosed And inRingClosed Then
                If pHoles Is Nothing Then
                    ' The first hole creates a one-element array, and each later hole adds one
                    ' slot.
                    ReDim Preserve pHoles(0)
                Else
                    ReDim Preserve pHoles(pHoles.Length)
                End If
                pHoles(pHoles.Length - 1) = New NetTopologySuite.Geometries.LinearRing(holecoord.ToCoordinateArray)
                holecoord = New NetTopologySuite.Geometries.CoordinateList
            End If
        Next

        ' With no holes, the first point is appended so the exterior is closed even when the list
        ' did not repeat it. When holes exist, the exterior must already end on its repeated first
        ' point. spoints must hold at least one row, or indexing element 0 fails.
        If pHoles Is Nothing Then
            pcoorddext.Add(New Coordinate(Math.Round(DirectCast(spoints(0), CGXML.PointsRow).X, 3), Math.Round(DirectCast(spoints(0), CGXML.PointsRow).Y, 3)))
        End If

        pr = New NetTopologySuite.Geometries.LinearRing(pcoorddext.ToCoordinateArray)

        ' When no hole was closed, pHoles is still Nothing and the polygon is built with no
        ' interior rings.
        Dim pPolyg As New NetTopologySuite.Geometries.Polygon(pr, pHoles)
        Dim simplifier As NetTopologySuite.Simplify.DouglasPeuckerSimplifier = New NetTopologySuite.Simplify.DouglasPeuckerSimplifier(pPolyg)
        ' With a tolerance of 0, Douglas-Peucker removes only points that lie exactly on the line
        ' between their neighbours, such as repeated or exactly collinear vertices.
        simplifier.DistanceTolerance = 0
        Dim correctedpolyg As NetTopologySuite.Geometries.Geometry = simplifier.GetResultGeometry
        ' The simplified geometry reaches the caller only when usecorrected is True; otherwise
        ' correctedgeometry keeps its incoming value.
        If usecorrected = True Then correctedgeometry = correctedpolyg

        ' The returned polygon is always the unsimplified one, built straight from the rounded
        ' points.
        Return pPolyg

    End Function
#End Region


End Class
